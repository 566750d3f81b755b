' Part of the vehicle control form: it fills the search grid with every vehicle and sets which of
' its columns can be edited. On a double-click or key event from that grid it opens the detail
' page. The revisions region lists the change and repair records for the plate in txtMatriculaCV,
' adds new records from the entry fields, deletes a record on the Delete key, and writes in-cell
' edits straight back with UPDATE statements. After each insert or delete it writes an entry
' through objControlcambios and then calls NotificacionesBarra. The invoice link button attaches a
' pending supplier invoice to the current vehicle. Three navigation buttons act as a toggle group
' whose state is kept only in their background colour (LimeGreen means active), and that state
' chooses the page of NavigationUtilidades.
Imports Funciones
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos Búsqueda"
    ''' <summary>
    ''' Acts only when the bar is in CONSULTAS mode: it shows page 0, reloads the grid and runs
    ''' ControlModo("CANCELAR"). The caption is written last, so it reads CONSULTAS whatever that
    ''' call leaves behind.
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CargarVehiculos()
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the search grid from all ControlVehiculos rows, sorted by brand. sTabla and
    ''' sCampoCodigo are set on the search control first, so it knows the table and key column
    ''' before the grid is built.
    ''' </summary>
    Private Sub CargarVehiculos(Optional sFiltro As String = "")
        Dim lSql As String
        Dim sDatos As DiseñoGrid
#Disable Warning BC42109 ' Asignar un valor a 'sDatos' no tiene ningún efecto, ya que no se utiliza el valor en ningún otro punto. Considere usar el valor, o quite la asignación.
        sDatos = New DiseñoGrid
#Enable Warning BC42109 ' Asignar un valor a 'sDatos' no tiene ningún efecto, ya que no se utiliza el valor en ningún otro punto. Considere usar el valor, o quite la asignación.

        CtlBusquedas1.sTabla = "ControlVehiculos"
        CtlBusquedas1.sCampoCodigo = "numId"

        lSql = "SELECT * FROM ControlVehiculos ORDER BY strMarca "
        '#Dise;o_GRID_01. DEFINICION ARRAY (CAPTION, CAMPO, ANCHO, TIPO foramato celda)
        '	Tipo_de_Dato= Div,Lista,Logico,IdMaestro,Maestro,Entero,Decimal,Menu,Grafico, Fecha, FechaHora
        sDatos.sDatosGridView = {{"ID", "numId", "50", "Entero"}, {"Foto", "imgFoto", "250", "Imagen"}, {"Nombre", "strNombre", "150", "Texto"}, {"Matricula", "strMatricula", "100", "Texto"}, {"Marca", "strMarca", "120", "Texto"}, {"Modelo", "strModelo", "150", "Texto"}, {"Tipo", "strTipoCV", "100", "Texto"}, {"F. ITV", "fecFechaITV", "100", "Fecha"}, {"F. Ult.Rev.", "fecFechaUltRev", "100", "Fecha"}, {"F. Inicio Seguro", "fecFechaDesSeg", "100", "Fecha"}, {"F. Fin Seguro", "fecFechaHasSeg", "100", "Fecha"}, {"PMA", "strPMA", "150", "Texto"}, {"Encargado", "strEncargado", "150", "Texto"}, {"Bastidor", "strBastidor", "150", "Texto"}, {"Datos GPS", "strDatosGPS", "350", "Texto"}, {"Notas", "strNotas", "350", "Texto"}}
        ' Each row of the array gives caption, field, width and cell type in that order, for
        ' example {"F. ITV", "fecFechaITV", "100", "Fecha"}. The read-only argument is
        ' bGridSoloconsulta, and this method sets it to True just after, so every later load
        ' passes True.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "ControlVehiculos", sDatos.sDatosGridView, "Listado de Vehículos", "ControlVehiculos", lSql, False, bGridSoloconsulta, False, False, False, Nothing)
        ' numId stays as a hidden column because the double-click handler reads the focused row's
        ' id from it.
        CtlBusquedas1.grdBuscarView.Columns("numId").Visible = False
        bGridSoloconsulta = True
    End Sub

    ''' <summary>
    ''' Switches editing for the whole view and sets AllowEdit on the listed columns to the same
    ''' value. Columns not named here keep whatever setting they already have.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("imgFoto").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMarca").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strModelo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strBastidor").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strPMA").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEncargado").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDatosGPS").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strNotas").OptionsColumn.AllowEdit = bEditar
    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The choice depends on the exact caption text of the search control's button. Any other
        ' caption, including a reworded one, leads to the disable branch.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarVehiculos()
    End Sub

    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' QuitarNuloN turns the focused row's numId text into a number. A result of 0 exits here,
        ' so the detail page is not opened with no vehicle behind it.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numId")) = 0 Then Exit Sub
        NavigationMAIN.SelectedPageIndex = 1
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' Loads the document before switching to page 1, which is the reverse of the order used by the
    ''' double-click handler.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub
#End Region


    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        CtlBarraMto.aceRentabilidad.Visible = False
    End Sub

#Region "Revisiones"
    ''' <summary>
    ''' Loads the revisions for the plate currently in txtMatriculaCV, newest date first.
    ''' Apostrophes are doubled so a plate that contains ' stays inside the SQL literal.
    ''' </summary>
    Private Sub Revisiones()
        Dim lSql As String
        Dim sDatos As DiseñoGrid
#Disable Warning BC42109 ' Asignar un valor a 'sDatos' no tiene ningún efecto, ya que no se utiliza el valor en ningún otro punto. Considere usar el valor, o quite la asignación.
        sDatos = New DiseñoGrid
#Enable Warning BC42109 ' Asignar un valor a 'sDatos' no tiene ningún efecto, ya que no se utiliza el valor en ningún otro punto. Considere usar el valor, o quite la asignación.

        CtlBusquedas1.sTabla = "ControlVehiculos"
        CtlBusquedas1.sCampoCodigo = "numId"

        lSql = "SELECT * FROM ControlVehiculosRevisiones WHERE strMatricula='" & Replace(txtMatriculaCV.Text, "'", "''") & "'ORDER BY fecFecha DESC "
        sDatos.sDatosGridView = {{"ID", "numID", "50", "Entero"}, {"Fecha", "fecFecha", "100", "Fecha"}, {"Cambio / Reparación", "strCambio", "1400", "Texto"}, {"Kilómetros", "numKMS", "100", "Entero"}}
        ' The read-only flag is False here. After the build, the view is made editable, but only
        ' the date, change and km columns allow editing. The hidden numID is the key that the
        ' KeyDown and CellValueChanged handlers use to target the database row.
        grdRevisiones.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRevisiones, grdRevisionesView, "Cambios / Reparaciones", sDatos.sDatosGridView, "Listado de Cambios / Reparaciones", "ControlVehiculosRevisiones", lSql, False, False, False, False, False, Nothing)
        'Se definen las columnas que no van a salir en el grid
        grdRevisionesView.Columns("numID").Visible = False
        grdRevisionesView.OptionsBehavior.Editable = True
        grdRevisionesView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdRevisionesView.Columns("strCambio").OptionsColumn.AllowEdit = True
        grdRevisionesView.Columns("numKMS").OptionsColumn.AllowEdit = True
    End Sub

    ''' <summary>
    ''' Both checks run before anything is written. An empty change text or a km value of 0 shows a
    ''' message, puts focus on the faulty field and exits without inserting.
    ''' </summary>
    Private Sub cmdOKRevision_Click(sender As Object, e As EventArgs) Handles cmdOKRevision.Click
        If txtCambio.Text = "" Then
            objMsgBoxVoz.Show("Introduzca en nombre del Camio ó Reparación", False, False, False, "", "")
            txtCambio.Focus()
            Exit Sub
        End If
        If txtKMS.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca los Kilómetros", False, False, False, "", "")
            txtKMS.Focus()
            Exit Sub
        End If
        Dim lSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim iId As Long

        ' Contador supplies the new numID for ControlVehiculosRevisiones. It is taken before the
        ' statement is built because the id is part of the inserted values.
        iId = objFunciones.Contador("ControlVehiculosRevisiones", "A")
        sCampos = "numID" : sValores = iId
        ' The column list and the value list grow side by side, so any new field must be added to
        ' both in the same position. With id 15, text Aceite and 12000 km, the values read
        ' 15,'<date as dd/MM/yyyy>','Aceite','<plate>',12000. Only the number part depends on
        ' PuntosXComas.
        sCampos = sCampos & ",fecFecha" : sValores = sValores & ",'" & Format(dtpFecRevi.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strCambio" : sValores = sValores & ",'" & Replace(txtCambio.Text, "'", "''") & "'"
        sCampos = sCampos & ",strMatricula" : sValores = sValores & ",'" & Replace(txtMatriculaCV.Text, "'", "''") & "'"
        sCampos = sCampos & ",numKMS" : sValores = sValores & "," & objFunciones.PuntosXComas(txtKMS.EditValue, False)


        lSql = "INSERT INTO ControlVehiculosRevisiones (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(lSql)

        ' The log text is built from brand, model, plate and the entered change and km. It must
        ' run before the fields are cleared below, or it would record empty values.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text & " --- " & "Revisión Creada: " & txtCambio.Text & " a los " & txtKMS.EditValue & " Kms.")

        ' The grid is reloaded from the database so the new row appears in date order. The entry
        ' fields are then reset for the next record.
        Revisiones()
        NotificacionesBarra()

        txtCambio.Text = ""
        txtKMS.EditValue = 0
        txtCambio.Focus()

    End Sub

    ''' <summary>
    ''' Clears only the change text and km. The date picker keeps its value.
    ''' </summary>
    Private Sub cmdCancelRevi_Click(sender As Object, e As EventArgs) Handles cmdCancelRevi.Click
        txtCambio.Text = ""
        txtKMS.EditValue = 0

    End Sub

    Private Sub grdRevisionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdRevisionesView.KeyDown
        ' Obtenemos el control BandedGridview que desencadeno el evento
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim lId As Long
        Dim lSql As String
        Dim iRes As Integer
        ' The focused row's numID is read before the question is shown. Only a result equal to
        ' vbYes deletes the row.
        If e.KeyCode = Keys.Delete Then
            lId = view.GetFocusedRowCellValue("numID")
            iRes = objMsgBoxVoz.Show("¿Desea Eliminar la Revisión?", False, True, False, "", "")
            If iRes = vbYes Then
                lSql = "DELETE FROM ControlVehiculosRevisiones WHERE numID=" & lId
                objFunciones.ExecuteSql(lSql)
                ' The change text and km are read after the database delete but before
                ' DeleteSelectedRows. Once the row leaves the view, the focused row is a different
                ' one, and the log would describe the wrong record.
                Dim sCambioBorrado As Object = view.GetFocusedRowCellValue("strCambio")
                Dim sKmsBorrado As Object = view.GetFocusedRowCellValue("numKMS")
                view.DeleteSelectedRows()
                view.UpdateCurrentRow()

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text & " --- " & "Revisión Eliminada: " & sCambioBorrado & " a los " & sKmsBorrado & " Kms.")
                NotificacionesBarra()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each edited cell is saved immediately. String and DateTime columns are written as quoted
    ''' text through CaracterNoValido, while Single and Decimal columns are written unquoted through
    ''' PuntosXComas. e.Column.FieldName becomes the SQL column name, and the row is found by its
    ''' numID.
    ''' </summary>
    Private Sub grdRevisionesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRevisionesView.CellValueChanged
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim lSql As String
        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.String"), Type.GetType("System.DateTime")
                lSql = "UPDATE ControlVehiculosRevisiones SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            Case Is = Type.GetType("System.Single"), Type.GetType("System.Decimal")
                lSql = "UPDATE ControlVehiculosRevisiones SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(lSql)

    End Sub

    Private Sub grdRevisionesView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRevisionesView.CellValueChanging
        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.DateTime")
                ' For date columns, Enter is sent while the value is changing. This closes the
                ' date editor right after a pick, so the value is posted and CellValueChanged
                ' writes it without a further keystroke.
                SendKeys.Send("{ENTER}")
        End Select
    End Sub
