' Manages the event-spaces list screen of the CRM form and the styling of its stage-grouped grid.
' CargarFicheroEspacios builds the query, describes the columns and hands both to
' objDesignerGridBand to fill the search control's grid. Events raised by CtlBusquedas1 switch
' editing on and off, reload the list, or open the focused space on navigation page 1. The grouped
' grid takes its group colours and its sort order from the stage data. Two small handlers keep the
' web and location buttons in step with their text boxes.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Export

Partial Public Class frmEspaciosCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Paints each group header with the colours stored for its stage: the group value is the stage
    ''' name, and nColor1 and nColorTexto are looked up against sNombreEtapa in CRM. Color.FromArgb
    ''' reads each integer as packed ARGB, so the top byte of the stored value sets the alpha.
    ''' </summary>
    Private Sub grdGruposView_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles grdGruposView.CustomDrawGroupRow
        Dim sValorSeleccionado As String
        Dim nColor As Integer
        Dim nColorLetras As Integer
        sValorSeleccionado = CType(grdGruposView.GetGroupRowValue(e.RowHandle), String)
        nColor = objFunciones.Vinculo("CRM", "nColor1", "sNombreEtapa", sValorSeleccionado, Funciones.NumTipoDato.Cadena, , "")
        nColorLetras = objFunciones.Vinculo("CRM", "nColorTexto", "sNombreEtapa", sValorSeleccionado, Funciones.NumTipoDato.Cadena, , "")

        e.Appearance.BackColor = Color.FromArgb(nColor)
        e.Appearance.ForeColor = Color.FromArgb(nColorLetras)
    End Sub

    ''' <summary>
    ''' Orders rows by the numeric IdEtapa of the two list-source rows, not by the sorted cell's own
    ''' value. For example, IdEtapa 2 against 4 gives -1, so stage 2 comes first. Setting e.Handled
    ''' is what makes the grid use e.Result instead of its default comparison.
    ''' </summary>
    Private Sub grdGruposView_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles grdGruposView.CustomColumnSort
        Dim intValueA As Integer = Convert.ToInt32(Me.grdGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex1, grdGruposView.Columns("IdEtapa")))
        Dim intValueB As Integer = Convert.ToInt32(Me.grdGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex2, grdGruposView.Columns("IdEtapa")))
        If intValueA < intValueB Then
            e.Result = -1
        Else
            If intValueA > intValueB Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' sFiltro is placed between FROM and ORDER BY, so it must be empty or a complete clause
    ''' starting with WHERE.
    ''' </summary>
    Private Sub CargarFicheroEspacios(Optional sFiltro As String = "")
        Dim sSQL As String
        Dim DisGrid As Funciones.DiseñoGrid
        DisGrid = New Funciones.DiseñoGrid

        CtlBusquedas1.sTabla = "CRM_Espacios"
        CtlBusquedas1.sCampoCodigo = "numIdEspacio" ' Campo clave de la tabla
        sSQL = "SELECT numIdEspacio, strEspacio, strDireccion, strPoblacion, strCodPos, strProvincia, strPais, strEmail, strContacto, strTelContacto, strTel, strMovil, memNotas, imgFoto FROM CRM_Espacios " & sFiltro & " ORDER BY strEspacio"

        ' Each row gives caption, field name, width and data type for one grid column.
        DisGrid.sDatosGridView = New String(,) {
                                                    {"ID", "numIdEspacio", "80", "Entero"},
                                                    {"Imagen", "imgFoto", "200", "Imagen"},
                                                    {"Nombre Espacio", "strEspacio", "300", "Texto"},
                                                    {"Domicilio", "strDireccion", "200", "Texto"},
                                                    {"C.P.", "strCodPos", "60", "Texto"},
                                                    {"Población", "strPoblacion", "175", "Texto"},
                                                    {"Provincia", "strProvincia", "120", "Texto"},
                                                    {"Teléfono", "strTel", "90", "Texto"},
                                                    {"Móvil", "strMovil", "90", "Texto"},
                                                    {"E-mail", "strEmail", "200", "Texto"},
                                                    {"Notas", "memNotas", "300", "Texto"}
                                                                         }

        ' bPrimera is passed before it is set below, so only the first load can pass a value other
        ' than True.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView,
                                                               "Espacios", DisGrid.sDatosGridView,
                                                               "Listado de Espacios C.R.M.", "CRM_Espacios", sSQL, False, bPrimera, False, False, False, Nothing)

        ' The ID column stays in the grid but hidden, because the double-click handler reads
        ' numIdEspacio from the focused row.
        CtlBusquedas1.grdBuscarView.Columns("numIdEspacio").Visible = False
        bPrimera = True
    End Sub

    ''' <summary>
    ''' Toggles the view's editability together with the text columns one by one; the image and ID
    ''' columns are left as they are.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEspacio").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDireccion").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strCodPos").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strPoblacion").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strProvincia").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTel").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMovil").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("memNotas").OptionsColumn.AllowEdit = bEditar
    End Sub


    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The mode is chosen from the exact caption text of the toggle button, so changing that
        ' caption changes which branch runs.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroEspacios("")
    End Sub


    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' A blank or zero ID means no real row is focused, so nothing is opened.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numIdEspacio")) = 0 Then Exit Sub

        CargarDocumento()

        ' Page 1 of NavigationMAIN shows the loaded space.
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' Unlike the double-click path, this one loads the document without checking the focused ID
    ''' first.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        nbweb.Visible = bMostrar
        ' The profitability button is hidden whatever bMostrar is.
        CtlBarraMto.aceRentabilidad.Visible = False
    End Sub

    ''' <summary>
    ''' Applies two cell rules. The client name turns green when strTienePedido is exactly "SI". The
    ''' end date turns red when the stage IdEtapa is 4 and that date is already past.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle
        ' TryCast gives Nothing for any sender other than a BandedGridView, and the code below
        ' uses view without checking it.
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        Dim _sPedido As String

        If e.Column.FieldName = "strNombreCliente" Then
            _sPedido = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strTienePedido"))
            If _sPedido = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "fFechaEventoFin" Then
            If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then
                ' CDate needs the cell text to parse as a date; Now() includes the time of day, so
                ' an end date earlier today also counts as past.
                If CDate(objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "fFechaEventoFin"))) < Now() Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If
    End Sub

    Private Sub nbweb_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbweb.ElementClick
        ' An empty web box opens nothing.
        If Not txtWeb.Text = "" Then
            objSuite.CargarWeb(txtWeb.Text)
        End If
    End Sub

    Private Sub txtWeb_EditValueChanged(sender As Object, e As EventArgs) Handles txtWeb.EditValueChanged
        ' The navigation button shows the current web address as its caption.
        nbweb.Caption = txtWeb.Text
    End Sub

    Private Sub cmdUbica_Click(sender As Object, e As EventArgs) Handles cmdUbica.Click
        objSuite.CargarWeb(memUbicacion.Text)
    End Sub

    ''' <summary>
    ''' The location button is only visible while there is location text for it to open.
    ''' </summary>
    Private Sub memUbicacion_TextChanged(sender As Object, e As EventArgs) Handles memUbicacion.TextChanged
        If memUbicacion.Text = "" Then
            cmdUbica.Visible = False
        Else
            cmdUbica.Visible = True
        End If
    End Sub
End Class
