' A user control that gathers a budget's cost lines into the per-user table
' ResumenGastosEventoTemp and shows them in a banded grid grouped by strGrupoRef, with currency
' totals. Cargar reads one budget's lines, joined to its event, into dtCtl and hands them to
' GuardarRegistros, which inserts them into the table. CargarRejilla then rebuilds the grid
' columns and reads back only the rows stamped with the current user's number, so rows inserted by
' Cargar appear only after a later CargarRejilla call. The cmdCargar button only raises
' ClickActualizar and leaves the reload to the host.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class ctlResumenGastosCRM
    Public nIdEvento As Long
    Public sEvento As String
    ''' <summary>
    ''' dtCtl and drCtl are shared state: Cargar fills dtCtl, and GuardarRegistros walks it, reusing
    ''' drCtl as its loop variable.
    ''' </summary>
    Private dtCtl As DataTable
    Private drCtl As DataRow



    ''' <summary>
    ''' Raised only from the cmdCargar click, so the hosting form chooses what reloading means.
    ''' </summary>
    Public Event ClickActualizar()


    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ctlResumenGastosCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hooks the banded view into clsEventosBANDEDGRID and wires ctlBuscar to search
        ' grdAuxiliar through this view, keyed by the control's Name.
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView, False)
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, BandedGridView, Me.Name, ctlBuscar, False)


    End Sub

    Public Sub CargarRejilla()
        Dim sSql As String
        Dim objDiseñoGrid As New Funciones.DiseñoGrid

        ' Filtering on the user number keeps each user's temporary summary rows apart in the
        ' shared table.
        sSql = "SELECT * FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum

        ' VB array bounds are inclusive, so (11, 3) gives 12 rows (0 to 11) of four cells:
        ' caption, field name, width and value type.
        ReDim objDiseñoGrid.sDatosGridView(11, 3)
        objDiseñoGrid.sDatosGridView(0, 0) = "Referencia"
        objDiseñoGrid.sDatosGridView(0, 1) = "strReferencia"
        objDiseñoGrid.sDatosGridView(0, 2) = "100"
        objDiseñoGrid.sDatosGridView(0, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(1, 0) = "Descripción"
        objDiseñoGrid.sDatosGridView(1, 1) = "strDescripcion"
        objDiseñoGrid.sDatosGridView(1, 2) = "350"
        objDiseñoGrid.sDatosGridView(1, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(2, 0) = "Cantidad"
        objDiseñoGrid.sDatosGridView(2, 1) = "numCantidad"
        objDiseñoGrid.sDatosGridView(2, 2) = "100"
        objDiseñoGrid.sDatosGridView(2, 3) = "Entero"

        objDiseñoGrid.sDatosGridView(3, 0) = "P.Venta"
        objDiseñoGrid.sDatosGridView(3, 1) = "numPrecio"
        objDiseñoGrid.sDatosGridView(3, 2) = "100"
        objDiseñoGrid.sDatosGridView(3, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(4, 0) = "Dto."
        objDiseñoGrid.sDatosGridView(4, 1) = "numDto"
        objDiseñoGrid.sDatosGridView(4, 2) = "100"
        objDiseñoGrid.sDatosGridView(4, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(5, 0) = "Importe"
        objDiseñoGrid.sDatosGridView(5, 1) = "numImporte"
        objDiseñoGrid.sDatosGridView(5, 2) = "100"
        objDiseñoGrid.sDatosGridView(5, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(6, 0) = "Coste"
        objDiseñoGrid.sDatosGridView(6, 1) = "numSubTotal"
        objDiseñoGrid.sDatosGridView(6, 2) = "100"
        objDiseñoGrid.sDatosGridView(6, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(7, 0) = "Beneficio"
        objDiseñoGrid.sDatosGridView(7, 1) = "numBeneficio"
        objDiseñoGrid.sDatosGridView(7, 2) = "100"
        objDiseñoGrid.sDatosGridView(7, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(8, 0) = "Grupo"
        objDiseñoGrid.sDatosGridView(8, 1) = "strGrupoRef"
        objDiseñoGrid.sDatosGridView(8, 2) = "120"
        objDiseñoGrid.sDatosGridView(8, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(9, 0) = "Nº Presupuesto"
        objDiseñoGrid.sDatosGridView(9, 1) = "strNumPresupuesto"
        objDiseñoGrid.sDatosGridView(9, 2) = "120"
        objDiseñoGrid.sDatosGridView(9, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(10, 0) = "Evento"
        objDiseñoGrid.sDatosGridView(10, 1) = "strNombreCliente"
        objDiseñoGrid.sDatosGridView(10, 2) = "350"
        objDiseñoGrid.sDatosGridView(10, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(11, 0) = "ID Evento"
        objDiseñoGrid.sDatosGridView(11, 1) = "numIDEvento"
        objDiseñoGrid.sDatosGridView(11, 2) = "80"
        objDiseñoGrid.sDatosGridView(11, 3) = "Entero"

        ' Creates the twelve columns described above in a single band named "Resumen", bound to
        ' fields of ResumenGastosEventoTemp.
        objDesignerGridBand.CrearColumnasBandedGridView(grdAuxiliar, BandedGridView, "Resumen", objDiseñoGrid.sDatosGridView, "Resumen", "ResumenGastosEventoTemp")

        grdAuxiliar.DataSource = objDesignerGridBand.LlenarTablaGrid("ResumenGastosEventoTemp", sSql)

        ' Groups rows by strGrupoRef; ExpandAllGroups below opens every group so the lines show
        ' without clicking.
        objFunciones.CrearGrupoGRIDView(grdAuxiliar, BandedGridView, "strGrupoRef", True, 1)

        BandedGridView.ExpandAllGroups()

        '   Elimino el Sumatorio que aparece debido al agrupado por empresa
        BandedGridView.Columns("numImporte").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numSubTotal").Summary.Clear()

        ' Adds group-level Sum totals formatted as "{0:c2}", which is currency with two decimals
        ' in the current culture.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numBeneficio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numSubTotal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)


        '   Elimino el Sumatorio que aparece debido al agrupado por empresa
        BandedGridView.Columns("numImporte").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numSubTotal").Summary.Clear()

        BandedGridView.Columns("numImporte").SummaryItem.DisplayFormat = "{0:c2}"
        BandedGridView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        BandedGridView.Columns("numBeneficio").SummaryItem.DisplayFormat = "{0:c2}"
        BandedGridView.Columns("numBeneficio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBeneficio", "{0:c2}")})

        BandedGridView.Columns("numSubTotal").SummaryItem.DisplayFormat = "{0:c2}"
        BandedGridView.Columns("numSubTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numSubTotal", "{0:c2}")})

        ' The column Sum items only become visible once the footer is shown.
        BandedGridView.OptionsView.ShowFooter = True


        BandedGridView.Columns("numCantidad").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        ' DevExpress applies HAlignment only when UseTextOptions is True, so each alignment line
        ' needs its partner.
        BandedGridView.Columns("numCantidad").AppearanceHeader.Options.UseTextOptions = True
        BandedGridView.Columns("numCantidad").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        BandedGridView.Columns("numCantidad").AppearanceCell.Options.UseTextOptions = True

        ' Both columns stay in the data source and only stop being displayed.
        BandedGridView.Columns("strReferencia").Visible = False
        BandedGridView.Columns("numIDEvento").Visible = False

    End Sub


    Public Sub Cargar(strPresupuesto As String)


        ' numBeneficio is computed in SQL as numImporte minus numSubTotal, e.g. 150 − 100 = 50.
        ' The inner joins drop lines whose budget has no PreClientes row or whose event has no
        ' CRM_Eventos row. Quotes in the budget number are doubled, so O'Neil becomes 'O''Neil'.
        Dim sSQL As String = "SELECT dbo.ConPreClientes.strNumPresupuesto, dbo.ConPreClientes.strReferencia, dbo.ConPreClientes.strDescripcion, dbo.ConPreClientes.numCantidad, dbo.ConPreClientes.numPrecio, dbo.ConPreClientes.numDto, dbo.ConPreClientes.numImporte, dbo.ConPreClientes.numSubTotal, dbo.ConPreClientes.numImporte - dbo.ConPreClientes.numSubTotal AS numBeneficio, dbo.CRM_Eventos.strNombreCliente, dbo.CRM_Eventos.numID, dbo.ConPreClientes.strGrupoRef, dbo.PreClientes.strEstado
          FROM  dbo.ConPreClientes INNER JOIN dbo.PreClientes ON dbo.ConPreClientes.strNumPresupuesto = dbo.PreClientes.strNumPresupuesto INNER JOIN
          dbo.CRM_Eventos ON dbo.PreClientes.numIdEvento = dbo.CRM_Eventos.numID WHERE dbo.PreClientes.strNumPresupuesto='" & Replace(strPresupuesto, "'", "''") & "'"


        dtCtl = objFunciones.LlenarDataTable(sSQL)
        ' With no matching lines, nothing is written to the table.
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)
            GuardarRegistros()
        End If


    End Sub


    Private Sub GuardarRegistros()
        Dim lID As Long
        Dim sCampos, sDatos As String

        If dtCtl.Rows.Count > 0 Then
            ' Lets the UI process pending messages before the insert loop starts.
            System.Windows.Forms.Application.DoEvents()

            drCtl = dtCtl.Rows(0)

            For Each drCtl In dtCtl.Rows
                ' Called once per row, so each inserted line gets its own numID from
                ' ContadorPorMaximo.
                lID = objFunciones.ContadorPorMaximo("ResumenGastosEventoTemp", "numID")

                sCampos = "numID"
                sDatos = lID
                sCampos = sCampos & ",strReferencia"
                ' Text fields are quoted with embedded single quotes doubled. Money fields pass
                ' through PuntosXComas, while numCantidad and the IDs are concatenated as they
                ' stand.
                sDatos = sDatos & ",'" & Replace(drCtl("strReferencia").ToString(), "'", "''") & "'"
                sCampos = sCampos & ",strDescripcion"
                sDatos = sDatos & ",'" & Replace(drCtl("strDescripcion").ToString(), "'", "''") & "'"
                sCampos = sCampos & ",numPrecio"
                sDatos = sDatos & "," & objFunciones.PuntosXComas(drCtl("numPrecio"), False)
                sCampos = sCampos & ",numCantidad"
                sDatos = sDatos & "," & drCtl("numCantidad")
                sCampos = sCampos & ",numDto"
                sDatos = sDatos & "," & objFunciones.PuntosXComas(drCtl("numDto"), False)
                sCampos = sCampos & ",numImporte"
                sDatos = sDatos & "," & objFunciones.PuntosXComas(drCtl("numImporte"), False)
                sCampos = sCampos & ",numSubTotal"
                sDatos = sDatos & "," & objFunciones.PuntosXComas(drCtl("numSubTotal"), False)
                sCampos = sCampos & ",numBeneficio"
                sDatos = sDatos & "," & objFunciones.PuntosXComas(drCtl("numBeneficio"), False)
                sCampos = sCampos & ",strGrupoRef"
                sDatos = sDatos & ",'" & Replace(drCtl("strGrupoRef").ToString(), "'", "''") & "'"
                sCampos = sCampos & ",strNumPresupuesto"
                sDatos = sDatos & ",'" & Replace(drCtl("strNumPresupuesto").ToString(), "'", "''") & "'"
                sCampos = sCampos & ",strNombreCliente"
                sDatos = sDatos & ",'" & Replace(drCtl("strNombreCliente").ToString(), "'", "''") & "'"
                sCampos = sCampos & ",numIDEvento"
                ' The event's numID from CRM_Eventos becomes numIDEvento in the temporary table.
                sDatos = sDatos & "," & drCtl("numID")
                sCampos = sCampos & ",nIdUsuario"
                ' Stamping the current user number here is what lets CargarRejilla's WHERE clause
                ' find these rows.
                sDatos = sDatos & "," & objFunciones.UsuarioNum

                objFunciones.ExecuteSql("INSERT INTO ResumenGastosEventoTemp (" & sCampos & ") VALUES (" & sDatos & ")")
            Next
        End If

    End Sub

    ''' <summary>
    ''' The click itself reloads nothing. It only signals the host through ClickActualizar.
    ''' </summary>
    Private Sub cmdCargar_Click(sender As Object, e As EventArgs) Handles cmdCargar.Click
        RaiseEvent ClickActualizar()
    End Sub

End Class