#End Region

#Region "Documentación pdf"
    Private Sub cmdVincularFacCom_Click(sender As Object, e As EventArgs) Handles cmdVincularFacCom.Click
        ' A vehicle id of 0 means no vehicle is loaded. Nothing is linked in that case, and the
        ' same applies when no document is chosen.
        If txtIdCV.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Vehículo", False, False, False, "", "")
            Exit Sub
        End If

        If slueDocPendientes.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Documento", False, False, False, "", "")
            slueDocPendientes.ShowPopup()
            Exit Sub
        End If
        ' Every FacProveedores row with that invoice number gets the vehicle id. The pending list
        ' below keeps only rows still at numIdVehiculoVin=0, so the linked invoice drops out of
        ' it. The list uses DISTINCT because one invoice can span several rows.
        lSql = "UPDATE FacProveedores SET numIdVehiculoVin=" & txtIdCV.EditValue & " WHERE strNumFactura='" & Replace(slueDocPendientes.Text, "'", "''") & "'"
        Call objFunciones.ExecuteSql(lSql)

        lSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva FROM FacProveedores WHERE numIdVehiculoVin=0 ORDER BY strNumFactura DESC"
        objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, lSql, "strNumFactura", "Factura", "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

        ' Refreshes the linked invoices list so the newly attached invoice shows at once.
        CargarFacturasVinculadas()

    End Sub
