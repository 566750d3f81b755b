' Sets up the event-information control and switches between the event's projects.
' InicializarControl reads user and general settings, fills the lookup editors, attaches the
' row-colouring helpers and then loads every section through CargarDatosEvento. Every section
' loader filters by nIdEvento and txtIdProyecto. CargarProyectos therefore runs first to pick the
' starting project, and each project switch repeats CargarDatosEvento and then calls Guardar.
' bRejillaPrimeraVez is set to True only after the first full load, so the grids are first built
' with its earlier value.
Imports Funciones

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The project lookup is refilled by objSlueGrid.CargarProyectosEvento after a project edit;
    ''' closing its popup switches the current project.
    ''' </summary>
    Public WithEvents slueProyectos As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueProyectosView As DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        ' bCanceloCambio is reset before the designer builds the child controls.
        bCanceloCambio = False

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    'PROCEDIMIENTO PARA INICIALIZAR EL CONTROL
    Public Sub InicializarControl()
        'CARGAMOS PROYECTOS
        CargarProyectos()

        'COMPRUEBO SI ESTE USUARIO VE LOS PRECIOS DE LAS HRS.
        bMostrarPreciosHR = objFunciones.Vinculo("ConfiguracionUsuarios", "bMostrarPreciosHR", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numero, NumTipoDato.Sin_Comillas, "")
        ' The value comes from the current user's ConfiguracionUsuarios row. The price field is
        ' only ever made visible here, never hidden.
        If bMostrarPreciosHR = True Then
            txtImporteVehiculo.Visible = True
        End If

        'COMPROBAMOS SI ESTAMOS USANDO O NO CAMERINOS PARA HR
        bNoUsarArtistasHR = objFunciones.Vinculo("ConfiguracionGeneral", "bNoUsarArtistasHR", "id", 1, NumTipoDato.Numero, NumTipoDato.Sin_Comillas, "")
        ' Read from the ConfiguracionGeneral row with id 1. When set, the camerinos button is
        ' hidden.
        If bNoUsarArtistasHR = True Then
            btnCamerinos.Visible = False
        End If


        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios, 0, "")
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

        'CARGO EL SLUE PARA SELECCIONAR VEHICULOS
        objSlueGrid.CargarVehiculos(slueVehiculoView, slueVehiculo)

        ' Connects the scBuscarPersonal search box to the technicians grid.
        objBuscarGrid.InicializaControlBuscar(GridTecnicos, GridTecnicoslView, Me.Name, scBuscarPersonal, True)

        'CARGAMOS CLASES DE COLOREAR GRID
        clsColorearRejilla = New clsEventosBANDEDGRID(GridTecnicoslView, True)

        ' Each call attaches a colouring helper to one view. Only the technicians view above is
        ' passed True; every other view is passed False.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdVehiculosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDocumentosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdHorariosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdContactosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdHospView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAptoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAlojaView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdProyectosView, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdArticulosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCableadoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEmpresasExtView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAdjuntosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDiasEventoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdPdfEventoView, False)

        'CARGAMOS LOS DATOS DE EVENTO
        CargarDatosEvento()

        Dim sSql As String
        Dim DiseñoGrid As New DiseñoGrid
        ' The format lookup lists InformesNew rows flagged bFormato=1 in the 'Hojas de Ruta'
        ' group. The report name serves as both the displayed text and the stored value.
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Hojas de Ruta'"
        DiseñoGrid.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(DiseñoGrid, slueViewFormatoFac, slueFormatos, sSql, "InformesNew", "Informes y Listados", 600, 300)
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"


        ' Preselects the first format. If the data source is not a DataTable, dr is Nothing and
        ' the exception is swallowed, so the editor stays empty.
        Try
            Dim dr As DataTable = TryCast(slueFormatos.Properties.DataSource, DataTable)
            'VALOR DEFECTO
            If dr.Rows.Count > 0 Then
                slueFormatos.EditValue = dr.Rows(0).Item(slueFormatos.Properties.ValueMember)

            End If

        Catch ex As Exception

        End Try

        ' Set only after CargarDatosEvento. Later calls to the loaders pass True to
        ' CrearColumnasGrid.
        bRejillaPrimeraVez = True

        'REINICIALIZAMOS HORAS DE HORARIOS
        deHoraIniHorario.EditValue = Nothing
        deHoraFinHorario.EditValue = Nothing


    End Sub


    ''' <summary>
    ''' Reloads every section of the control between opening and closing the wait form. All the
    ''' loaders read the current txtIdProyecto, so this must run after any project change.
    ''' </summary>
    Private Sub CargarDatosEvento()

        AbrirFrmEspere()

        InfoEvento()
        CargarOperariosEvento()
        ComprobarExistenHojasRuta()
        CargarPedidos()

        CargaContactosEventos()
        CargaHorariosEventos()
        CargaHospitalidadEventos()
        CargarTransporte()
        CargaAparcamientos()
        CargaAlojamientos()
        CargarEmpresasExternas()

        'CARGAMOS GRID DE MATERIAL DEL EVENTO.
        Material()
        CargarAdjuntos()

        CargarPdfEventoss()
        CerrarFrmEspere()


    End Sub


    ''' <summary>
    ''' Passes the project and the date range to the assignment control, then shows page 1 of the
    ''' main frame.
    ''' </summary>
    Private Sub cmdAsignar_Click(sender As Object, e As EventArgs) Handles cmdAsignar.Click
        AbrirFrmEspere()
        CtlAsignarOperarios1.nIdProyecto = txtIdProyecto.EditValue
        CtlAsignarOperarios1.FechaIni = dtFecha.EditValue
        CtlAsignarOperarios1.FechaFin = dtFechaFin.EditValue
        CtlAsignarOperarios1.Inicializar(True)
        NavigationFrameMain.SelectedPageIndex = 1
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' After assignment, the route-sheet check and the operator list are refreshed before returning
    ''' to page 0, so changes made there become visible.
    ''' </summary>
    Private Sub CtlAsignarOperarios1_ClickSalir() Handles CtlAsignarOperarios1.ClickSalir
        AbrirFrmEspere()
        ComprobarExistenHojasRuta()
        CargarOperariosEvento()
        NavigationFrameMain.SelectedPageIndex = 0
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' A String cell edit in the days grid always writes strInfoDia, uppercased with apostrophes
    ''' doubled, to the CRM_HojasRuta row matched by that row's strNumHojaRuta. Which string column
    ''' changed does not matter. The operators are then reloaded.
    ''' </summary>
    Private Sub grdDiasEventoView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDiasEventoView.CellValueChanged
        Dim sSql As String

        Select Case e.Column.ColumnType

            Case Type.GetType("System.String")

                sSql = "UPDATE CRM_HojasRuta SET strInfoDia='" & Replace(UCase(e.Value), "'", "''") & "' WHERE strNumHojaRuta='" & Replace(Convert.ToString(grdDiasEventoView.GetRowCellValue(e.RowHandle, "strNumHojaRuta")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
                CargarOperariosEvento()

        End Select
    End Sub

    ''' <summary>
    ''' Guardar runs before ClickSalir is raised, so the parent receives the event after saving.
    ''' </summary>
    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        Guardar()
        RaiseEvent ClickSalir()

    End Sub

    ''' <summary>
    ''' Shows page 1 of the camerinos frame and hides the button; nothing in this file shows it
    ''' again.
    ''' </summary>
    Private Sub btnCamerinos_Click(sender As Object, e As EventArgs) Handles btnCamerinos.Click

        NavigationCamerinos.SelectedPageIndex = 1
        lblInfoGeneral.Text = "CAMERINOS:"
        btnCamerinos.Visible = False

    End Sub


    ''' <summary>
    ''' Lists the projects of the current event. When any exist, the focused row becomes the current
    ''' project and sets txtIdProyecto. With none, txtIdProyecto keeps its previous value.
    ''' </summary>
    Private Sub CargarProyectos()
        'CARGAMOS GRID CUSTOM COLUMNS HOJAS DE RUTA
        '------------------------------------------
        Dim sSql As String
        Dim DiseñoGrid As New DiseñoGrid
        sSql = "SELECT sDescriProyecto, numID, numIdProyecto, numIdEvento, fProyecto FROM CRM_Eventos_Info " & "WHERE numIdEvento=" & nIdEvento

        DiseñoGrid.sDatosGridView = {{"ID", "numID", "40", "Entero"}, {"ID Proyecto", "numIdProyecto", "40", "Entero"}, {"ID Evento", "numIdEvento", "40", "Entero"}, {"Proyecto", "sDescriProyecto", "160", "Texto"}, {"Fecha", "fProyecto", "90", "Fecha"}}
        grdProyectos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdProyectos, grdProyectosView, "Proyectos", DiseñoGrid.sDatosGridView, "PROYECTOS", "CRM_Eventos_Info", sSql, False, bRejillaPrimeraVez, False, False, False, Nothing)
        grdProyectosView.OptionsView.ShowViewCaption = True

        grdProyectosView.OptionsBehavior.Editable = True
        grdProyectosView.Columns("sDescriProyecto").OptionsColumn.AllowEdit = True
        grdProyectosView.Columns("fProyecto").OptionsColumn.AllowEdit = True


        If grdProyectosView.RowCount > 0 Then
            txtIdProyecto.EditValue = grdProyectosView.GetFocusedRowCellValue("numIdProyecto")
            txtProyectoSeleccionado.Text = UCase(grdProyectosView.GetFocusedRowCellValue("sDescriProyecto"))
        End If

        grdProyectosView.Columns("numID").Visible = False


    End Sub

    ''' <summary>
    ''' Clicking a project row makes it current, reloads every section for it and then calls
    ''' Guardar.
    ''' </summary>
    Private Sub grdProyectosView_Click(sender As Object, e As EventArgs) Handles grdProyectosView.Click
        txtIdProyecto.EditValue = grdProyectosView.GetFocusedRowCellValue("numIdProyecto")
        txtProyectoSeleccionado.Text = UCase(grdProyectosView.GetFocusedRowCellValue("sDescriProyecto"))
        CargarDatosEvento()
        Guardar()

    End Sub

    ''' <summary>
    ''' Same switch as a grid click, but taken from the focused row of the lookup popup when it
    ''' closes.
    ''' </summary>
    Private Sub slueProyectos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueProyectos.Closed
        txtIdProyecto.EditValue = slueProyectosView.GetFocusedRowCellValue("numIdProyecto")
        txtProyectoSeleccionado.Text = UCase(slueProyectosView.GetFocusedRowCellValue("sDescriProyecto"))
        CargarDatosEvento()
        Guardar()

    End Sub

    ''' <summary>
    ''' Saves a project name or date edit. Dates go through FechaSql; text is uppercased with
    ''' apostrophes doubled. The lookup is then refilled, reselected on the current project, and its
    ''' text is copied to the caption.
    ''' </summary>
    Private Sub grdProyectosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdProyectosView.CellValueChanged
        Dim sSql As String

        Select Case e.Column.ColumnType

            Case Type.GetType("System.String"), Type.GetType("System.DateTime")

                If TypeOf e.Value Is Date Then
                    sSql = "UPDATE CRM_Eventos_Info SET " & e.Column.FieldName & "=" & FechaSql(e.Value) & " WHERE numID=" & grdProyectosView.GetRowCellValue(e.RowHandle, "numID")
                Else
                    sSql = "UPDATE CRM_Eventos_Info SET " & e.Column.FieldName & "='" & Replace(UCase(e.Value), "'", "''") & "' WHERE numID=" & grdProyectosView.GetRowCellValue(e.RowHandle, "numID")
                End If
                objFunciones.ExecuteSql(sSql)
                objSlueGrid.CargarProyectosEvento(slueProyectosView, slueProyectos, nIdEvento)
                slueProyectos.EditValue = txtIdProyecto.EditValue
                txtProyectoSeleccionado.Text = slueProyectos.Text

        End Select

    End Sub

    ''' <summary>
    ''' A change in a DateTime cell is committed at once with a simulated Enter.
    ''' </summary>
    Private Sub grdProyectosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdProyectosView.CellValueChanging
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime")
                SendKeys.Send("{ENTER}")


        End Select
    End Sub

    ''' <summary>
    ''' After confirmation, deletes every row of the focused event and project from ten tables,
    ''' including its CRM_Eventos_Info row, and then raises ClickSalir. Each DELETE runs as its own
    ''' statement through ExecuteSql.
    ''' </summary>
    Private Sub grdProyectosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdProyectosView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim msg As MsgBoxResult
            msg = objMsgBoxVoz.Show("¿Desea Eliminar el Proyecto?" & vbNewLine & "ATENCION" & vbNewLine & "Se Eliminarán Todos los Datos Vinculados al Proyecto", False, True, False, "", "")

            If msg = MsgBoxResult.Yes Then

                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Adjuntos WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Aparcamientos WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Contactos WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_EmpresasExt WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Horarios WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Hospitalidad WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Info WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Pedidos WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Vehiculos WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                objFunciones.ExecuteSql("DELETE FROM CRM_HojasRuta_Operarios WHERE numIdEvento=" & grdProyectosView.GetFocusedRowCellValue("numIdEvento") & " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"))
                RaiseEvent ClickSalir()
            End If

        End If
    End Sub


End Class
