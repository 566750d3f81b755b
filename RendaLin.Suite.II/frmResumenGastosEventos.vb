' Builds a per-user profit summary of CRM events in a date range and shows it in a banded grid
' with totals. Pressing the filter button clears this user's rows in the CRM_ResumenGastosEventos
' work table. It then reads the matching events and calls ControlGastos once per event, which
' leaves that event's purchases, revenue, staff costs, other costs and payments in form fields.
' From these the form computes profit, margin, amount pending and commission, and inserts one
' work-table row per event. CargarRejillaEventos then binds the grid to this user's rows. The
' commission button first fills in missing commission rates on the events and then re-runs the
' same filter.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.Data
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

''' <summary>
''' Work-table rows are keyed by the current user, so several users can build their own summaries in
''' the same table without touching each other's rows.
''' </summary>
Public Class frmResumenGastosEventos
    Dim dtCtl As DataTable
    Dim drCtl As DataRow

    ''' <summary>
    ''' Per-event totals that ControlGastos writes and btnFiltrar_Click reads right after each call.
    ''' They only ever hold the most recently processed event.
    ''' </summary>
    Dim nImporteCompras As Single
    Dim nImporteCobrado As Single
    Dim nImporteGastoOperarios As Single
    Dim nImporteGastoVarios As Single

    ''' <summary>
    ''' Sum of numBI in CRM_PagosEvento for the last event in which that query returned a row. The
    ''' summary stores revenue minus this value as the amount still pending.
    ''' </summary>
    Dim nPendPago As Single


    ''' <summary>
    ''' Sets up the form, the search control bound to the banded view, the grid colouring helper and
    ''' the stage lookup that btnFiltrar_Click and cmdAsignaComision_Click read.
    ''' </summary>
    Private Sub frmResumenGastos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, BandedGridView, Me.Name, ctlBuscar, True)


        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView, False)

        objSlueGrid.CargarGruposCRM(Me.slueGruposView, Me.slueGrupos)

    End Sub


    ''' <summary>
    ''' Rebuilds this user's summary rows for the chosen date range and reloads the grid. The wait
    ''' form stays open from the first DELETE until the grid has been reloaded.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        Dim strSQL As String
        Dim dtCtl As DataTable
        Dim drCtl As DataRow

        Dim strCadena As String
        Dim strCampo As String
        Dim Id As Long
        Dim strDocumentoProveedor As String
        Dim strFiltroEtapa As String

        ' Both dates are required because they are formatted directly into the WHERE clause below.
        ' Unlike cmdAsignaComision_Click, this handler does not check their order.
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        ' The wait form is opened only after validation, so an early Exit Sub never leaves it
        ' open.
        AbrirFrmEspere()

        ' Only the current user's previous results are removed, so each run replaces that user's
        ' summary completely.
        strSQL = "DELETE FROM CRM_ResumenGastosEventos " & " WHERE nIdUsuario=" & CStr(objFunciones.UsuarioNum)
        objFunciones.ExecuteSql(strSQL)

        ' The stage chosen in slueGrupos is excluded, not selected, because the condition uses <>.
        ' A null or zero value adds no condition, and the string stays empty in the concatenation.
        If objFunciones.QuitarNuloN(slueGrupos.EditValue) > 0 Then
            strFiltroEtapa = " AND CRM_Eventos.IdEtapa<>" & slueGrupos.EditValue
        End If

        ' The range includes events that start on either boundary date. Sorting by start date
        ' gives the order in which work-table IDs are assigned.
        strSQL = "SELECT CRM_Eventos.numPorComision, CRM_Eventos.nCdCliente, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, " &
            "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_Eventos.numID, " &
            "CRM_Espacios.strEspacio, CRM_Eventos.strDocumentoProveedor, CRM_Eventos.bolBenePre, " &
            "CRM_Eventos.bolBenePed, CRM_Eventos.bolBeneAlb, CRM_Eventos.bolBeneFac, CRM_Eventos.bolPEspecial, " &
            "CRM_Eventos.nCdEvento, Eventos.sNombreEvento, CRM.sNombreEtapa, CRM_Eventos.numIdUsuario" &
            " FROM CRM_Eventos" &
            " INNER JOIN Eventos ON CRM_Eventos.nCdEvento = Eventos.nCdEvento" &
            " INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.ID" &
            " LEFT OUTER JOIN CRM_Espacios ON CRM_Eventos.numIdEspacio = CRM_Espacios.numIdEspacio" &
            " WHERE CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' " & strFiltroEtapa &
            " ORDER BY CRM_Eventos.fFechaEvento"
        dtCtl = objFunciones.LlenarDataTable(strSQL)
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)

            ' Each event yields exactly one INSERT. The column list and the values list are built
            ' in step so that their positions always match.
            For Each drCtl In dtCtl.Rows

                strCampo = "numID"
                ' The key for the new work-table row comes from objFunciones.Contador for that
                ' table, not from an identity column.
                Id = objFunciones.Contador("CRM_ResumenGastosEventos", "A")
                strCadena = CStr(Id)

                strCampo = strCampo & ",nIdUsuario"
                strCadena = strCadena & "," & CStr(objFunciones.UsuarioNum)

                strCampo = strCampo & ",nIdUsuarioEvento"
                strCadena = strCadena & "," & drCtl.Item("numIdUsuario")

                strCampo = strCampo & ",nCdCliente"
                strCadena = strCadena & "," & drCtl.Item("nCdCliente")

                strCampo = strCampo & ",numIDEvento"
                strCadena = strCadena & "," & drCtl.Item("numID")

                strCampo = strCampo & ",strEvento"
                ' Single quotes in text fields are doubled so that names such as O'Neill do not
                ' end the SQL literal early.
                strCadena = strCadena & ",'" & Replace(drCtl.Item("strNombreCliente").ToString, "'", "''") & "'"

                strCampo = strCampo & ",fFecFechaInicio"
                strCadena = strCadena & ",'" & drCtl.Item("fFechaEvento") & "'"

                strCampo = strCampo & ",fFecFechaFin"
                strCadena = strCadena & ",'" & drCtl.Item("fFechaEventoFin") & "'"

                strCampo = strCampo & ",strLugar"
                strCadena = strCadena & ",'" & Replace(drCtl.Item("sLugar").ToString, "'", "''") & "'"

                strCampo = strCampo & ",strEspacio"
                strCadena = strCadena & ",'" & Replace(drCtl.Item("strEspacio").ToString, "'", "''") & "'"


                ' A missing supplier document type falls back to "Factura Proveedor", so purchases
                ' are taken from FacProveedores by default.
                strDocumentoProveedor = objFunciones.QuitarNulo(drCtl.Item("strDocumentoProveedor"))
                If strDocumentoProveedor = "" Then
                    strDocumentoProveedor = "Factura Proveedor"
                End If

                ' ControlGastos must run before any of the amount columns below are appended,
                ' because those columns read the form-level totals it has just reset and filled
                ' for this event.
                Call ControlGastos(drCtl.Item("numID"), strDocumentoProveedor, CBool(drCtl.Item("bolBenePre")), CBool(drCtl.Item("bolBenePed")), CBool(drCtl.Item("bolBeneAlb")), CBool(drCtl.Item("bolBeneFac")), CBool(drCtl.Item("bolPEspecial")))
                strCampo = strCampo & ",numGastosPersonal"
                ' Numeric values pass through objFunciones.PuntosXComas before being spliced into
                ' the SQL text.
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nImporteGastoOperarios, False)

                strCampo = strCampo & ",numOtrosGastos"
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nImporteGastoVarios, False)

                strCampo = strCampo & ",numCompras"
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nImporteCompras, False)

                strCampo = strCampo & ",numImporteTotal"
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nImporteCobrado, False)

                strCampo = strCampo & ",numBeneficio"
                ' Profit is revenue minus purchases, other costs and staff costs. For example,
                ' 1000 - 400 - 100 - 200 gives 300.
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios, False)

                ' The margin stays 0 when profit or revenue is zero, which avoids dividing by
                ' zero. With the figures above, 300 / 1000 * 100 gives 30.
                Dim nBeneficio As Single
                Dim nPorBene As Single = 0

                nBeneficio = nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios
                If nBeneficio <> 0 Then
                    If nImporteCobrado <> 0 Then
                        nPorBene = (nBeneficio / nImporteCobrado) * 100
                    End If
                End If
                strCampo = strCampo & ",numPorBene"
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nPorBene, False)

                ' The pending amount is revenue minus payments received. For example, 1000
                ' collected against 600 paid stores 400.
                strCampo = strCampo & ",nPendPago"
                strCadena = strCadena & "," & objFunciones.PuntosXComas(nImporteCobrado - nPendPago, False)


                strCampo = strCampo & ",strTipoEvento"
                strCadena = strCadena & ",'" & Replace(drCtl.Item("sNombreEvento").ToString, "'", "''") & "'"

                strCampo = strCampo & ",sNombreEtapa"
                strCadena = strCadena & ",'" & Replace(drCtl.Item("sNombreEtapa").ToString, "'", "''") & "'"

                strCampo = strCampo & ",numPorComision"
                strCadena = strCadena & "," & objFunciones.PuntosXComas(CSng(drCtl.Item("numPorComision")), False)
                ' A commission amount is inserted only for a positive rate, calculated on profit.
                ' A 10% rate on a profit of 300 gives 30. With a zero rate, numComision is left
                ' out of the INSERT.
                If drCtl.Item("numPorComision") > 0 Then
                    strCampo = strCampo & ",numComision"
                    strCadena = strCadena & "," & objFunciones.PuntosXComas(CSng((nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios) * drCtl.Item("numPorComision") / 100), False)
                End If

                strSQL = "INSERT INTO CRM_ResumenGastosEventos (" & strCampo & " ) VALUES (" & strCadena & ")"
                objFunciones.ExecuteSql(strSQL)

            Next drCtl
        End If


        ' The grid is reloaded even when no events matched. In that case CargarRejillaEventos
        ' hides the grid because this user has no rows.
        Call CargarRejillaEventos()

        CerrarFrmEspere()


    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns, lookups and footer totals from this user's work-table rows, then
    ''' restores the saved column layout and shows or hides the grid.
    ''' </summary>
    Private Sub CargarRejillaEventos()
        Dim strSQL As String
        Dim dcDatosRejilla As DiseñoGrid = Nothing

        strSQL = "SELECT * FROM CRM_ResumenGastosEventos WHERE nIdUsuario=" & CStr(objFunciones.UsuarioNum)

        ' Each entry gives the header caption, field name, width in pixels and a type name, which
        ' CrearColumnasBandedGridView turns into a band of columns.
        With dcDatosRejilla
            .sDatosGridView = New String(,) {{"Evento", "strEvento", "225", "Texto"},
                                    {"Comercial / Usuario Encargado", "nIdUsuarioEvento", "150", "Entero"},
                                    {"F. Inicio", "fFecFechaInicio", "90", "Fecha"},
                                    {"F. Fin", "fFecFechaFin", "90", "Fecha"},
                                    {"Lugar", "strLugar", "150", "Texto"},
                                    {"Espacio", "strEspacio", "150", "Texto"},
                                    {"Tipo Evento", "strTipoEvento", "130", "Texto"},
                                    {"Etapa", "sNombreEtapa", "100", "Texto"},
                                    {"Gastos Personal", "numGastosPersonal", "100", "Importe"},
                                    {"Gastos Varios", "numOtrosGastos", "100", "Importe"},
                                    {"Compras", "numCompras", "100", "Importe"},
                                    {"Importe Evento", "numImporteTotal", "100", "Importe"},
                                    {"Beneficio", "numBeneficio", "100", "Importe"},
                                    {"% Beneficio", "numPorBene", "100", "Porcentaje"},
                                    {"Pend. Pago", "nPendPago", "100", "Importe"},
                                    {"% Comisión", "numPorComision", "100", "Porcentaje"},
                                    {"Imp. Comisión", "numComision", "100", "Importe"},
                                    {"Cliente", "nCdCliente", "150", "Entero"},
                                    {"ID Evento", "numIDEvento", "80", "Entero"}}


        End With
        With objDesignerGridBand
            .CrearColumnasBandedGridView(grdAuxiliar, BandedGridView, "Resumen", dcDatosRejilla.sDatosGridView, "Resumen", "ResumenGastosEventoTemp")
        End With

        ' The data source uses the same per-user filter as the DELETE and INSERT in
        ' btnFiltrar_Click.
        grdAuxiliar.DataSource = objDesignerGridBand.LlenarTablaGrid("CRM_ResumenGastosEventos", strSQL)

        ' The numeric owner and client IDs are bound to lookups built from these queries, with a
        ' code column 80 wide and a name column 150 wide.
        strSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, BandedGridView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "nIdUsuarioEvento", False, False, False, "", "", 0, False, Nothing)

        strSQL = "SELECT numCdCliente, strNombre FROM Clientes"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, BandedGridView, "numCdCliente", "Código", 80, "strNombre", "Nombre", 150, "nCdCliente", False, False, False, "", "", 0, False, Nothing)
        ' Group footers are kept visible so that the group sums created below appear even when
        ' groups are collapsed.
        BandedGridView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

        BandedGridView.Columns("numGastosPersonal").Summary.Clear()
        BandedGridView.Columns("numOtrosGastos").Summary.Clear()
        BandedGridView.Columns("numImporteTotal").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numCompras").Summary.Clear()
        BandedGridView.Columns("numComision").Summary.Clear()

        ' Group-level sums are added for the six money columns. nPendPago is not part of this set.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numGastosPersonal", "{0:c2}", SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numOtrosGastos", "{0:c2}", SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numImporteTotal", "{0:c2}", SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numBeneficio", "{0:c2}", SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numCompras", "{0:c2}", SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numComision", "{0:c2}", SummaryItemType.Sum)

        ' The column summaries are cleared again so that each money column, now including
        ' nPendPago, ends up with a single footer Sum item in currency format.
        BandedGridView.Columns("numGastosPersonal").Summary.Clear()
        BandedGridView.Columns("numOtrosGastos").Summary.Clear()
        BandedGridView.Columns("numImporteTotal").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numCompras").Summary.Clear()
        BandedGridView.Columns("nPendPago").Summary.Clear()
        BandedGridView.Columns("numComision").Summary.Clear()

        BandedGridView.Columns("numGastosPersonal").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numGastosPersonal", "{0:c2}")})
        BandedGridView.Columns("numOtrosGastos").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numOtrosGastos", "{0:c2}")})
        BandedGridView.Columns("numImporteTotal").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numImporteTotal", "{0:c2}")})
        BandedGridView.Columns("numBeneficio").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numBeneficio", "{0:c2}")})
        BandedGridView.Columns("numCompras").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numCompras", "{0:c2}")})
        BandedGridView.Columns("nPendPago").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "nPendPago", "{0:c2}")})
        BandedGridView.Columns("numComision").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numComision", "{0:c2}")})

        ' The footer row has to be on for the column Sum items above to be shown.
        BandedGridView.OptionsView.ShowFooter = True

        ' The event ID column is hidden, but its value is still read by the double-click handler
        ' to open the event.
        BandedGridView.Columns("numIDEvento").Visible = False
        BandedGridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        BandedGridView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        ' The saved column positions are applied last, after every column exists.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(grdAuxiliar, BandedGridView)

        ' The grid and its search box are shown only when there are rows to display.
        If BandedGridView.RowCount = 0 Then
            grdAuxiliar.Visible = False
            ctlBuscar.Visible = False
        Else
            grdAuxiliar.Visible = True
            ctlBuscar.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Resets and fills the form-level totals for one event. Purchases come from the supplier
    ''' document type plus supplier due dates. Revenue comes from customer documents. Staff costs,
    ''' other costs, vehicle costs and payments come from CRM tables. An event ID of zero leaves the
    ''' four totals at zero.
    ''' </summary>
    Private Sub ControlGastos(ByVal nIdEvento As Long, ByVal strDocumentoProveedor As String, ByVal bolBenePre As Boolean, ByVal bolBenePed As Boolean, ByVal bolBeneAlb As Boolean, ByVal bolBeneFac As Boolean, ByVal bolPEspecial As Boolean)
        Dim strSQL As String
        Dim dtCtl As DataTable
        Dim drCtl As DataRow
        Dim strTablaFactSeção As String

        ' The totals are reset here because btnFiltrar_Click calls this method once per event and
        ' reads the fields straight afterwards.
        nImporteCompras = 0
        nImporteCobrado = 0
        nImporteGastoOperarios = 0
        nImporteGastoVarios = 0

        ' Later flags override earlier ones, so with both bolBenePre and bolBeneFac set, revenue
        ' is read from FacClientes.
        If bolBenePre = True Then
            strTablaFactSeção = "PreClientes"
        End If
        If bolBenePed = True Then
            strTablaFactSeção = "PedClientes"
        End If
        If bolBeneAlb = True Then
            strTablaFactSeção = "AlbClientes"
        End If
        If bolBeneFac = True Then
            strTablaFactSeção = "FacClientes"
        End If

        ' When no flag is set, the unassigned string compares equal to "", so revenue falls back
        ' to quotes (PreClientes).
        If strTablaFactSeção = "" Then
            strTablaFactSeção = "PreClientes"
        End If

        If nIdEvento <> 0 Then

            If strDocumentoProveedor = "" Then
                strDocumentoProveedor = "Factura Proveedor"
            End If

            ' Each supplier document type maps to its own table. All four tables are summed on
            ' numTotalImporte for this event.
            Select Case strDocumentoProveedor
                Case "Presupuesto Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PreProveedores WHERE numIdEvento =" & CStr(nIdEvento)
                Case "Pedido Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PedProveedores WHERE numIdEvento =" & CStr(nIdEvento)
                Case "Albarán Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM AlbProveedores WHERE numIdEvento =" & CStr(nIdEvento)
                Case "Factura Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM FacProveedores WHERE numIdEvento =" & CStr(nIdEvento)
            End Select


            ' A SUM with no matching rows returns one row holding NULL, which QuitarNuloN turns
            ' into 0 here.
            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                nImporteCompras = objFunciones.QuitarNuloN(drCtl.Item("nImporte"))
            End If


        End If

        ' Supplier due dates linked to the event are added on top of the document total, not in
        ' place of it.
        If nIdEvento <> 0 Then
            strSQL = "SELECT SUM(numImporteVto) AS nImporte FROM VtosProveedores WHERE numIdEvento =" & CStr(nIdEvento)
            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                nImporteCompras = nImporteCompras + objFunciones.QuitarNuloN(drCtl.Item("nImporte"))
            End If
        End If

        If nIdEvento <> 0 Then

            ' Only the quotes table also filters out rows whose strEstado is 'Rechazado'. The
            ' other customer tables sum every row for the event.
            If strTablaFactSeção = "PreClientes" Then
                strSQL = "SELECT SUM(numTotalImporte) AS nImporte, " & " SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM " & strTablaFactSeção & " WHERE numIdEvento =" & CStr(nIdEvento) & " AND strEstado<>'Rechazado'"
            Else
                strSQL = "SELECT SUM(numTotalImporte) AS nImporte, " & " SUM(numBIesp) AS nBIesp FROM " & strTablaFactSeção & " WHERE numIdEvento =" & CStr(nIdEvento)
            End If


            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                ' When bolPEspecial is set, revenue uses the numBIesp sum instead of
                ' numTotalImporte.
                If bolPEspecial = False Then
                    nImporteCobrado = objFunciones.QuitarNuloN(drCtl.Item("nImporte"))
                Else
                    nImporteCobrado = objFunciones.QuitarNuloN(drCtl.Item("nBIesp"))
                End If
            End If
        End If


        If nIdEvento <> 0 Then


            ' Rows with an operator count as staff cost: expenses plus allowances plus the
            ' numTotIrpfTc1 amount.
            strSQL = "SELECT SUM(numTotIrpfTc1) AS nIrpfTc1, SUM(numGastos) AS nGastos, SUM(numDietas) AS nDietas FROM CRM_GastosEvento WHERE numIdEvento =" & CStr(nIdEvento) & " AND numCdOperario <> 0"
            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                nImporteGastoOperarios = nImporteGastoOperarios + objFunciones.QuitarNuloN(drCtl.Item("nGastos")) + objFunciones.QuitarNuloN(drCtl.Item("nDietas")) + objFunciones.QuitarNuloN(drCtl.Item("nIrpfTc1"))
            End If

            ' Rows with operator 0 are treated as general expenses rather than staff cost.
            strSQL = "SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numCdOperario = 0 AND numIdEvento =" & CStr(nIdEvento)
            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                nImporteGastoVarios = nImporteGastoVarios + objFunciones.QuitarNuloN(drCtl.Item("nGastos"))
            End If

            ' Vehicle amounts from route sheets are added to the other-costs total, so they affect
            ' profit but not staff cost.
            strSQL = "SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & CStr(nIdEvento)
            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                nImporteGastoVarios = nImporteGastoVarios + objFunciones.QuitarNuloN(drCtl.Item("nImporteVehiculo"))
            End If

            ' This value overwrites nPendPago instead of adding to it. btnFiltrar_Click turns it
            ' into revenue minus payments.
            strSQL = "SELECT SUM(numBI) AS numBI FROM CRM_PagosEvento WHERE numIdEvento =" & CStr(nIdEvento)
            dtCtl = objFunciones.LlenarDataTable(strSQL)
            If dtCtl.Rows.Count > 0 Then
                drCtl = dtCtl.Rows(0)
                nPendPago = objFunciones.QuitarNuloN(drCtl.Item("numBI"))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the report list under the "Resumen Gastos Eventos" name.
    ''' </summary>
    Private Sub cmdInformes_Click(sender As Object, e As EventArgs) Handles cmdInformes.Click
        objInformes.MuestraInformes("Resumen Gastos Eventos")
    End Sub


    ''' <summary>
    ''' Opens the CRM record of the focused row's event. Rows without an event ID are ignored.
    ''' </summary>
    Private Sub BandedGridView_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView.DoubleClick
        If objFunciones.QuitarNuloN(BandedGridView.GetFocusedRowCellValue("numIDEvento")) = 0 Then
            Exit Sub
        End If
        Call AbrirCRM(BandedGridView.GetFocusedRowCellValue("numIDEvento"))
    End Sub
    ''' <summary>
    ''' Colours the revenue column. A zero amount gets a foreground colour equal to its background,
    ''' so the 0 is not visible.
    ''' </summary>
    Private Sub BandedGridView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BandedGridView.RowCellStyle
        If e.Column.FieldName = "numImporteTotal" Then
            If BandedGridView.GetRowCellValue(e.RowHandle, "numImporteTotal") = 0 Then
                e.Appearance.ForeColor = Color.SteelBlue
                e.Appearance.BackColor = Color.SteelBlue
            Else
                e.Appearance.BackColor = Color.SteelBlue
                e.Appearance.ForeColor = Color.White
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only the strEvento header is custom-drawn. Every other header keeps the default painting
    ''' because e.Handled stays False for them.
    ''' </summary>
    Private Sub BandedGridView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return
        Select Case e.Column.FieldName
            Case "strEvento"

                e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
                Dim rc As Rectangle = e.Bounds

                ' The border is drawn on the full bounds. The fill is then shrunk by one pixel on
                ' each side so that it does not cover the border.
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                Dim brush As Brush = e.Cache.GetGradientBrush(rc, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                rc.Inflate(-1, -1)
                e.Graphics.FillRectangle(brush, rc)
                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
                ' Inner elements such as sort or filter glyphs are drawn by hand because the
                ' default header painting is skipped for this column.
                For Each el As DrawElementInfo In e.Info.InnerElements
                    If el.Visible Then
                        ObjectPainter.DrawObject(e.Cache, el.ElementPainter, el.ElementInfo)
                    End If
                Next

                ' Setting Handled stops the grid from painting over the custom header.
                e.Handled = True

        End Select
    End Sub


    ''' <summary>
    ''' Fills in commission rates on events in the range that have none yet, then rebuilds the
    ''' summary so that the new rates produce commission amounts.
    ''' </summary>
    Private Sub cmdAsignaComision_Click(sender As Object, e As EventArgs) Handles cmdAsignaComision.Click
        Dim strSQL As String
        Dim dtCtl As DataTable
        Dim drCtl As DataRow

        Dim nPorComision As Single
        Dim strFiltroEtapa As String

        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        ' Unlike the filter button, this handler rejects a start date later than the end date
        ' before changing any data.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If CDate(dtDeFecha.EditValue) > CDate(dtAFecha.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                Exit Sub
            End If
        End If

        ' The same stage exclusion as btnFiltrar_Click is applied, so the update touches the same
        ' set of events that the summary will list.
        If objFunciones.QuitarNuloN(slueGrupos.EditValue) > 0 Then
            strFiltroEtapa = " AND CRM_Eventos.IdEtapa<>" & slueGrupos.EditValue
        End If

        ' Only events whose rate is still 0 are selected, so rates already set are never
        ' overwritten.
        strSQL = "SELECT CRM_Eventos.numIdUsuario, CRM_Eventos.numID, CRM_Eventos.numPorComision " &
                " FROM CRM_Eventos" &
                " WHERE CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' " & strFiltroEtapa & " AND CRM_Eventos.numPorComision=0 "
        dtCtl = objFunciones.LlenarDataTable(strSQL)
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)

            For Each drCtl In dtCtl.Rows

                ' The rate is looked up in Representantes by matching numCdUsuario to the event
                ' owner's numIdUsuario.
                nPorComision = objFunciones.Vinculo("Representantes", "numPorComision", "numCdUsuario", drCtl.Item("numIdUsuario"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                strSQL = "UPDATE CRM_Eventos SET numPorComision=" & objFunciones.PuntosXComas(nPorComision, False) & " WHERE numID=" & drCtl.Item("numID")
                objFunciones.ExecuteSql(strSQL)
            Next drCtl
        End If
        ' The filter is re-run through the button so that the summary is rebuilt with the new
        ' rates and the same date checks.
        btnFiltrar.PerformClick()


    End Sub
End Class