#End Region

#Region "Eventos barra toolbar Multidocumento"
    Private Sub nbFacturasC_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacturasC.ElementClick
        ' Each button first resets the other two to the idle colours of the active palette:
        ' WhiteSmoke and black for Calmness, transparent and white for Sharpness. Under any other
        ' palette they keep their current colours.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbGoogleDrive.Appearance.BackColor = Color.WhiteSmoke
            nbGoogleDrive.Appearance.ForeColor = Color.Black
            nbRevisiones.Appearance.BackColor = Color.WhiteSmoke
            nbRevisiones.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbGoogleDrive.Appearance.BackColor = Color.Transparent
            nbGoogleDrive.Appearance.ForeColor = Color.White
            nbRevisiones.Appearance.BackColor = Color.Transparent
            nbRevisiones.Appearance.ForeColor = Color.White
        End If

        ' The button's own background is the toggle state. If it is not LimeGreen, the click
        ' activates the button; otherwise it deactivates it. Changing the highlight colour
        ' anywhere else would break this test.
        If nbFacturasC.Appearance.BackColor <> Color.LimeGreen Then
            ' Linked invoices and due dates are loaded before page 2 is shown, so the page opens
            ' with current data.
            CargarFacturasVinculadas()
            CargarVtosVinculadas()
            NavigationUtilidades.SelectedPageIndex = 2
            nbFacturasC.Appearance.BackColor = Color.LimeGreen
            nbFacturasC.Appearance.ForeColor = Color.White
        Else
            ' Deactivation goes back to page 0 and restores the palette idle colours. Under
            ' another palette the button stays LimeGreen, so every later click takes this branch
            ' again.
            NavigationUtilidades.SelectedPageIndex = 0
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbFacturasC.Appearance.BackColor = Color.WhiteSmoke
                nbFacturasC.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbFacturasC.Appearance.BackColor = Color.Transparent
                nbFacturasC.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

    Private Sub nbRevisiones_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRevisiones.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbGoogleDrive.Appearance.BackColor = Color.WhiteSmoke
            nbGoogleDrive.Appearance.ForeColor = Color.Black
            nbFacturasC.Appearance.BackColor = Color.WhiteSmoke
            nbFacturasC.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbGoogleDrive.Appearance.BackColor = Color.Transparent
            nbGoogleDrive.Appearance.ForeColor = Color.White
            nbFacturasC.Appearance.BackColor = Color.Transparent
            nbFacturasC.Appearance.ForeColor = Color.White
        End If
        ' Same toggle pattern as the invoices button, but both the active and the idle branch show
        ' page 0 of NavigationUtilidades. Only the highlight differs between them.
        If nbRevisiones.Appearance.BackColor <> Color.LimeGreen Then
            NavigationUtilidades.SelectedPageIndex = 0
            nbRevisiones.Appearance.BackColor = Color.LimeGreen
            nbRevisiones.Appearance.ForeColor = Color.White
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbRevisiones.Appearance.BackColor = Color.WhiteSmoke
                nbRevisiones.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbRevisiones.Appearance.BackColor = Color.Transparent
                nbRevisiones.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same reset of the other two buttons, followed by the same colour-based toggle between page 1
    ''' and page 0.
    ''' </summary>
    Private Sub nbGoogleDrive_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbGoogleDrive.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbRevisiones.Appearance.BackColor = Color.WhiteSmoke
            nbRevisiones.Appearance.ForeColor = Color.Black
            nbFacturasC.Appearance.BackColor = Color.WhiteSmoke
            nbFacturasC.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbRevisiones.Appearance.BackColor = Color.Transparent
            nbRevisiones.Appearance.ForeColor = Color.White
            nbFacturasC.Appearance.BackColor = Color.Transparent
            nbFacturasC.Appearance.ForeColor = Color.White
        End If

        ' Activation shows page 1, the Drive panel, and deactivation goes back to page 0.
        If nbGoogleDrive.Appearance.BackColor <> Color.LimeGreen Then
            NavigationUtilidades.SelectedPageIndex = 1
            nbGoogleDrive.Appearance.BackColor = Color.LimeGreen
            nbGoogleDrive.Appearance.ForeColor = Color.White
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbGoogleDrive.Appearance.BackColor = Color.WhiteSmoke
                nbGoogleDrive.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbGoogleDrive.Appearance.BackColor = Color.Transparent
                nbGoogleDrive.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub


#End Region

End Class
