' This form lets the user search articles and send them to the calling form held in frm. The user
' can pick one article by double-click or Enter, or tick several into a second grid, set quantity,
' group and subgroup for each, and add them all as lines. CargaReferencias builds the article
' query and rebuilds the main grid; the family and subfamily tiles, the "#" description search and
' the lot and buy/sell buttons each pass it an extra " AND …" filter. Ticking bolSelected copies a
' row into dtDataTableSeleccion. Edits in that grid are tracked in modifiedCells for painting, and
' when rental and availability control are on, CtlDisponibilidad1 rechecks the row. frm is called
' late-bound, so it must be assigned before the user ticks or picks a row.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmBusquedaArtiDocs

    ''' <summary>
    ''' Calling form, used late-bound. Handlers read chkAlquiler, dtInicio, dtFin, txtReferencia,
    ''' txtCantidad, txtGrupoRef and txtSubGrupoRef from it and call InformacionRef and
    ''' AceptarLinea, so it must expose all of them.
    ''' </summary>
    Public frm As New Object
    ''' <summary>
    ''' Edited selection-grid cells, each stored as a data-source row index plus a column. The index
    ''' does not change when the view is sorted, so the green marking set in
    ''' gridBuscarSeleccionView_RowCellStyle stays on the right row. The list is emptied only by
    ''' cmdCancelarSeleccion_Click.
    ''' </summary>
    Dim modifiedCells As New List(Of GridCell)
    ''' <summary>
    ''' Check-mark selection helper on the main grid. CargaReferencias creates it only on the first
    ''' load, and cmdCancelarSeleccion_Click clears it.
    ''' </summary>
    Dim GridCheckGroup As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Holds the search-box text during Load so it can be put back after the grid is initialised
    ''' and loaded.
    ''' </summary>
    Public sBuscar As String
    ''' <summary>
    ''' Backing table of the selection grid. CrearColumnasSeleccion creates it, and each ticked
    ''' article adds one row.
    ''' </summary>
    Dim dtDataTableSeleccion As New DataTable()
    ''' <summary>
    ''' Handle of the last selection row whose quantity changed.
    ''' gridBuscarSeleccionView_FocusedColumnChanged rechecks availability for it. It is 0, the
    ''' first row, until a quantity is edited.
    ''' </summary>
    Dim eRowH As Integer
    ''' <summary>
    ''' Family code of the last clicked family tile. The subfamily filter combines it with the
    ''' subfamily code. Every place that clears it also clears the subfamily tiles.
    ''' </summary>
    Dim slueFamilias As String
    Dim slueSubFamilias As String

    ''' <summary>
    ''' Reused for each tile that is created, so after a load it refers only to the last tile added.
    ''' </summary>
    Friend WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem
    ''' <summary>
    ''' False until the first CargaReferencias run finishes. Until then it allows the one-time
    ''' reading of the price captions and the creation of GridCheckGroup, and it is also passed to
    ''' CrearColumnasGrid.
    ''' </summary>
    Dim bCargarRef As Boolean
    ''' <summary>
    ''' T0 to T4 are the captions of the price columns numPVP and numTarifa1 to numTarifa4. They are
    ''' read from ConfiguracionGeneral row Id 1 and get default text when blank.
    ''' </summary>
    Dim T0 As String
    Dim T1 As String
    Dim T2 As String
    Dim T3 As String
    Dim T4 As String
    Dim bBuscarMultiItem As Boolean
    ''' <summary>
    ''' Set to True only after the bulk add. It is public so the caller can read it once this form
    ''' closes.
    ''' </summary>
    Public bRefrescarDoc As Boolean
    ''' <summary>
    ''' Sets up the form in order: search control, article grid, family tiles, selection-grid
    ''' columns, optional availability columns, then grid colouring. The main grid is shown only
    ''' after DoEvents has processed pending messages.
    ''' </summary>
    Private Sub frmBusquedaArtiDocs_Load(sender As Object, e As EventArgs) Handles Me.Load

        modInicio.objFunciones.InicializaForm(Me, "")
        ' InicializaControlBuscar2 and CargaReferencias both work with scBuscarAltas, so its text
        ' is saved here and restored once they finish.
        sBuscar = scBuscarAltas.Text
        modInicio.objBuscarGrid.InicializaControlBuscar2(GridBuscar, GridBuscarView, Me.Name, scBuscarAltas, True)
        CargaReferencias()
        scBuscarAltas.Text = sBuscar
        CargarTileFamilias()
        CrearColumnasSeleccion()

        If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()
        End If
        ' Both colouring handlers are assigned to the same module field. After Load it refers to
        ' the selection-grid handler.
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(GridBuscarView, False)
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(gridBuscarSeleccionView, False)
        Application.DoEvents()
        GridBuscar.Visible = True
    End Sub

    ''' <summary>
    ''' Returns the cursor to the quick-search box each time the form is activated.
    ''' </summary>
    Private Sub frmBusquedaArtiDocs_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        scBuscarAltas.Focus()
    End Sub

    ''' <summary>
    ''' Resets the family and subfamily state, rebuilds the family tiles and reloads every article
    ''' with no filter.
    ''' </summary>
    Private Sub cmdRecargarRef_Click(sender As Object, e As EventArgs) Handles cmdRecargarRef.Click
        slueFamilias = ""
        slueSubFamilias = ""
        TileBarGroupSubFamilia.Items.Clear()
        CargarTileFamilias()
        CargaReferencias()
    End Sub

    ''' <summary>
    ''' Builds the selection grid's columns and its backing table. Only quantity and the group and
    ''' subgroup columns are editable. strReferencia is hidden but kept, because the availability
    ''' checks and the bulk add read it.
    ''' </summary>
    Private Sub CrearColumnasSeleccion()

        Dim dsDataSet As New DataSet()
        ' Each row gives caption, field name, width and editor type. The narrow "ↆ" columns
        ' GrupoRef and SubGrupoRef get lookup editors later, in GridBuscarView_RowCellClick.
        Dim sDatosGridView(,) As String = {{" ", "imgNoDisponibles", "25", "Object"},
                                               {"Descripcion", "strDescripcion", "250", "Memo"},
                                               {"Cantidad", "nCantiTemp", "90", "Entero"},
                                               {"ↆ", "GrupoRef", "18", "Texto"},
                                               {"Grupo", "strCdGrupoRef", "190", "Texto"},
                                               {"ↆ", "SubGrupoRef", "18", "Texto"},
                                               {"SubGrupo", "strCdSubGrupoRef", "190", "Texto"},
                                               {"Referencia", "strReferencia", "70", "Texto"}}
        dtDataTableSeleccion = modInicio.objDesignerGridBand.CrearColumnasGridView(gridBuscarSeleccion, gridBuscarSeleccionView, sDatosGridView, "Arti", "Arti", False, True, False)

        dsDataSet.Tables.Add(dtDataTableSeleccion)
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceHeader.Options.UseTextOptions = True
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceCell.Options.UseTextOptions = True

        gridBuscarSeleccionView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("strCdGrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("nCantiTemp").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("strCdSubGrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("strReferencia").Visible = False
        gridBuscarSeleccionView.OptionsView.ShowViewCaption = False
        gridBuscarSeleccionView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never


    End Sub

    ''' <summary>
    ''' Handles only clicks on the bolSelected check column. A checked row is copied into the
    ''' selection table and then unchecked, so each click adds a new row and the same article can
    ''' appear more than once.
    ''' </summary>
    Private Sub GridBuscarView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridBuscarView.RowCellClick
        Dim dr As DataRow
        Dim mView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim bDispo As Boolean


        If e.Column.FieldName = "bolSelected" Then
            ' Collapses the selection panel first. It is reopened at the end only if the selection
            ' grid has rows.
            SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            dr = dtDataTableSeleccion.NewRow()
            If mView.GetRowCellValue(e.RowHandle, "bolSelected") = True Then
                dr("strReferencia") = mView.GetRowCellValue(e.RowHandle, "strReferencia")
                ' The default quantity is the article's numMinimoVenta, and 0 becomes 1. For
                ' example, a minimum of 6 gives 6; a minimum of 0 or an empty value gives 1.
                Dim nCantiTemp As Integer = objFunciones.Vinculo("Articulos", "numMinimoVenta", "strReferencia", GridBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Number, "")

                If nCantiTemp = 0 Then
                    nCantiTemp = 1
                End If

                dr("nCantiTemp") = nCantiTemp
                dr("strDescripcion") = mView.GetRowCellValue(e.RowHandle, "strDescripcion")
                ' The group and subgroup columns store what Vinculo returns for the row's code,
                ' using the GrupoRef or SubGrupoRef table with strDescripcion as the returned
                ' field. QuitarNulo is applied to the code first.
                dr("strCdGrupoRef") = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", objFunciones.QuitarNulo(mView.GetRowCellValue(e.RowHandle, "strCdGrupoRef")), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
                dr("strCdSubGrupoRef") = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", objFunciones.QuitarNulo(mView.GetRowCellValue(e.RowHandle, "strCdSubGrupoRef")), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
                dtDataTableSeleccion.Rows.Add(dr)
                ' Unticks the source row so the same article can be ticked again.
                mView.SetRowCellValue(e.RowHandle, "bolSelected", False)

            End If
            ' Rebinds the selection grid on every tick so the new row appears.
            gridBuscarSeleccion.DataSource = dtDataTableSeleccion
            ' VB's And evaluates both operands, so frm.chkAlquiler is read even when availability
            ' control is off.
            If (frm.chkAlquiler.Checked = True) And modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad Then

                ' The row just appended is the last one in the data table. Its handle is taken from
                ' its data-source index, and that row is focused.
                Dim RowH As Integer = gridBuscarSeleccionView.GetRowHandle(dtDataTableSeleccion.Rows.Count - 1)
                gridBuscarSeleccionView.FocusedRowHandle = RowH
                ' Checks the new row's reference against frm's start and end dates for its
                ' quantity. True shows the NoDisponibles icon; False shows Completado.
                bDispo = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(
                    gridBuscarSeleccionView.GetRowCellValue(RowH, "strReferencia"),
                    frm.dtInicio.EditValue, frm.dtFin.EditValue,
                    CSng(gridBuscarSeleccionView.GetRowCellValue(RowH, "nCantiTemp")))

                If bDispo Then
                    gridBuscarSeleccionView.SetRowCellValue(RowH, "imgNoDisponibles", My.Resources.NoDisponibles)
                Else
                    gridBuscarSeleccionView.SetRowCellValue(RowH, "imgNoDisponibles", My.Resources.Completado)
                End If
            Else
                ' Without the availability check, the other split container shows only its first
                ' panel.
                SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            End If
            ' Lookup editors for the GrupoRef and SubGrupoRef columns are reloaded from the
            ' database on every tick.
            objDesignerGridBand.LlenarSlueEnGridView("SELECT strCdGrupoRef, strDescripcion FROM GrupoRef", gridBuscarSeleccionView, "strDescripcion", "Descripción", 60, "strCdGrupoRef", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, 0, 0)
            objDesignerGridBand.LlenarSlueEnGridView("SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef", gridBuscarSeleccionView, "strDescripcion", "Descripción", 60, "strCdSubGrupoRef", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, 0, 0)
            If gridBuscarSeleccionView.RowCount > 0 Then
                SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
                gridBuscarSeleccion.Visible = True
                gridBuscarSeleccionView.OptionsBehavior.Editable = True
            End If

        End If


    End Sub

    ''' <summary>
    ''' Clicking a selection row rechecks its availability with its current quantity, using the same
    ''' rule as a newly added row.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_RowClick(sender As Object, e As RowClickEventArgs) Handles gridBuscarSeleccionView.RowClick
        Dim bDispo As Boolean
        If (frm.chkAlquiler.Checked = True) And modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad Then

            bDispo = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(
                gridBuscarSeleccionView.GetRowCellValue(e.RowHandle, "strReferencia"),
                frm.dtInicio.EditValue, frm.dtFin.EditValue,
                CSng(gridBuscarSeleccionView.GetRowCellValue(e.RowHandle, "nCantiTemp")))

            If bDispo Then
                gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "imgNoDisponibles", My.Resources.NoDisponibles)
            Else
                gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "imgNoDisponibles", My.Resources.Completado)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A value picked in one of the two lookup columns is converted through Vinculo and written
    ''' into the matching strCd column. Those columns then exit without tracking. A quantity change
    ''' records its row, and every other column except sDispo is added once to modifiedCells.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gridBuscarSeleccionView.CellValueChanged
        Dim sGrupoRefNombre As String

        Select Case e.Column.FieldName

            Case "GrupoRef"
                ' Reads the focused cell's display text rather than e.Value, so this relies on the
                ' changed cell being the focused one.
                If gridBuscarSeleccionView.GetFocusedDisplayText <> "" Then
                    sGrupoRefNombre = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", objFunciones.QuitarNulo(gridBuscarSeleccionView.GetFocusedDisplayText), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
                    gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "strCdGrupoRef", sGrupoRefNombre)

                End If
                Exit Sub

            Case "SubGrupoRef"

                If gridBuscarSeleccionView.GetFocusedDisplayText <> "" Then
                    sGrupoRefNombre = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", objFunciones.QuitarNulo(gridBuscarSeleccionView.GetFocusedDisplayText), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
                    gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "strCdSubGrupoRef", sGrupoRefNombre)

                End If
                Exit Sub

            Case "nCantiTemp"
                ' The availability recheck for the new quantity runs when focus moves to another
                ' column, in gridBuscarSeleccionView_FocusedColumnChanged.
                eRowH = e.RowHandle
            Case Else

        End Select

        If e.Column.FieldName <> "sDispo" Then
            ' Checks for an existing entry first, so each cell is stored only once however often
            ' it is edited.
            If Not CellExists(gridBuscarSeleccionView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
                modifiedCells.Add(New GridCell(gridBuscarSeleccionView.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Searches modifiedCells one by one, matching the column by reference and the stored index
    ''' against sourceRowIndex.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim res As GridCell = modifiedCells.Where(Function(c) c.Column Is col AndAlso c.RowHandle = sourceRowIndex).FirstOrDefault()
        Return Not (res Is Nothing)
    End Function

    ''' <summary>
    ''' Runs on any column change but always rechecks the row held in eRowH. For example, typing 3
    ''' in row 2's quantity sets eRowH to 2; moving on then checks row 2 with a quantity of 3.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles gridBuscarSeleccionView.FocusedColumnChanged
        Dim bDispo As Boolean

        ' An empty reference at that handle ends the check here.
        If gridBuscarSeleccionView.GetRowCellValue(eRowH, "strReferencia") = "" Then
            Exit Sub
        End If
        If (frm.chkAlquiler.Checked = True) And modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            bDispo = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(
                gridBuscarSeleccionView.GetRowCellValue(eRowH, "strReferencia"),
                frm.dtInicio.EditValue, frm.dtFin.EditValue,
                CSng(gridBuscarSeleccionView.GetRowCellValue(eRowH, "nCantiTemp")))

            If bDispo Then
                gridBuscarSeleccionView.SetRowCellValue(eRowH, "imgNoDisponibles", My.Resources.NoDisponibles)
            Else
                gridBuscarSeleccionView.SetRowCellValue(eRowH, "imgNoDisponibles", My.Resources.Completado)
            End If

        End If

    End Sub

    ''' <summary>
    ''' While the auto-filter row is hidden, a change in a LookUpEdit column sends an Enter
    ''' keystroke. This makes the editor accept the choice at once. Columns without ColumnEdit raise
    ''' an exception when EditorTypeName is read; the empty Catch ignores it.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles gridBuscarSeleccionView.CellValueChanging

        If Not gridBuscarSeleccionView.OptionsView.ShowAutoFilterRow Then
            Try
                If gridBuscarSeleccionView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Cells in modifiedCells are painted green with white text, except the image column. The
    ''' GrupoRef and SubGrupoRef cells always get white text.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridBuscarSeleccionView.RowCellStyle
        If CellExists(gridBuscarSeleccionView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If e.Column.FieldName <> "imgNoDisponibles" Then
                e.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
                e.Appearance.BackColor2 = System.Drawing.Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "GrupoRef" Then
            e.Appearance.ForeColor = Color.White
        End If
        If e.Column.FieldName = "SubGrupoRef" Then
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Empties the whole selection: check marks cleared, every selection row deleted, tracking list
    ''' emptied.
    ''' </summary>
    Private Sub cmdCancelarSeleccion_Click(sender As Object, e As EventArgs) Handles cmdCancelarSeleccion.Click
        SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.GridCheckGroup.ClearSelection()
        gridBuscarSeleccionView.SelectAll()
        gridBuscarSeleccionView.DeleteSelectedRows()
        gridBuscarSeleccionView.UpdateCurrentRow()
        ' Deleted rows free their data-source indexes for reuse. Without clearing, new rows at
        ' those indexes would be painted as edited.
        modifiedCells.Clear()
    End Sub

    ''' <summary>
    ''' Delete removes the selected selection rows. Enter is turned into Tab so it moves to the next
    ''' cell.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_KeyDown(sender As Object, e As KeyEventArgs) Handles gridBuscarSeleccionView.KeyDown
        If e.KeyCode = Keys.Delete Then
            gridBuscarSeleccionView.DeleteSelectedRows()
            gridBuscarSeleccionView.UpdateCurrentRow()
        End If
        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the multi-term description search only when the text starts with "#". The
    ''' quick-find box and the grid's find filter are cleared first, so only the SQL filter applies.
    ''' </summary>
    Private Sub txtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Strings.Left(txtBuscar.Text, 1) = "#" Then
                scBuscarAltas.Text = ""
                GridBuscarView.ClearFindFilter()
                Dim sFiltro = BuscarPorDescri(txtBuscar.Text)
                CargaReferencias(sFiltro)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Emptying the "#" box returns to the normal quick search. It resets the family state, swaps
    ''' the two boxes back and reloads all articles.
    ''' </summary>
    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        If txtBuscar.Text = "" Then
            slueFamilias = ""
            slueSubFamilias = ""
            TileBarGroupSubFamilia.Items.Clear()
            txtBuscar.Visible = False
            scBuscarAltas.Visible = True
            scBuscarAltas.Focus()
            Application.DoEvents()
            CargaReferencias()
            Exit Sub
        End If


    End Sub

    Private Sub scBuscarAltas_EventoTextChanged() Handles scBuscarAltas.TextChanged
        ' Typing "#" as the first character switches to txtBuscar, which is pre-filled with "#"
        ' and has the caret at the end. Clearing scBuscarAltas runs this handler again with empty
        ' text, which does nothing.
        If Strings.Left(scBuscarAltas.Text, 1) = "#" Then
            txtBuscar.Visible = True
            scBuscarAltas.Visible = False
            scBuscarAltas.Text = ""
            GridBuscarView.ClearFindFilter()
            txtBuscar.Text = "#"
            txtBuscar.Focus()
            txtBuscar.SelectionStart = txtBuscar.Text.Length
        End If
    End Sub

    ''' <summary>
    ''' Highlights the first case-insensitive match of one term. It fills the cell background, then
    ''' draws the whole text with the match in black on yellow. It returns True only when it drew
    ''' something.
    ''' </summary>
    Private Function HiglightSubString(ByVal e As RowCellCustomDrawEventArgs, ByVal findText As String) As Boolean
        Dim indexOf As Integer = FindSubStringStartPosition(e.DisplayText, findText)
        If indexOf = -1 Then Return False

        'highlight logics goes here
        e.Appearance.FillRectangle(e.Cache, e.Bounds)
        e.Cache.Paint.DrawMultiColorString(e.Cache, e.Bounds, e.DisplayText, GetStringWithoutQuotes(findText), e.Appearance, Color.Black, Color.Yellow, True, indexOf)

        Return True
    End Function
    ''' <summary>
    ''' Both sides are lowercased before IndexOf. For example, display text "Mesa Redonda" with term
    ''' "RED" returns 5.
    ''' </summary>
    Private Function FindSubStringStartPosition(ByVal dispalyText As String, ByVal findText As String) As Integer
        Dim matchString As String = GetStringWithoutQuotes(findText)
        Dim indexOf As Integer = dispalyText.ToLower().IndexOf(matchString)
        Return indexOf
    End Function

    ''' <summary>
    ''' Lowercases and removes double quotes. For example, "Silla" inside quotes becomes silla.
    ''' </summary>
    Private Function GetStringWithoutQuotes(ByVal findText As String) As String
        Dim result As String = findText.ToLower().Replace("""", String.Empty)
        Return result
    End Function

    ''' <summary>
    ''' Splits the "#" text and skips element 0, which is the text before the first "#". For
    ''' example, "#mesa#roble" gives the terms mesa and roble. Each matching term repaints the whole
    ''' cell, so with several matches only the last one's highlight remains.
    ''' </summary>
    Private Sub GridBuscarView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridBuscarView.CustomDrawCell
        Dim atxt() As String
        Dim i As Integer
        atxt = Split(txtBuscar.Text, "#")
        For i = LBound(atxt) + 1 To UBound(atxt)
            If HiglightSubString(e, atxt(i)) Then e.Handled = True
        Next

    End Sub

    ''' <summary>
    ''' Shows or hides the thumbnail column and sets the button caption to describe the next click.
    ''' </summary>
    Private Sub cmdOcultarImagen_Click(sender As Object, e As EventArgs) Handles cmdOcultarImagen.Click

        If Not GridBuscarView.Columns("imgFotoMini").Visible Then
            GridBuscarView.Columns("imgFotoMini").Visible = True
            cmdOcultarImagen.Text = "Ocultar Imagenes Rejilla"

        Else
            GridBuscarView.Columns("imgFotoMini").Visible = False
            cmdOcultarImagen.Text = "Mostrar Imagenes Rejilla"
        End If

    End Sub

    ''' <summary>
    ''' Creates a wide tan tile that shows only the family description. TileBarFamilias_ItemClick
    ''' maps the clicked text back to a code, so family descriptions need to be unique.
    ''' </summary>
    Private Sub CrearFamilias(nIndex As String, sNombreEtapa As String, nColor1 As System.Drawing.Color, nColor2 As System.Drawing.Color, nColorTexto As System.Drawing.Color, sTamaño As String, img As Image)
        ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem()
        Dim tItem As New DevExpress.XtraEditors.TileItemElement
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        tItem.Text = sNombreEtapa
        ItemGrupo.Elements.Add(tItem)

        ItemGrupo.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide
        tItem.Text = sNombreEtapa
        ItemGrupo.AppearanceItem.Normal.BackColor = Color.Tan
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black

        TileBarGroupFamilia.Items.Add(ItemGrupo)
    End Sub

    ''' <summary>
    ''' Rebuilds the family tiles from Familias, sorted by code. nColor1, nColor2 and nColorTexto go
    ''' straight into Color.FromArgb, so each row needs integer values there.
    ''' </summary>
    Private Sub CargarTileFamilias()
        Dim sConsultaAnalisis As String
        Dim rowAnalisis As DataRow
        Dim dtAnalisis As DataTable
        Dim bChecked As Boolean
        Dim i As Integer
        Dim imagen As System.Drawing.Image

        For i = 0 To TileBarGroupFamilia.Items.Count - 1 Step 1
            If TileBarGroupFamilia.Items(i).Checked = True Then
                bChecked = True
                Exit For
            End If
        Next
        TileBarGroupFamilia.Items.Clear()

        ' Vinculo is called once per family row to read its thumbnail image.
        sConsultaAnalisis = "SELECT strCdFamilia, strDescripcion, nColor1, nColor2, nColorTexto, sTamaño FROM  Familias ORDER BY strCdFamilia"
        dtAnalisis = objFunciones.LlenarDataTable(sConsultaAnalisis)

        If dtAnalisis.Rows.Count > 0 Then

            For Each rowAnalisis In dtAnalisis.Rows

                imagen = CType(objFunciones.Vinculo("Familias", "imgFotoMini", "strCdFamilia", rowAnalisis("strCdFamilia"), Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Image, ""), System.Drawing.Image)
                CrearFamilias(rowAnalisis("strCdFamilia"), rowAnalisis("strDescripcion"), System.Drawing.Color.FromArgb(rowAnalisis("nColor1")), System.Drawing.Color.FromArgb(rowAnalisis("nColor2")), System.Drawing.Color.FromArgb(rowAnalisis("nColorTexto")), objFunciones.QuitarNulo(rowAnalisis("sTamaño")), imagen)
            Next
        End If
        TileBarFamilias.AllowDrag = True
    End Sub

    ''' <summary>
    ''' Looks up the family code from the tile text, then loads that family's subfamily tiles. It
    ''' filters the articles by the code and keeps the code in slueFamilias. For example, code SIL
    ''' gives " AND Articulos.strCodFamilia='SIL'"; a quote in the code is doubled, so D'O becomes
    ''' 'D''O'.
    ''' </summary>
    Private Sub TileBarFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarFamilias.ItemClick
        Dim sIdCodFamilia As String
        Dim sFiltro As String

        sIdCodFamilia = objFunciones.Vinculo("Familias", "strCdFamilia", "strDescripcion", e.Item.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
        CargarTileSubFamilias(sIdCodFamilia)

        sFiltro = " AND Articulos.strCodFamilia='" & Replace(sIdCodFamilia, "'", "''") & "'"
        slueFamilias = sIdCodFamilia
        CargaReferencias(sFiltro)

    End Sub

    ''' <summary>
    ''' Lists only subfamilies that have at least one article in the family: the inner join drops
    ''' the rest and DISTINCT removes repeats.
    ''' </summary>
    Private Sub CargarTileSubFamilias(sIdCodFamilia As String)
        Dim sConsultaAnalisis As String
        Dim rowAnalisis As DataRow
        Dim dtAnalisis As DataTable
        Dim bChecked As Boolean
        Dim i As Integer
        Dim imagen As System.Drawing.Image

        For i = 0 To TileBarGroupSubFamilia.Items.Count - 1 Step 1
            If TileBarGroupSubFamilia.Items(i).Checked = True Then
                bChecked = True
                Exit For
            End If
        Next
        TileBarGroupSubFamilia.Items.Clear()

        sConsultaAnalisis = "SELECT DISTINCT Articulos.strCodSubFamilia, SubFamilias.strDescripcion, SubFamilias.nColor1, SubFamilias.nColor2, SubFamilias.nColorTexto, SubFamilias.sTamaño FROM Articulos INNER JOIN SubFamilias ON Articulos.strCodSubFamilia = SubFamilias.strCdSubFamilia WHERE Articulos.strCodFamilia = '" & Replace(sIdCodFamilia, "'", "''") & "' ORDER BY Articulos.strCodSubFamilia"
        dtAnalisis = objFunciones.LlenarDataTable(sConsultaAnalisis)

        If dtAnalisis.Rows.Count > 0 Then

            For Each rowAnalisis In dtAnalisis.Rows
                imagen = CType(objFunciones.Vinculo("SubFamilias", "imgFotoMini", "strCdSubFamilia", rowAnalisis("strCodSubFamilia"), Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Image, ""), System.Drawing.Image)
                ' The subfamily code goes through QuitarNuloN into CrearSubFamilias' Integer
                ' parameter, which becomes the tile's Id.
                CrearSubFamilias(objFunciones.QuitarNuloN(rowAnalisis("strCodSubFamilia")), rowAnalisis("strDescripcion"), System.Drawing.Color.FromArgb(rowAnalisis("nColor1")), System.Drawing.Color.FromArgb(rowAnalisis("nColor2")), System.Drawing.Color.FromArgb(rowAnalisis("nColorTexto")), objFunciones.QuitarNulo(rowAnalisis("sTamaño")), imagen)
            Next
        End If
        TileBarFamilias.AllowDrag = True
    End Sub

    ''' <summary>
    ''' Subfamily tiles exist only after a family click has set slueFamilias. The filter keeps that
    ''' family and adds the subfamily code looked up from the tile text.
    ''' </summary>
    Private Sub TileBarSubFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarSubFamilias.ItemClick
        Dim sIdCodSubFamilia As String
        Dim sFiltro As String

        sIdCodSubFamilia = objFunciones.Vinculo("SubFamilias", "strCdSubFamilia", "strDescripcion", e.Item.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
        sFiltro = " AND Articulos.strCodFamilia='" & Replace(slueFamilias, "'", "''") & "'" & " AND Articulos.strCodSubFamilia='" & Replace(sIdCodSubFamilia, "'", "''") & "'"
        CargaReferencias(sFiltro)
    End Sub

    ''' <summary>
    ''' Creates a wide wheat tile. Its Id is the subfamily code and its Name and text are the
    ''' description.
    ''' </summary>
    Private Sub CrearSubFamilias(nIndex As Integer, sNombreEtapa As String, nColor1 As System.Drawing.Color, nColor2 As System.Drawing.Color, nColorTexto As System.Drawing.Color, sTamaño As String, img As Image)
        ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem()
        Dim tItem As New DevExpress.XtraEditors.TileItemElement
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        tItem.Text = sNombreEtapa
        ItemGrupo.AppearanceItem.Normal.BackColor = Color.Wheat
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black
        ItemGrupo.Elements.Add(tItem)
        ItemGrupo.Id = nIndex
        ItemGrupo.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide
        ItemGrupo.Name = sNombreEtapa

        TileBarGroupSubFamilia.Items.Add(ItemGrupo)
    End Sub


    ''' <summary>
    ''' Builds and runs the article query and rebuilds the main grid's columns, visibility, lookups
    ''' and saved layout. sFiltro is added after the WHERE conditions, so it must be empty or start
    ''' with " AND".
    ''' </summary>
    Public Sub CargaReferencias(Optional sFiltro As String = "")

        Dim sBusqueda As String
        Dim sConsulta As String
        Dim nAlmaAbuscar As Integer
        Dim sDatosGridView(,) As String
        sBusqueda = scBuscarAltas.Text

        ' The warehouse comes from the user's AlmaPredetV, and 0 falls back to 1. It is added to
        ' the table name, so a value of 3 joins Almacen3.
        If CInt(objConfiguracion.struConfiUsuarios.AlmaPredetV) = 0 Then
            nAlmaAbuscar = 1
        Else
            nAlmaAbuscar = CInt(objConfiguracion.struConfiUsuarios.AlmaPredetV)
        End If

        If bCargarRef = False Then ' para solo cargar la descri de T1...T5 una vez
            T0 = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Cadena, "")
            T1 = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Cadena, "")
            T2 = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Cadena, "")
            T3 = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Cadena, "")
            T4 = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, Funciones.NumTipoDato.Number, Funciones.NumTipoDato.Cadena, "")
        End If

        ' Any caption still blank after loading gets a default.
        If T0 = "" Then
            T0 = "P.V.P."
        End If
        If T1 = "" Then
            T1 = "Tarifa 1"
        End If
        If T2 = "" Then
            T2 = "Tarifa 2"
        End If

        If T3 = "" Then
            T3 = "Tarifa 3"
        End If
        If T4 = "" Then
            T4 = "Tarifa 4"
        End If

        ' The inner join keeps only articles with a row in the chosen warehouse table; the left
        ' join keeps articles that have no image. Inactive and bolSubAlquiler articles are
        ' excluded.
        sConsulta = "SELECT Articulos.strMarca, Articulos.strModelo, Articulos.strUbicacion, Articulos.strReferencia, Articulos.strDescripcion, Articulos.strUdesMedida, Articulos.strRefProve, Almacen" & nAlmaAbuscar & ".numIdAlmacen, Articulos.bolLote, " _
                    & "Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.numCdProveedor, Articulos.numPVP, Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4, Articulos.numCoste, Articulos.strCdGrupoRef, Articulos.strCdSubGrupoRef, ArticulosI" &
                    "magen.imgFotoMini, Almacen" & nAlmaAbuscar & ".numStock, Almacen" & nAlmaAbuscar & ".nDisponibleEans FROM Articulos INNER JOIN Almacen" & nAlmaAbuscar & " On Articulos.strReferencia = Almacen" & nAlmaAbuscar & ".IdArticulo LEFT OUTER JOIN ArticulosImagen On Articulos.strReferencia = ArticulosImagen.strReferencia WHERE Articulos.bolInactivo=" & 0 & " " & "AND Articulos.bolSubAlquiler=" & 0 & " " &
                    sFiltro & " ORDER BY Articulos.strReferencia, Articulos.strDescripcion"

        sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                          {"Imagen", "imgFotoMini", "100", "Imagen"},
                {"Stock", "numStock", "70", "Entero"},
                {"Disponibles", "nDisponibleEans", "100", "Entero"},
                {"Descripción", "strDescripcion", "250", "Memo"},
                {"Referencia", "strReferencia", "100", "Memo"},
                {"Lote", "bolLote", "25", "CheckBox"},
                {T0, "numPVP", "95", "Precio"},
                {T1, "numTarifa1", "100", "Precio"},
                {T2, "numTarifa2", "100", "Precio"},
                  {T3, "numTarifa3", "100", "Precio"},
                  {T4, "numTarifa4", "100", "Precio"},
                {"Familia", "strCodFamilia", "100", "Texto"},
                {"SubFamilia", "strCodSubFamilia", "120", "Texto"},
                {"Grupo Ref.", "strCdGrupoRef", "100", "Texto"},
                {"SubGrupo Ref.", "strCdSubGrupoRef", "120", "Texto"},
                {"Marca", "strMarca", "100", "Texto"},
                {"Modelo", "strModelo", "100", "Texto"},
                {"L", "imgLote", "25", "Object"},
                {"Coste", "numCoste", "100", "Precio"},
                {"U/M", "strUdesMedida", "100", "Texto"},
                {"Ref. Proveedor", "strRefProve", "120", "Texto"},
                {"Ubicación", "strUbicacion", "95", "Texto"},
                {"Proveedor", "numCdProveedor", "100", "Entero"},
                {"Almacen", "numIdAlmacen", "100", "Entero"}}

        ' CrearColumnasGrid receives bCargarRef, which is False only on the first load.
        GridBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(GridBuscar, GridBuscarView, "", sDatosGridView, "", "Articulos", sConsulta, False, bCargarRef, False, True, False, Nothing)
        ' Stock and available-EAN columns follow the user setting. The UtilEan check below runs
        ' after this, so it can hide nDisponibleEans again.
        If objConfiguracion.struConfiUsuarios.bMostrarSTGrid = False Then
            GridBuscarView.Columns("numStock").Visible = False
            GridBuscarView.Columns("nDisponibleEans").Visible = False
        Else
            GridBuscarView.Columns("numStock").Visible = True
            GridBuscarView.Columns("nDisponibleEans").Visible = True
        End If

        ' The lot, warehouse and every price column are always hidden, so in effect bNoVerPrecios
        ' below changes only numCoste.
        GridBuscarView.Columns("bolLote").Visible = False
        GridBuscarView.Columns("numIdAlmacen").Visible = False
        GridBuscarView.Columns("numPVP").Visible = False
        GridBuscarView.Columns("numTarifa1").Visible = False
        GridBuscarView.Columns("numTarifa2").Visible = False
        GridBuscarView.Columns("numTarifa3").Visible = False
        GridBuscarView.Columns("numTarifa4").Visible = False



        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            GridBuscarView.Columns("numPVP").Visible = False
            GridBuscarView.Columns("numTarifa1").Visible = False
            GridBuscarView.Columns("numTarifa2").Visible = False
            GridBuscarView.Columns("numTarifa3").Visible = False
            GridBuscarView.Columns("numTarifa4").Visible = False
            GridBuscarView.Columns("numCoste").Visible = False
        End If

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            GridBuscarView.Columns("nDisponibleEans").Visible = False
        End If

        ' Created only on the first load and reused on later reloads.
        If Not bCargarRef Then
            GridCheckGroup = New Funciones.GridCheckMarksSelection(GridBuscarView)
        End If

        ' Each call attaches a lookup built from its query to the grid column named by its ninth
        ' argument, such as numIdAlmacen or strCodFamilia.
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridBuscarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridBuscarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridBuscarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridBuscarView, "strCdGrupoRef", "Descripción", 60, "strDescripcion", "Descripción", 150, "strCdGrupoRef", True, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridBuscarView, "strCdSubGrupoRef", "Descripción", 60, "strDescripcion", "Descripción", 150, "strCdSubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridBuscarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)


        ' Runs after the columns are rebuilt so the saved column positions apply to the new
        ' columns.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridBuscar, GridBuscarView)
        scBuscarAltas.Text = sBusqueda
        scBuscarAltas.Focus()
        gridBuscarSeleccionView.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.True

        ' Set only at the end. If a step above throws, the next call repeats the one-time work.
        bCargarRef = True
    End Sub

    ''' <summary>
    ''' Colours only the nDisponibleEans cell. With stock 10: available 0 or less is red, 4 is
    ''' orange, 10 is lime green, and 12 keeps the default look.
    ''' </summary>
    Private Sub GridBuscarView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridBuscarView.RowCellStyle

        If GridBuscarView.GetRowCellValue(e.RowHandle, "nDisponibleEans") <= 0 Then

            If e.Column.FieldName = "nDisponibleEans" Then
                e.Appearance.BackColor = System.Drawing.Color.Red
                e.Appearance.BackColor2 = System.Drawing.Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        Else

            If GridBuscarView.GetRowCellValue(e.RowHandle, "nDisponibleEans") < GridBuscarView.GetRowCellValue(e.RowHandle, "numStock") Then

                If e.Column.FieldName = "nDisponibleEans" Then
                    e.Appearance.BackColor = System.Drawing.Color.Orange
                    e.Appearance.BackColor2 = System.Drawing.Color.Orange
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
            If GridBuscarView.GetRowCellValue(e.RowHandle, "nDisponibleEans") = GridBuscarView.GetRowCellValue(e.RowHandle, "numStock") Then

                If e.Column.FieldName = "nDisponibleEans" Then
                    e.Appearance.BackColor = System.Drawing.Color.LimeGreen
                    e.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

        End If

    End Sub

    Private Sub GridBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles GridBuscar.KeyDown

        If e.KeyCode = Keys.Enter Then

        End If

    End Sub

    Private Sub keyD(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is DevExpress.XtraGrid.Controls.FindControl Then
                GridBuscar_KeyDown(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns each "#" term into a LIKE clause, and all clauses must match. For example,
    ''' "#mesa#roble" gives " AND Articulos.strDescripcion LIKE '%mesa%' AND
    ''' Articulos.strDescripcion LIKE '%roble%'". A lone "#" gives one empty term, LIKE '%%'.
    ''' </summary>
    Private Function BuscarPorDescri(ByVal strCriterio As String) As String
        Dim atxt() As String
        Dim i As Integer
        Dim sFiltro As String
        atxt = Split(strCriterio, "#")
        For i = LBound(atxt) + 1 To UBound(atxt)

            sFiltro = sFiltro & " AND Articulos.strDescripcion LIKE '%" & Replace(atxt(i), "'", "''") & "%'"

        Next

        bBuscarMultiItem = True
        Return sFiltro

    End Function

    ''' <summary>
    ''' Reloads the family tiles and shows only lot-managed articles.
    ''' </summary>
    Private Sub cmdCargarLotes_Click(sender As Object, e As EventArgs) Handles cmdCargarLotes.Click
        TileBarGroupSubFamilia.Items.Clear()
        CargarTileFamilias()
        CargaReferencias(" AND Articulos.bolLote=1")
    End Sub

    ''' <summary>
    ''' Shows only bolCompraVenta articles and hides the available-EAN column after the reload.
    ''' </summary>
    Private Sub cmdVentaCompra_Click(sender As Object, e As EventArgs) Handles cmdVentaCompra.Click
        TileBarGroupSubFamilia.Items.Clear()
        CargarTileFamilias()
        CargaReferencias(" AND Articulos.bolCompraVenta=1")
        GridBuscarView.Columns("nDisponibleEans").Visible = False
    End Sub

    ''' <summary>
    ''' Adds each selection row to frm in view order. It fills the reference, calls InformacionRef,
    ''' then sets quantity and the group and subgroup texts, and calls AceptarLinea(False, True). It
    ''' then sets bRefrescarDoc and closes the form.
    ''' </summary>
    Private Sub cmdAddArtFamilias_Click(sender As Object, e As EventArgs) Handles cmdAddArtFamilias.Click
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = gridBuscarSeleccionView
        SplitSeleccion.Visible = False
        PanelBuscarFamilias.Visible = False
        ProgressPanel1.Visible = True

        For i = 0 To gridView.RowCount - 1
            ProgressPanel1.Caption = "Añadiendo: " & gridView.GetRowCellValue(i, "strReferencia") & " " & gridView.GetRowCellValue(i, "strDescripcion")
            frm.txtReferencia.Text = gridView.GetRowCellValue(i, "strReferencia")
            frm.InformacionRef(gridView.GetRowCellValue(i, "strReferencia"))
            ' A quantity of 0 or less is not copied, so frm's txtCantidad keeps its current value
            ' for that line.
            If objFunciones.QuitarNuloN(gridView.GetRowCellValue(i, "nCantiTemp")) > 0 Then
                frm.txtCantidad.EditValue = gridView.GetRowCellValue(i, "nCantiTemp")
            End If
            ' These fields receive the description text held in the selection table's strCd
            ' columns.
            frm.txtGrupoRef.Text = objFunciones.QuitarNulo(gridView.GetRowCellValue(i, "strCdGrupoRef"))
            frm.txtSubGrupoRef.Text = objFunciones.QuitarNulo(gridView.GetRowCellValue(i, "strCdSubGrupoRef"))

            frm.AceptarLinea(False, True)

        Next
        bRefrescarDoc = True
        Me.Close()


    End Sub

    ''' <summary>
    ''' Picks a single article: it sends the focused reference to frm and closes without setting
    ''' bRefrescarDoc.
    ''' </summary>
    Private Sub GridBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles GridBuscarView.DoubleClick
        frm.txtReferencia.Text = GridBuscarView.GetFocusedRowCellValue("strReferencia")
        frm.InformacionRef(GridBuscarView.GetFocusedRowCellValue("strReferencia"))
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter in the main grid picks the focused article the same way as a double-click.
    ''' </summary>
    Private Sub GridBuscarView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridBuscarView.KeyDown
        If e.KeyCode = Keys.Enter Then
            frm.txtReferencia.Text = GridBuscarView.GetFocusedRowCellValue("strReferencia")
            frm.InformacionRef(GridBuscarView.GetFocusedRowCellValue("strReferencia"))
            Me.Close()
        End If
    End Sub
End Class
