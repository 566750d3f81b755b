' Two tabs of a financial strategy form are handled here. The Tasas tab adds, lists, edits and
' deletes yearly supplier fee rows in Estrategia_Tasas, filtered by the year in seAño. The
' Principal tab rebuilds the current user's rows in CRM_ResumenGastosEventos. For each event of
' the chosen year, Principal calls ControlGastos, which writes purchase, income, staff cost, other
' cost and payment totals into class fields. Principal reads those fields right away to build the
' insert. cmdRecalcularPrincipal_Click runs that rebuild before the other summary and grid refresh
' steps.
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Pestaña Tasas"
    ''' <summary>
    ''' Saves a new fee row. It first checks year, supplier and amount in that order; the first
    ''' empty one gets a message and focus, and nothing is saved.
    ''' </summary>
    Private Sub cmdOKTasas_Click(sender As Object, e As EventArgs) Handles cmdOKTasas.Click
        Dim strSQL As String

        ' A year of 0 counts as not entered; the same zero test applies to the amount below.
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Año", False, False, False, "", "")
            seAño.Focus()
            Return
        End If

        If txtProveTasas.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Proveedor", False, False, False, "", "")
            txtProveTasas.Focus()
            Return
        End If

        If txtImporteTasas.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            txtImporteTasas.Focus()
            Return
        End If

        'grabar datos tasas
        Dim sCampos As String
        Dim sValores As String
        Dim lID As Long
        ' Column names and values are built as two parallel comma lists, so each field appended to
        ' sCampos needs a matching value appended to sValores in the same position.
        sCampos = "numID"
        ' The new row's numID comes from objFunciones.Contador for the Estrategia_Tasas table, not
        ' from the database on insert.
        lID = objFunciones.Contador("Estrategia_Tasas", "A")
        sValores = lID

        sCampos += ",numAño"
        sValores += "," & seAño.EditValue

        sCampos += ",strProveedor"
        ' Text values are passed through CaracterNoValido and wrapped in single quotes; the
        ' closing quote is added on the next line.
        sValores += ",'" & objFunciones.CaracterNoValido(txtProveTasas.Text)
        sValores += "'"

        sCampos += ",numImpTasas"
        ' The numeric amount goes through PuntosXComas before it is placed unquoted into the SQL
        ' text.
        sValores += "," & objFunciones.PuntosXComas(txtImporteTasas.EditValue, False)

        sCampos += ",strAnotaciones"
        sValores += ",'" & objFunciones.CaracterNoValido(txtAnotacionesTasas.Text) & "'"

        strSQL = "INSERT INTO Estrategia_Tasas (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(strSQL)
        ' The fields are cleared through the Cancel button's handler, but seAño is kept, so
        ' CargarTasas reloads the grid for the same year that was just saved to.
        cmdCancelTasas.PerformClick()
        CargarTasas()
    End Sub

    ''' <summary>
    ''' Resets supplier, amount and notes and puts focus back on the supplier box; the year is left
    ''' alone.
    ''' </summary>
    Private Sub cmdCancelTasas_Click(sender As Object, e As EventArgs) Handles cmdCancelTasas.Click
        txtProveTasas.Text = ""
        txtImporteTasas.EditValue = 0
        txtAnotacionesTasas.Text = ""
        txtProveTasas.Focus()
    End Sub

    ''' <summary>
    ''' Rebinds the fee grid to the rows of the year in seAño, then sets which columns can be edited
    ''' and adds a footer total of the amounts.
    ''' </summary>
    Public Sub CargarTasas()

        Dim sCamposGridView As DiseñoGrid = New DiseñoGrid
        Dim sCriterio As String


        sCriterio = "SELECT numID, strProveedor, numImpTasas, strAnotaciones, numAño FROM Estrategia_Tasas WHERE numAño=" & seAño.EditValue

        ' Each entry gives caption, field name, width and a type label; the field names must match
        ' the SELECT columns above and the column names used below.
        sCamposGridView.sDatosGridView = {{"ID", "numID", "70", "Entero"}, {"Año", "numAño", "70", "Entero"}, {"Proveedor", "strProveedor", "500", "Texto"}, {"Importe", "numImpTasas", "80", "Importe"}, {"Anotaciones", "strAnotaciones", "1000", "Texto"}}

        grdTasas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdTasas, grdTasasView, "Tasas", sCamposGridView.sDatosGridView, "Tasas", "Estrategia_Tasas", sCriterio, False, bPrimTasas)

        ' Only supplier, amount and notes are made editable. Each edit reaches
        ' grdTasasView_CellValueChanged, which writes it back to the database.
        grdTasasView.Columns("strProveedor").OptionsColumn.AllowEdit = True

        grdTasasView.Columns("numImpTasas").OptionsColumn.AllowEdit = True

        grdTasasView.Columns("strAnotaciones").OptionsColumn.AllowEdit = True

        ' numID stays in the data source but is hidden; the delete and update handlers read it
        ' from the focused or edited row.
        grdTasasView.Columns("numID").Visible = False

        ' Clearing before AddRange leaves exactly one sum item on the column when CargarTasas runs
        ' again, for example after each save.
        grdTasasView.Columns("numImpTasas").Summary.Clear()

        ' "{0:c2}" shows the sum as currency with two decimals in the current culture.
        grdTasasView.Columns("numImpTasas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpTasas", "{0:c2}")})
        grdTasasView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Delete key on the grid removes the focused fee row, first from Estrategia_Tasas and then
    ''' from the view.
    ''' </summary>
    Private Sub grdTasasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdTasasView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim oIDTasa As Object = grdTasasView.GetFocusedRowCellValue("numID")
            ' A row with no numID, such as an empty new row, is ignored.
            If objFunciones.QuitarNulo(oIDTasa) = "" Then Exit Sub
            Dim result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            ' Only an explicit No cancels; any other answer from the dialog continues with the
            ' delete.
            If result = MsgBoxResult.No Then Exit Sub
            Dim sCriterio As String = "DELETE FROM Estrategia_Tasas WHERE numID =" & oIDTasa
            objFunciones.ExecuteSql(sCriterio)
            grdTasasView.DeleteSelectedRows()
            grdTasasView.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' Builds one UPDATE per edited cell, choosing the SQL form from the column's .NET type.
    ''' </summary>
    Private Sub grdTasasView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdTasasView.CellValueChanged
        'procedimiento que actualiza bbdd al cambiar cualquier columna del grid (siempre que sea editable)
        Dim strSQL As String
        Select Case (e.Column.ColumnType)
            ' Strings and dates are quoted; numeric types go unquoted after QuitarNuloN and
            ' PuntosXComas.
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strSQL = "UPDATE Estrategia_Tasas Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdTasasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                strSQL = "UPDATE Estrategia_Tasas SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numID =" & grdTasasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Boolean")
                ' CLng of a VB Boolean gives -1 for True and 0 for False, so a checked cell is
                ' stored as -1.
                strSQL = "UPDATE Estrategia_Tasas SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdTasasView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(strSQL)
    End Sub

#End Region

#Region "Pestaña Principal"
    ''' <summary>
    ''' Recreates this user's event summary for the year in seAño, one inserted row per event.
    ''' </summary>
    Private Sub Principal()
        AbrirFrmEspere()
        Dim sSQL As String
        ' Removing the user's previous rows first stops a second run from doubling the summary.
        ' Rows of other users are untouched because the delete filters on nIdUsuario.
        sSQL = "DELETE FROM CRM_ResumenGastosEventos WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSQL)

        ' AND binds tighter than OR, so the WHERE picks events dated within the chosen year whose
        ' IdEtapa is 8, plus those within the year whose IdEtapa is 9, ordered by start date.
        ' CRM_Espacios is left-joined, so events without a space are kept with a null strEspacio.
        Dim strSQLEventos As String = "SELECT CRM_Eventos.numPorComision, CRM_Eventos.nCdCliente, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_Eventos.numID, CRM_Espacios.strEspacio, CRM_Eventos.strDocumentoProveedor, CRM_Eventos.bolBenePre, CRM_Eventos.bolBenePed, CRM_Eventos.bolBeneAlb, CRM_Eventos.bolBeneFac, CRM_Eventos.bolPEspecial, CRM_Eventos.nCdEvento, Eventos.sNombreEvento, CRM.sNombreEtapa, CRM_Eventos.numIdUsuario FROM CRM_Eventos INNER JOIN Eventos ON CRM_Eventos.nCdEvento = Eventos.nCdEvento INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.ID LEFT OUTER JOIN CRM_Espacios ON CRM_Eventos.numIdEspacio = CRM_Espacios.numIdEspacio WHERE CRM_Eventos.fFechaEvento >= '01/01/" & seAño.EditValue & "' AND CRM_Eventos.fFechaEvento <= '31/12/" & seAño.EditValue & "' AND CRM_Eventos.IdEtapa = 8 OR CRM_Eventos.fFechaEvento >= '01/01/" & seAño.EditValue & "' AND CRM_Eventos.fFechaEvento <= '31/12/" & seAño.EditValue & "' AND CRM_Eventos.IdEtapa = 9 ORDER BY CRM_Eventos.fFechaEvento"
        Dim dtEventos As DataTable = objFunciones.LlenarDataTable(strSQLEventos)

        If dtEventos.Rows.Count > 0 Then
            Dim drpEventos As DataRow = dtEventos.Rows(0)

            ' colocamos los eventos en marcha en la tabla resumen gastos eventos
            For Each drpEventos In dtEventos.Rows
                Dim campos As String
                Dim valores As String
                Dim nValor As Long
                campos = "numID"
                nValor = objFunciones.Contador("CRM_ResumenGastosEventos", "A")
                valores = nValor
                campos += ",nIdUsuario"
                valores += "," & objFunciones.UsuarioNum
                campos += ",nIdUsuarioEvento"
                valores += "," & drpEventos("numIdUsuario")
                campos += ",nCdCliente"
                valores += "," & drpEventos("nCdCliente")
                campos += ",numIDEvento"
                valores += "," & drpEventos("numID")
                campos += ",strEvento"
                ' Concatenating with "" turns a null into text before single quotes are doubled
                ' for the SQL literal; the same pattern is used for place, space, event type and
                ' stage name.
                valores += ",'" & (drpEventos("strNombreCliente") & "").Replace("'", "''") & "'"
                campos += ",fFecFechaInicio"
                valores += ",'" & drpEventos("fFechaEvento") & "'"
                campos += ",fFecFechaFin"
                valores += ",'" & drpEventos("fFechaEventoFin") & "'"
                campos += ",strLugar"
                valores += ",'" & (drpEventos("sLugar") & "").Replace("'", "''") & "'"
                campos += ",strEspacio"
                valores += ",'" & (drpEventos("strEspacio") & "").Replace("'", "''") & "'"
                ' An empty supplier document type falls back to supplier invoices.
                Dim strDocumentoProveedor As String = objFunciones.QuitarNulo(drpEventos("strDocumentoProveedor"))
                If strDocumentoProveedor = "" Then
                    strDocumentoProveedor = "Factura Proveedor"
                End If

                ' ControlGastos must run before the amount columns below are appended. It sets
                ' nImporteCompras, nImporteCobrado, nImporteGastoOperarios, nImporteGastoVarios
                ' and nPendPago for this event.
                ControlGastos(drpEventos("numID"), strDocumentoProveedor, drpEventos("bolBenePre"), drpEventos("bolBenePed"), drpEventos("bolBeneAlb"), drpEventos("bolBeneFac"), drpEventos("bolPEspecial"))

                campos += ",numGastosPersonal"
                valores += "," & objFunciones.PuntosXComas(nImporteGastoOperarios, False)
                campos += ",numOtrosGastos"
                valores += "," & objFunciones.PuntosXComas(nImporteGastoVarios, False)
                campos += ",numCompras"
                valores += "," & objFunciones.PuntosXComas(nImporteCompras, False)
                campos += ",numImporteTotal"
                valores += "," & objFunciones.PuntosXComas(nImporteCobrado, False)
                campos += ",numBeneficio"
                ' Profit is income minus purchases, other costs and staff costs; for example 1000
                ' - 400 - 100 - 200 = 300.
                valores += "," & objFunciones.PuntosXComas(nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios, False)

                campos += ",nPendPago"
                ' nPendPago here holds income minus the payments recorded for the event, for
                ' example 1000 - 600 = 400.
                valores += "," & objFunciones.PuntosXComas(nImporteCobrado - nPendPago, False)

                campos += ",strTipoEvento"
                valores += ",'" & (drpEventos("sNombreEvento") & "").Replace("'", "''") & "'"

                campos += ",sNombreEtapa"
                valores += ",'" & (drpEventos("sNombreEtapa") & "").Replace("'", "''") & "'"

                campos += ",numPorComision"
                valores += "," & objFunciones.PuntosXComas(drpEventos("numPorComision"), False)
                ' The commission column is only added when the event's percentage is positive. It
                ' is that percentage of the profit, so 10 on a 300 profit gives 30.
                If drpEventos("numPorComision") > 0 Then
                    campos += ",numComision"
                    valores += "," & objFunciones.PuntosXComas((nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios) * drpEventos("numPorComision") / 100, False)
                End If
                Dim strSql As String = "INSERT INTO CRM_ResumenGastosEventos (" & campos & " ) VALUES (" & valores & ")"
                objFunciones.ExecuteSql(strSql)
            Next
        End If
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Computes one event's totals into class fields, running a separate SUM query for each source.
    ''' An event id of 0 leaves purchases, income and both cost totals at zero.
    ''' </summary>
    Private Sub ControlGastos(nIdEvento As Long, strDocumentoProveedor As String, bolBenePre As Boolean, bolBenePed As Boolean, bolBeneAlb As Boolean, bolBeneFac As Boolean, bolPEspecial As Boolean)
        Dim sSQL As String
        Dim DatosGasto As New DataSet
        Dim sCamposGridView As DiseñoGrid = New DiseñoGrid
        Dim nTotalGasto As Single
        Dim strOrigenBeneficios As String

        nImporteCompras = 0
        nImporteCobrado = 0
        nImporteGastoOperarios = 0
        nImporteGastoVarios = 0

        ' The later checks override the earlier ones, so the priority is invoices, then delivery
        ' notes, then orders, then quotes. For example, quote and delivery-note flags both set
        ' give AlbClientes.
        If bolBenePre = True Then strOrigenBeneficios = "PreClientes"
        If bolBenePed = True Then strOrigenBeneficios = "PedClientes"
        If bolBeneAlb = True Then strOrigenBeneficios = "AlbClientes"
        If bolBeneFac = True Then strOrigenBeneficios = "FacClientes"
        If strOrigenBeneficios = "" Then strOrigenBeneficios = "PreClientes"
        Dim dtCompras As DataTable
        Dim rowProveedoresCompras As DataRow

        If nIdEvento <> 0 Then
            'SUMAMOS IMPORTES COMPRAS SEGUN TIPO DOCUMENTO PROVEEDOR
            If strDocumentoProveedor = "" Then strDocumentoProveedor = "Factura Proveedor"
            ' The supplier document type picks which supplier table's totals count as purchases
            ' for the event.
            Select Case strDocumentoProveedor
                Case "Presupuesto Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PreProveedores WHERE numIdEvento =" & nIdEvento
                Case "Pedido Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PedProveedores WHERE numIdEvento =" & nIdEvento
                Case "Albarán Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM AlbProveedores WHERE numIdEvento =" & nIdEvento
                Case "Factura Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM FacProveedores WHERE numIdEvento =" & nIdEvento
            End Select
            dtCompras = objFunciones.LlenarDataTable(sSQL)
            If dtCompras.Rows.Count > 0 Then
                rowProveedoresCompras = dtCompras.Rows(0)
                nImporteCompras = objFunciones.QuitarNuloN(rowProveedoresCompras("nImporte"))
            End If
        End If

        If nIdEvento <> 0 Then
            ' Supplier due amounts in VtosProveedores are added on top of the document total, not
            ' used in its place.
            sSQL = "SELECT SUM(numImporteVto) AS nImporte FROM VtosProveedores WHERE numIdEvento =" & nIdEvento
            dtCompras = objFunciones.LlenarDataTable(sSQL)
            If dtCompras.Rows.Count > 0 Then
                rowProveedoresCompras = dtCompras.Rows(0)
                nImporteCompras += objFunciones.QuitarNuloN(rowProveedoresCompras("nImporte"))
            End If
        End If

        If nIdEvento <> 0 Then
            Dim dataGasto As DataTable
            Dim rowGasto As DataRow

            'SUMAMOS IMPORTES COBROS SEGUN TIPO DOCUMENTO CLIENTE
            If strOrigenBeneficios = "PreClientes" Then
                ' For quotes, rejected ones are excluded; the other client tables are summed
                ' without a state filter.
                sSQL = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM " & strOrigenBeneficios & " WHERE numIdEvento =" & nIdEvento & " AND strEstado<>'Rechazado'"
            Else
                sSQL = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp FROM " & strOrigenBeneficios & " WHERE numIdEvento =" & nIdEvento
            End If
            dataGasto = objFunciones.LlenarDataTable(sSQL)
            If dataGasto.Rows.Count > 0 Then
                rowGasto = dataGasto.Rows(0)
                ' With bolPEspecial set, income is the summed numBIesp instead of numTotalImporte.
                If bolPEspecial = False Then
                    nImporteCobrado = objFunciones.QuitarNuloN(rowGasto("nImporte"))
                Else
                    nImporteCobrado = objFunciones.QuitarNuloN(rowGasto("nBIesp"))
                End If
            End If
        End If

        If nIdEvento <> 0 Then
            'Gastos personal
            sSQL = "SELECT SUM(numTotIrpfTc1) AS nIrpfTc1, SUM(numGastos) AS nGastos, SUM(numDietas) AS nDietas FROM CRM_GastosEvento WHERE numIdEvento =" & nIdEvento & " AND numCdOperario <> 0"
            dtCompras = objFunciones.LlenarDataTable(sSQL)
            If dtCompras.Rows.Count > 0 Then
                rowProveedoresCompras = dtCompras.Rows(0)
                nImporteGastoOperarios += objFunciones.QuitarNuloN(rowProveedoresCompras("nGastos")) + objFunciones.QuitarNuloN(rowProveedoresCompras("nDietas")) + objFunciones.QuitarNuloN(rowProveedoresCompras("nIrpfTc1"))
            End If

            'gastos varios
            sSQL = "SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numCdOperario = 0 AND numIdEvento =" & nIdEvento
            dtCompras = objFunciones.LlenarDataTable(sSQL)
            If dtCompras.Rows.Count > 0 Then
                rowProveedoresCompras = dtCompras.Rows(0)
                nImporteGastoVarios += objFunciones.QuitarNuloN(rowProveedoresCompras("nGastos"))
            End If

            ' sumamos gastos vehiculos eventos
            sSQL = "SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & nIdEvento
            dtCompras = objFunciones.LlenarDataTable(sSQL)
            If dtCompras.Rows.Count > 0 Then
                rowProveedoresCompras = dtCompras.Rows(0)
                nImporteGastoVarios += objFunciones.QuitarNuloN(rowProveedoresCompras("nImporteVehiculo"))
            End If

            'sumamos pendiente de cobro, este importe se usa para el balance de ventas
            Dim nBIvto As Single = nTotalGasto
            ' The summed numBI of the event's payments is stored in nPendPago; Principal subtracts
            ' it from income to get the pending amount.
            sSQL = "SELECT SUM(numBI) AS numBI FROM CRM_PagosEvento WHERE numIdEvento =" & nIdEvento
            dtCompras = objFunciones.LlenarDataTable(sSQL)
            If dtCompras.Rows.Count > 0 Then
                rowProveedoresCompras = dtCompras.Rows(0)
                nPendPago = objFunciones.QuitarNuloN(rowProveedoresCompras("numBI"))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the event summary first and then runs the remaining write and grid load steps in a
    ''' fixed order.
    ''' </summary>
    Private Sub cmdRecalcularPrincipal_Click(sender As Object, e As EventArgs) Handles cmdRecalcularPrincipal.Click


        Principal() 'hacemos resumen económico de los eventos
        EscribirValoresFacturacion()
        EscribirValoresBeneficio()
        EscribirValoresGastosFijos()
        EscribirValoresResultado()
        CargarRejillaPrincipal()
    End Sub

#End Region


End Class
