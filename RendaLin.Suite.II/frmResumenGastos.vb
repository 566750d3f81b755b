' Builds a per-user summary of budget line costs in the scratch table ResumenGastosEventoTemp and
' shows it in a banded grid grouped by strGrupoRef. There are two ways in. On Load, Cargar uses
' nIdEvento to pick the lines of every non-rejected budget of that event. The public
' CargarPresupuesto picks the lines of a single budget number. Both paths clear the current user's
' scratch rows, read the source rows into the shared dtCtl, and insert one scratch row per source
' line. Then CargarRejilla reads the user's rows back and sets up columns, group subtotals and
' grand totals.
Imports Funciones.clsFunciones

Partial Public Class frmResumenGastos

    ''' <summary>
    ''' Read by Cargar while the form loads, so it must be set before the form is shown. An id with
    ''' no matching budgets leaves the grid empty.
    ''' </summary>
    Public nIdEvento As Long
    Public sEvento As String
    ''' <summary>
    ''' Holds the rows of the most recent source query. It is filled by Cargar or CargarPresupuesto
    ''' and consumed by the matching Guardar method.
    ''' </summary>
    Dim dtCtl As DataTable
    ''' <summary>
    ''' Doubles as the loop variable in both Guardar methods.
    ''' </summary>
    Dim drCtl As DataRow

    ''' <summary>
    ''' The form and its search control are set up before any data loads. Cargar runs last because
    ''' it ends by building the grid columns.
    ''' </summary>
    Private Sub frmResumenGastos_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, BandedGridView, Me.Name, ctlBuscar, True)

        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView, False)
        Cargar()
    End Sub
    ''' <summary>
    ''' Filters on the current user's number, so users sharing the scratch table see only the rows
    ''' their own session inserted.
    ''' </summary>
    Private Sub CargarRejilla()
        Dim sSQL As String
        Dim objDiseñoGrid As Funciones.DiseñoGrid

        objDiseñoGrid = New Funciones.DiseñoGrid

        sSQL = "SELECT * FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum

        ' Each entry is caption, field name, width and display kind for one column.
        ' CrearColumnasBandedGridView builds the grid columns from this list.
        objDiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "500", "Texto"},
            {"P.Venta", "numPrecio", "110", "Importe"},
            {"Cantidad", "numCantidad", "80", "Entero"},
            {"Dto.", "numDto", "80", "Importe"},
            {"Importe", "numImporte", "100", "Importe"},
            {"Coste", "numSubTotal", "100", "Importe"},
            {"Beneficio", "numBeneficio", "100", "Importe"},
            {"Grupo", "strGrupoRef", "500", "Texto"},
            {"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
            {"Evento", "strNombreCliente", "350", "Texto"},
            {"ID Evento", "numIDEvento", "80", "Entero"}}

        objDesignerGridBand.CrearColumnasBandedGridView(grdAuxiliar, BandedGridView, "Resumen", objDiseñoGrid.sDatosGridView, "Resumen", "ResumenGastosEventoTemp")

        'Cargo el grid
        grdAuxiliar.DataSource = objDesignerGridBand.LlenarTablaGrid("ResumenGastosEventoTemp", sSQL)
        ' Grouping on strGrupoRef gives each budget group its own footer for the subtotals added
        ' below.
        objFunciones.CrearGrupoGRIDView(grdAuxiliar, BandedGridView, "strGrupoRef", True, 1)
        BandedGridView.ExpandAllGroups()
        BandedGridView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        ' Removes any existing footer summaries on the three money columns before the group sums
        ' are created.
        BandedGridView.Columns("numImporte").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numSubTotal").Summary.Clear()
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numBeneficio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numSubTotal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        'TOTALES
        BandedGridView.Columns("numImporte").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numSubTotal").Summary.Clear()
        ' Sums over all rows of all groups. For example, two groups with importes 150 and 80 show
        ' 150 and 80 in their group footers and 230 in the grand total.
        BandedGridView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        BandedGridView.Columns("numBeneficio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBeneficio", "{0:c2}")})
        BandedGridView.Columns("numSubTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numSubTotal", "{0:c2}")})
        BandedGridView.OptionsView.ShowFooter = True

        'competa el diseño del grid
        BandedGridView.Columns("numCantidad").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BandedGridView.Columns("numCantidad").AppearanceHeader.Options.UseTextOptions = True
        BandedGridView.Columns("numCantidad").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BandedGridView.Columns("numCantidad").AppearanceCell.Options.UseTextOptions = True

        ' These columns stay in the data source and remain usable for searching or grouping, but
        ' they are not displayed.
        BandedGridView.Columns("strReferencia").Visible = False
        BandedGridView.Columns("strNombreCliente").Visible = False
        BandedGridView.Columns("numIDEvento").Visible = False


    End Sub
    ''' <summary>
    ''' The delete runs first so that reloading does not pile duplicate rows onto the user's earlier
    ''' ones.
    ''' </summary>
    Private Sub Cargar()
        Dim sSQL As String

        sSQL = "DELETE FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSQL)

        ' Profit is computed here as importe minus subtotal, so a line of 150 with cost 90 yields
        ' 60. Budgets in state 'Rechazado' are excluded. The inner join to CRM_Eventos drops any
        ' line whose event row is missing.
        sSQL = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCantidad, ConPreClientes.numPrecio, ConPreClientes.numDto, ConPreClientes.numImporte, ConPreClientes.numSubTotal, ConPreClientes.numImporte - ConPreClientes.numSubTotal AS numBeneficio, CRM_Eventos.strNombreCliente, CRM_Eventos.numID, ConPreClientes.strGrupoRef, PreClientes.strEstado " & _
               "FROM  ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto INNER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID " & _
               "WHERE PreClientes.strEstado<>'Rechazado' AND PreClientes.numIdEvento=" & nIdEvento

        dtCtl = objFunciones.LlenarDataTable(sSQL)
        ' With no rows, nothing is inserted, but CargarRejilla still runs and shows an empty grid
        ' with its layout.
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)
            GuardarRegistros()
        End If

        'configurar el grid
        CargarRejilla()
    End Sub

    ''' <summary>
    ''' Turns each row of dtCtl into one INSERT. Field names and values are appended in step, so the
    ''' two lists must stay in the same order.
    ''' </summary>
    Private Sub GuardarRegistros()
        If dtCtl.Rows.Count > 0 Then
            ' Lets pending window messages run once before the inserts begin; it does not run
            ' again inside the loop.
            System.Windows.Forms.Application.DoEvents()

            Dim nIdContador As Long
            Dim sCampos, sValores As String

            drCtl = dtCtl.Rows(0)
            For Each drCtl In dtCtl.Rows
                ' Fetched on every pass, after the previous row's insert, so each row asks the
                ' counter for a new id.
                nIdContador = objFunciones.ContadorPorMaximo("ResumenGastosEventoTemp", "numID")

                sCampos = "numID"
                sValores = nIdContador

                sCampos &= ",strReferencia"
                ' Doubling single quotes keeps text such as O'Neil a single SQL literal,
                ' 'O''Neil'.
                sValores &= ",'" & Replace(drCtl("strReferencia").ToString(), "'", "''") & "'"

                sCampos &= ",strDescripcion"
                sValores &= ",'" & Replace(drCtl("strDescripcion").ToString(), "'", "''") & "'"

                sCampos &= ",numPrecio"
                ' Decimal fields go through PuntosXComas before being concatenated. Quantity and
                ' the ids are appended as they are.
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numPrecio"), False)

                sCampos &= ",numCantidad"
                sValores &= "," & drCtl("numCantidad")

                sCampos &= ",numDto"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numDto"), False)

                sCampos &= ",numImporte"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numImporte"), False)

                sCampos &= ",numSubTotal"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numSubTotal"), False)

                sCampos &= ",numBeneficio"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numBeneficio"), False)

                sCampos &= ",strGrupoRef"
                sValores &= ",'" & Replace(drCtl("strGrupoRef").ToString(), "'", "''") & "'"

                sCampos &= ",strNumPresupuesto"
                sValores &= ",'" & Replace(drCtl("strNumPresupuesto").ToString(), "'", "''") & "'"

                sCampos &= ",strNombreCliente"
                sValores &= ",'" & Replace(drCtl("strNombreCliente").ToString(), "'", "''") & "'"

                sCampos &= ",numIDEvento"
                ' The event id comes from CRM_Eventos.numID, the alias that matches this query's
                ' column list.
                sValores &= "," & drCtl("numID")

                sCampos &= ",nIdUsuario"
                ' Tags the row with the current user so the delete and select in this form touch
                ' only that user's rows.
                sValores &= "," & objFunciones.UsuarioNum

                objFunciones.ExecuteSql("INSERT INTO ResumenGastosEventoTemp (" & sCampos & ") VALUES (" & sValores & ")")
            Next
        End If

    End Sub


    ''' <summary>
    ''' Follows the same delete, read, insert and display steps for one budget number. It applies no
    ''' state filter and no event join, so a rejected budget still appears. Replacing the scratch
    ''' rows discards whatever was loaded before.
    ''' </summary>
    Public Sub CargarPresupuesto(sNumPresupuesto As String)
        Dim sSQL As String

        sSQL = "DELETE FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSQL)

        sSQL = "SELECT ConPreClientes.strNumPresupuesto,  ConPreClientes.strReferencia,  ConPreClientes.strDescripcion,  ConPreClientes.numCantidad,  ConPreClientes.numPrecio,  ConPreClientes.numDto, 
        ConPreClientes.numImporte,  ConPreClientes.numSubTotal,  ConPreClientes.numImporte -  ConPreClientes.numSubTotal AS numBeneficio,  ConPreClientes.strGrupoRef,  PreClientes.strObserva, 
        PreClientes.numIdEvento FROM ConPreClientes INNER JOIN PreClientes ON  ConPreClientes.strNumPresupuesto =  PreClientes.strNumPresupuesto  WHERE PreClientes.strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'"

        ' Overwrites dtCtl, so the next GuardarRegistrosPresu call works on this budget's rows.
        dtCtl = objFunciones.LlenarDataTable(sSQL)
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)
            GuardarRegistrosPresu()

        End If

        'configurar el grid
        CargarRejilla()
    End Sub
    ''' <summary>
    ''' Identical to GuardarRegistros except for the columns this query returns: strNombreCliente is
    ''' filled from strObserva, and numIDEvento from PreClientes.numIdEvento.
    ''' </summary>
    Private Sub GuardarRegistrosPresu()
        If dtCtl.Rows.Count > 0 Then
            System.Windows.Forms.Application.DoEvents()

            Dim nIdContador As Long
            Dim sCampos, sValores As String

            drCtl = dtCtl.Rows(0)
            For Each drCtl In dtCtl.Rows
                nIdContador = objFunciones.ContadorPorMaximo("ResumenGastosEventoTemp", "numID")

                sCampos = "numID"
                sValores = nIdContador

                sCampos &= ",strReferencia"
                sValores &= ",'" & Replace(drCtl("strReferencia").ToString(), "'", "''") & "'"

                sCampos &= ",strDescripcion"
                sValores &= ",'" & Replace(drCtl("strDescripcion").ToString(), "'", "''") & "'"

                sCampos &= ",numPrecio"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numPrecio"), False)

                sCampos &= ",numCantidad"
                sValores &= "," & drCtl("numCantidad")

                sCampos &= ",numDto"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numDto"), False)

                sCampos &= ",numImporte"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numImporte"), False)

                sCampos &= ",numSubTotal"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numSubTotal"), False)

                sCampos &= ",numBeneficio"
                sValores &= "," & objFunciones.PuntosXComas(drCtl("numBeneficio"), False)

                sCampos &= ",strGrupoRef"
                sValores &= ",'" & Replace(drCtl("strGrupoRef").ToString(), "'", "''") & "'"

                sCampos &= ",strNumPresupuesto"
                sValores &= ",'" & Replace(drCtl("strNumPresupuesto").ToString(), "'", "''") & "'"

                sCampos &= ",strNombreCliente"
                ' This query selects no client name, so the budget's strObserva text takes its
                ' place in the Evento column.
                sValores &= ",'" & Replace(drCtl("strObserva").ToString(), "'", "''") & "'"

                sCampos &= ",numIDEvento"
                ' The column is spelled numIdEvento here because it comes from PreClientes rather
                ' than CRM_Eventos.
                sValores &= "," & drCtl("numIdEvento")

                sCampos &= ",nIdUsuario"
                sValores &= "," & objFunciones.UsuarioNum

                ' One statement per row, with no enclosing transaction in this method. A failure
                ' part-way leaves the earlier rows already inserted.
                objFunciones.ExecuteSql("INSERT INTO ResumenGastosEventoTemp (" & sCampos & ") VALUES (" & sValores & ")")
            Next
        End If

    End Sub


End Class
