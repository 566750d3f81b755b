' Fills the expenses and payments tabs of the CRM form for the event held in nIdEvento and works
' out its profit and pending-collection figures. CargarControlGastos can rebuild the editable grid
' of miscellaneous expenses. It then totals supplier documents, supplier due amounts, client sales
' and several staff and vehicle cost tables into labels. It colours the profit label against the
' thresholds nPorBeneCrm1 to nPorBeneCrm4, computes a commission and saves the commission
' percentage on the event. CargarControlPagos loads the payments grid and shows the client sales
' total minus the payment bases already recorded. Both read shared form state (nIdEvento,
' rgBeneficio, chkPEspecial, objFunciones, objDesignerGridBand) and pick the sales table the same
' way, so their sales figures match.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraCharts
Imports DevExpress.Charts.Native
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.DXperience.Demos

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Passing True skips only the grid rebuild; every total, label colour and the commission save
    ''' below still run.
    ''' </summary>
    Private Sub CargarControlGastos(Optional ByVal bNoRecargarGrid As Boolean = False)

        ' CARGAMOS GRID
        Dim ds As New DataSet
        Dim objDiseñoGrid As New Funciones.DiseñoGrid

        Dim sSql As String
        Dim sTabla As String
        Dim dt As DataTable
        Dim dr As DataRow
        ' Single accumulators start at zero and each query only adds to them, so an event with no
        ' data ends with all figures at 0.
        Dim nPvpProductosEvento As Single = 0
        Dim nImporteCostePersonal As Single = 0
        Dim nPorcentajeBeneficio As Single = 0
        Dim nPorBeneficioEvento As Single = 0
        Dim nCosteMateriales As Single = 0
        Dim nImporteComision As Single = 0

        ' The radio group picks which client document stage counts as the sale; -1 (nothing
        ' selected) is treated like index 0, budgets.
        Select Case rgBeneficio.SelectedIndex
            Case -1, 0
                sTabla = "PreClientes"
            Case 1
                sTabla = "PedClientes"
            Case 2
                sTabla = "AlbClientes"
            Case 3
                sTabla = "FacClientes"

        End Select

        If bNoRecargarGrid = False Then
            ' Only expense rows with numCdOperario = 0 go in the grid; rows tied to an operator
            ' are summed separately further down.
            sSql = "SELECT numGastos, fDiaEvento, strNotas, strConcepto, numIdEvento, numID, numCdPaquete, numCdGrupoPaquete FROM CRM_GastosEvento WHERE numIdEvento =" & nIdEvento & " AND numCdOperario = 0 ORDER BY fDiaEvento"


            ' Each entry gives caption, field name, width and format kind; the field names must
            ' match the SELECT above, because the column lookups below use them.
            objDiseñoGrid.sDatosGridView = {{"id", "numID", "50", "Entero"},
                                            {"id Evento", "numIdEvento", "50", "Entero"},
                                            {"Día Evento", "fDiaEvento", "90", "Fecha"},
                                            {"Importe", "numGastos", "80", "Importe"},
                                            {"Concepto", "strConcepto", "250", "Memo"},
                                            {"Notas", "strNotas", "200", "Memo"},
                                            {"P. Productos", "numCdPaquete", "90", "Entero"},
                                            {"G. P. Productos", "numCdGrupoPaquete", "90", "Entero"}}
            GridGastos.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridGastos, Me.GridGastosView, "Gastos Evento : " & txtLugar.Text, objDiseñoGrid.sDatosGridView, "Listado de Gastos", "CRM_Eventos", sSql, , bPrimeraVezGastos)

            GridGastosView.OptionsBehavior.Editable = True
            ' These lookups depend on CrearColumnasGrid having already created columns named after
            ' the fields in sDatosGridView.
            GridGastosView.Columns("numID").Visible = False
            GridGastosView.Columns("numIdEvento").Visible = False
            GridGastosView.Columns("strConcepto").OptionsColumn.AllowEdit = True
            GridGastosView.Columns("strNotas").OptionsColumn.AllowEdit = True
            GridGastosView.Columns("numGastos").OptionsColumn.AllowEdit = True
            GridGastosView.Columns("fDiaEvento").OptionsColumn.AllowEdit = True
            GridGastosView.OptionsView.ShowViewCaption = False
            ' Clearing first stops a repeated load from stacking a second Sum item on the footer.
            GridGastosView.Columns("numGastos").Summary.Clear()
            GridGastosView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
            GridGastosView.OptionsView.ShowFooter = True

            sSql = "SELECT numCdPaquete, strDescripcion FROM Paquetes_Cab"
            ' Package and package-group codes get lookup editors filled from their master tables,
            ' showing a code and a description.
            objDesignerGridBand.LlenarSlueEnGridView(sSql, GridGastosView, "numCdPaquete", "Código", 80, "strDescripcion", "Paquete", 150, "numCdPaquete")
            sSql = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
            objDesignerGridBand.LlenarSlueEnGridView(sSql, GridGastosView, "numCdGrupoPaquete", "Código", 80, "strDescripcion", "Grupo", 150, "numCdGrupoPaquete")

            GridGastosView.Columns("numCdPaquete").OptionsColumn.AllowEdit = True
            GridGastosView.Columns("numCdGrupoPaquete").OptionsColumn.AllowEdit = True

            ' The badge is hidden when there are no rows; otherwise it shows the row count.
            If GridGastosView.RowCount > 0 Then
                badgeTabPageGastosVarios.Visible = True
            Else
                badgeTabPageGastosVarios.Visible = False
            End If

            badgeTabPageGastosVarios.Properties.Text = GridGastosView.RowCount
        End If

        ' nIdEvento compared with Nothing is a comparison with 0, so these blocks run only for an
        ' event with a nonzero id.
        If Not nIdEvento = Nothing Then
            ' An empty choice defaults to supplier invoices, so the Select below builds a supplier
            ' query.
            If cboOpcionesDocCompras.Text = "" Then
                cboOpcionesDocCompras.Text = "Factura Proveedor"
            End If

            Select Case cboOpcionesDocCompras.Text
                Case "Presupuesto Proveedor"
                    sSql = "SELECT SUM(numTotalImporte) AS nImporte FROM PreProveedores WHERE numIdEvento =" & nIdEvento
                Case "Pedido Proveedor"
                    sSql = "SELECT SUM(numTotalImporte) AS nImporte FROM PedProveedores WHERE numIdEvento =" & nIdEvento
                Case "Albarán Proveedor"
                    sSql = "SELECT SUM(numTotalImporte) AS nImporte FROM AlbProveedores WHERE numIdEvento =" & nIdEvento
                Case "Factura Proveedor"
                    sSql = "SELECT SUM(numTotalImporte) AS nImporte FROM FacProveedores WHERE numIdEvento =" & nIdEvento

            End Select

            ' A SUM without GROUP BY returns one row even when nothing matches, with a NULL value,
            ' which is why the result goes through QuitarNuloN.
            Dim dt4 As DataTable = objFunciones.LlenarDataTable(sSql)
            If dt4.Rows.Count > 0 Then
                Dim fila4 As DataRow = dt4.Rows(0)

                nCosteMateriales = objFunciones.QuitarNuloN(fila4.Item("nImporte"))
                lblResumenGastosCompras.EditValue = objFunciones.QuitarNuloN(fila4.Item("nImporte"))
            End If
        End If

        If Not nIdEvento = Nothing Then

            If cboOpcionesDocCompras.Text = "" Then
                cboOpcionesDocCompras.Text = "Factura Proveedor"
            End If

            ' Due amounts are divided by 1.21 before summing; for example, a due amount of 121
            ' adds 100 to the material cost.
            sSql = "SELECT SUM(numImporteVto/1.21) AS nImporte FROM VtosProveedores WHERE numIdEvento =" & nIdEvento

            Dim dt7 As DataTable = objFunciones.LlenarDataTable(sSql)
            If dt7.Rows.Count > 0 Then
                Dim fila7 As DataRow = dt7.Rows(0)

                ' The compras label is overwritten with the running total, so it shows supplier
                ' documents plus these due amounts together.
                nCosteMateriales = CType(nCosteMateriales + objFunciones.QuitarNuloN(fila7.Item("nImporte")), Single)
                lblResumenGastosCompras.EditValue = objFunciones.QuitarNuloN(nCosteMateriales)
            End If

        End If

        If Not nIdEvento = Nothing Then
            ' For budgets, rejected ones are left out of the sales total; other stages count every
            ' document of the event.
            If sTabla = "PreClientes" Then
                sSql = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM " & sTabla & " WHERE numIdEvento =" & nIdEvento & " AND strEstado<>'Rechazado'"
            Else
                sSql = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp FROM " & sTabla & " WHERE numIdEvento =" & nIdEvento

            End If


            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                ' With chkPEspecial ticked, the sale value is the sum of numBIesp instead of
                ' numTotalImporte.
                If chkPEspecial.Checked = False Then
                    nPvpProductosEvento = objFunciones.QuitarNuloN(dr.Item("nImporte"))
                Else
                    nPvpProductosEvento = objFunciones.QuitarNuloN(dr.Item("nBIesp"))

                End If
            End If
        Else

        End If

        If Not nIdEvento = Nothing Then
            ' Operator-linked expense rows add their expenses, diets and numTotIrpfTc1 to staff
            ' cost; each part also goes to its own label.
            sSql = "SELECT SUM(numTotIrpfTc1) AS nIrpfTc1, SUM(numGastos) AS nGastos, SUM(numDietas) AS nDietas FROM CRM_GastosEvento WHERE numCdOperario <> 0 AND numIdEvento =" & nIdEvento

            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                nImporteCostePersonal = nImporteCostePersonal + objFunciones.QuitarNuloN(dr.Item("nGastos")) + objFunciones.QuitarNuloN(dr.Item("nDietas")) + objFunciones.QuitarNuloN(dr.Item("nIrpfTc1"))
                lblResumenGastosOperarios.EditValue = objFunciones.QuitarNuloN(dr.Item("nGastos"))
                lblResumenGastosDietas.EditValue = objFunciones.QuitarNuloN(dr.Item("nDietas"))
                lblResumenGastosIrpfTc1.EditValue = objFunciones.QuitarNuloN(dr.Item("nIrpfTc1"))
            End If

            ' The non-operator rows (the same ones shown in the grid) are added as miscellaneous
            ' expenses.
            sSql = "SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numCdOperario = 0 AND numIdEvento =" & nIdEvento

            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                nImporteCostePersonal = nImporteCostePersonal + objFunciones.QuitarNuloN(dr.Item("nGastos"))
                lblResumenGastosVarios.EditValue = objFunciones.QuitarNuloN(dr.Item("nGastos"))
            End If


            ' This route-sheet table filters on a column named nIdEvento, not numIdEvento as the
            ' other tables do.
            sSql = "SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & nIdEvento
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                nImporteCostePersonal = nImporteCostePersonal + objFunciones.QuitarNuloN(dr.Item("nImporteVehiculo"))
                lblResumenGastosVehiculos.EditValue = objFunciones.QuitarNuloN(dr.Item("nImporteVehiculo"))
            End If

            sSql = "SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_Eventos_Vehiculos WHERE numIdEvento=" & nIdEvento
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                nImporteCostePersonal = nImporteCostePersonal + objFunciones.QuitarNuloN(dr.Item("nImporteVehiculo"))
                ' The vehicles label adds this amount to the route-sheet vehicle total set just
                ' above, so it shows both sources together.
                lblResumenGastosVehiculos.EditValue = lblResumenGastosVehiculos.EditValue + objFunciones.QuitarNuloN(dr.Item("nImporteVehiculo"))
            End If

            ' Route-sheet rows with operator 0 add their daily amounts and diets to staff cost.
            sSql = "SELECT SUM(numImporteDia) AS nImporteDia, SUM(numDietas) AS nDietas FROM CRM_HojasRuta_Operarios WHERE numCdOperario = 0 AND numIdEvento=" & nIdEvento
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                nImporteCostePersonal = nImporteCostePersonal + objFunciones.QuitarNuloN(dr.Item("nImporteDia")) + objFunciones.QuitarNuloN(dr.Item("nDietas"))
                lblResumenGastosPersonalSA.EditValue = objFunciones.QuitarNuloN(dr.Item("nImporteDia"))
                lblResumenGastosDietasPSA.EditValue = objFunciones.QuitarNuloN(dr.Item("nDietas"))
            End If

            ' Other grouped payments to operators also count as staff cost.
            sSql = "SELECT SUM(numImporte) AS nTotal FROM CRM_GrupoPagos_Operarios WHERE numIdEvento = " & nIdEvento
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                nImporteCostePersonal = nImporteCostePersonal + objFunciones.QuitarNuloN(dr.Item("nTotal"))
                lblOtrosPagosOper.EditValue = objFunciones.QuitarNuloN(dr.Item("nTotal"))
            End If

            ' Profit % = (sales − staff − materials) × 100 / sales; for example, 1000, 300 and 200
            ' give 50. With zero sales the percentage stays 0. The five colour checks run in turn
            ' and the last match wins, so a value exactly equal to a shared boundary such as
            ' nPorBeneCrm2 ends up with the higher band's colour.
            If nPvpProductosEvento <> 0 Or nImporteCostePersonal <> 0 Or nCosteMateriales <> 0 Then
                If nPvpProductosEvento <> 0 Then nPorcentajeBeneficio = ((nPvpProductosEvento - nImporteCostePersonal - nCosteMateriales) * 100) / nPvpProductosEvento
                If nPorcentajeBeneficio < nPorBeneCrm1 Then
                    lblInfoBeneficio.BackColor = Color.Red
                    lblInfoBeneficio.ForeColor = Color.White
                End If
                If nPorcentajeBeneficio >= nPorBeneCrm1 And nPorcentajeBeneficio <= nPorBeneCrm2 Then
                    lblInfoBeneficio.BackColor = Color.Orange
                    lblInfoBeneficio.ForeColor = Color.DimGray
                End If
                If nPorcentajeBeneficio >= nPorBeneCrm2 And nPorcentajeBeneficio <= nPorBeneCrm3 Then
                    lblInfoBeneficio.BackColor = Color.Yellow
                    lblInfoBeneficio.ForeColor = Color.DimGray
                End If
                If nPorcentajeBeneficio >= nPorBeneCrm3 And nPorcentajeBeneficio <= nPorBeneCrm4 Then
                    lblInfoBeneficio.BackColor = Color.Aqua
                    lblInfoBeneficio.ForeColor = Color.DimGray
                End If
                If nPorcentajeBeneficio > nPorBeneCrm4 Then
                    lblInfoBeneficio.BackColor = Color.Lime
                    lblInfoBeneficio.ForeColor = Color.DimGray
                End If

            Else

                ' This branch runs only when sales and both costs are all zero; the percentage is
                ' then still 0, so the label always turns black.
                If nPorcentajeBeneficio <= 0 Then
                    lblInfoBeneficio.BackColor = Color.Black
                    lblInfoBeneficio.ForeColor = Color.White
                End If

            End If

            ' The percentage is taken before commission, while the profit amount shown below has
            ' the commission subtracted.
            nPorBeneficioEvento = nPorcentajeBeneficio

            ' Commission = margin × percentage / 100; for example, a margin of 500 at 10 gives 50.
            ' A negative margin gives a negative commission.
            If objFunciones.QuitarNuloN(txtPorComision.EditValue) <> 0 Then

                nImporteComision = nPvpProductosEvento - nImporteCostePersonal - nCosteMateriales
                nImporteComision = CType(nImporteComision * txtPorComision.EditValue, Single)
                nImporteComision = nImporteComision / 100

                lblComision.Text = CType(nImporteComision, String)
            Else
                lblComision.Text = 0
            End If

            ' The commission percentage is written back to the event on every call, converted
            ' through PuntosXComas before going into the SQL text.
            sSql = "UPDATE CRM_Eventos SET numPorComision=" & objFunciones.PuntosXComas(CType(txtPorComision.EditValue, Single)) & " WHERE numID=" & nIdEvento
            objFunciones.ExecuteSql(sSql)

        End If

        ' Total expenses include the commission. This line runs even without an event, in which
        ' case it shows 0.
        lblResumenGastosTotal.EditValue = objFunciones.QuitarNuloN(nCosteMateriales + nImporteCostePersonal + nImporteComision)
        ' For example, sales 1000, costs 500 and commission 50 show a profit of 450 € and 50 %,
        ' because the percentage excludes the commission.
        lblInfoBeneficio.Text = "   Beneficio: " & Format(objFunciones.Redondear(nPvpProductosEvento - nImporteCostePersonal - nCosteMateriales - nImporteComision, 2), "#,##0.00") & " €     " & objFunciones.Redondear(nPorBeneficioEvento, 2) & " %          Total Venta: " & Format(nPvpProductosEvento, "#,##0.00") & " €          Total Gastos: " & Format(lblResumenGastosTotal.EditValue, "#,##0.00") & " € "

    End Sub

    ''' <summary>
    ''' Rebuilds the payments grid every time (there is no skip flag) and then works out how much of
    ''' the event's sales is still to be collected.
    ''' </summary>
    Private Sub CargarControlPagos()

        'CARGAMOS GRID
        Dim objDiseñoGrid As New Funciones.DiseñoGrid

        Dim sSql As String
        Dim sTabla As String

        ' This mapping must stay the same as in CargarControlGastos so that both tabs measure
        ' against the same sales total.
        Select Case rgBeneficio.SelectedIndex
            Case -1, 0
                sTabla = "PreClientes"
            Case 1
                sTabla = "PedClientes"
            Case 2
                sTabla = "AlbClientes"
            Case 3
                sTabla = "FacClientes"

        End Select

        ' Every payment of the event is listed in numID order, with no filter on concept or date.
        sSql = "SELECT numID, numIdEvento, fecFecha, strConcepto, numBI, numImporte,strObservaciones FROM CRM_PagosEvento WHERE numIdEvento=" & nIdEvento & " ORDER BY numID  "

        objDiseñoGrid.sDatosGridView = {{"id", "numID", "50", "Entero"},
                                        {"id Evento", "numIdEvento", "50", "Entero"},
                                        {"Fecha", "fecFecha", "80", "Fecha"},
                                        {"Importe", "numBI", "80", "Importe"},
                                        {"Importe + IVA", "numImporte", "110", "Importe"},
                                        {"Notas", "strObservaciones", "350", "Texto"},
                                        {"Concepto", "strConcepto", "90", "Texto"}}
        GridPagos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPagos, GridPagosView, "Pagos Evento : " & txtLugar.Text, objDiseñoGrid.sDatosGridView, "Listado de Pagos", "CRM_PagosEvento", sSql)

        GridPagosView.OptionsView.ShowViewCaption = False
        GridPagosView.Columns("numID").Visible = False
        GridPagosView.Columns("numIdEvento").Visible = False

        ' Footer sums are shown for both the base amount and the amount with tax.
        GridPagosView.Columns("numBI").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBI", "{0:n2}")})
        GridPagosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:n2}")})
        GridPagosView.OptionsView.ShowFooter = True

        GridPagosView.OptionsBehavior.Editable = True

        GridPagosView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        GridPagosView.Columns("numBI").OptionsColumn.AllowEdit = True
        GridPagosView.Columns("numImporte").OptionsColumn.AllowEdit = True
        GridPagosView.Columns("strObservaciones").OptionsColumn.AllowEdit = True

        GridPagos.EmbeddedNavigator.Visible = False

        If GridPagosView.RowCount > 0 Then
            BadgeTabPagePagos.Visible = True
        Else
            BadgeTabPagePagos.Visible = False
        End If
        BadgeTabPagePagos.Properties.Text = GridPagosView.RowCount

        ' nImporte starts at 0, so with no event, or no sales, the pending figure shown below is 0
        ' or negative.
        Dim nImporte As Single
        Dim sSql2 As String
        Dim dr As DataRow
        Dim dt As DataTable

        If Not nIdEvento = Nothing Then
            If sTabla = "PreClientes" Then
                sSql2 = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM " & sTabla & " WHERE numIdEvento =" & nIdEvento & " AND strEstado<>'Rechazado'"
            Else

                sSql2 = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp FROM " & sTabla & " WHERE numIdEvento =" & nIdEvento

            End If


            dt = objFunciones.LlenarDataTable(sSql2)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                If chkPEspecial.Checked = False Then
                    nImporte = objFunciones.QuitarNuloN(dr.Item("nImporte"))
                Else
                    nImporte = objFunciones.QuitarNuloN(dr.Item("nBIesp"))

                End If
            End If


        Else

        End If

        If Not nIdEvento = Nothing Then
            ' Only the base column numBI is subtracted, not numImporte; for example, sales of 1000
            ' and payment bases of 600 leave 400 pending.
            sSql2 = "SELECT SUM(numBI) AS numBI FROM CRM_PagosEvento WHERE numIdEvento =" & nIdEvento

            dt = objFunciones.LlenarDataTable(sSql2)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                nImporte = nImporte - objFunciones.QuitarNuloN(dr.Item("numBI"))

            End If
        End If

        lblInfoPendCobro.Text = "   Pendiente de Cobro: " & Format(nImporte, "#,##0.00") & " €"

        ' Positive pending shows red, exactly zero green, and negative (collected more than sold)
        ' blue; since nImporte is a Single, only an exact 0 shows green.
        If nImporte > 0 Then
            lblInfoPendCobro.BackColor = Color.Red
            lblInfoPendCobro.ForeColor = Color.White
        End If
        If nImporte = 0 Then
            lblInfoPendCobro.BackColor = Color.LimeGreen
            lblInfoPendCobro.ForeColor = Color.White
        End If
        If nImporte < 0 Then
            lblInfoPendCobro.BackColor = Color.CornflowerBlue
            lblInfoPendCobro.ForeColor = Color.White
        End If
    End Sub

End Class
