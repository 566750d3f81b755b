' Handles the detail-lines grid of the customer delivery-note form: cell clicks, editor locking,
' per-cell painting and drag-and-drop reordering of lines. A click on a description cell loads
' that row's font settings into the footer editors. ShowingEditor and RowCellStyle apply the same
' served-quantity rule, so locked date cells are also painted grey. Dragging runs MouseDown,
' MouseMove, DragOver and DragDrop in turn, sharing downHitInfo. The drop step rewrites the order
' column so line numbers stay contiguous, and LineaArriba moves a line up by swapping order values
' with the line above.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.ComponentModel
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridDetallesView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        ' The clicked field name is kept in sColActiva, and the colour pickers are reset before
        ' any branch so other columns never show the last row's colours.
        sColActiva = e.Column.FieldName

        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White
        ' Font settings are only loaded outside the CONSULTAS mode. The row handle is stored in
        ' nRow so that later edits can be written back to the same line.
        If e.Column.FieldName = "strDescripcion" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            NavigationFramePie.SelectedPageIndex = 2
            nRow = e.RowHandle

            chkNegrita.Checked = CBool(View.GetRowCellValue(e.RowHandle, "bolNegrita"))
            chkItalica.Checked = CBool(View.GetRowCellValue(e.RowHandle, "bolItalica"))
            chkTachado.Checked = CBool(View.GetRowCellValue(e.RowHandle, "bolTachado"))
            chkSubrayado.Checked = CBool(View.GetRowCellValue(e.RowHandle, "bolSubRayado"))

            ' Missing values fall back to Segoe UI and size 8, so a row with no stored font still
            ' shows usable defaults.
            feFuenteLinea.Text = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            If feFuenteLinea.Text = "" Then
                feFuenteLinea.Text = "Segoe UI"
            End If
            seTamaño.EditValue = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))
            If CInt(seTamaño.EditValue) = 0 Then
                seTamaño.EditValue = 8
            End If

            ' A stored colour of 0 means "not set" and maps to black text and a white background.
            ' Any other integer is read as a packed ARGB value.
            Dim nColorFuente As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente")))
            If nColorFuente = 0 Then
                ColorFuente.Color = Color.Black
            Else
                ColorFuente.Color = Color.FromArgb(nColorFuente)
            End If
            Dim nColorFondo As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo")))
            If nColorFondo = 0 Then
                ColorFondo.Color = Color.White
            Else
                ColorFondo.Color = Color.FromArgb(nColorFondo)
            End If
        Else
            ' Outside the description column, the footer page depends on chkUtilPREesp: page 1
            ' when it is checked, page 0 otherwise.
            If chkUtilPREesp.Checked = True Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If
        End If
        ' The discounts button appears only while the discount column is clicked in an editable
        ' mode. Clicking any other cell hides it again.
        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False
        End If

    End Sub

    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridDetallesView.ShowingEditor

        Dim View As GridView = TryCast(sender, GridView)

        ' Start and end dates are locked only when availability control is on in the global
        ' configuration and the note is a rental. Cancelling the event stops the in-place editor
        ' from opening.
        If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            Dim row As Integer = View.FocusedRowHandle
            Dim col As String = View.FocusedColumn.FieldName
            If col = "fecFechaInicio" AndAlso BloquearCelda(CType(View, BandedGridView), row) Then
                e.Cancel = True
            End If
            If col = "fecFechaFin" AndAlso BloquearCelda(CType(View, BandedGridView), row) Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when the row already has a served quantity above zero. That is the same rule
    ''' RowCellStyle uses to grey the date cells.
    ''' </summary>
    Private Function BloquearCelda(ByVal view As BandedGridView, ByVal row As Integer) As Boolean
        'Following condition should consider the data in grid rows bound to some data source
        If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            Try
                ' Convert.ToString turns a DBNull into an empty string, and CDbl then throws on
                ' it. The Catch therefore treats missing or non-numeric values as "not served",
                ' which leaves the cell editable.
                Dim sServidas As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return CDbl(sServidas) > 0
            Catch
                Return False

            End Try
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The checks run in sequence and each may overwrite the appearance set by an earlier one. For
    ''' example, a description cell with a non-empty strLote turns yellow from bolLote and then
    ''' orange. The row's own stored colours, applied last, win over both.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle

        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        ' The grey on the date cells only appears in EDITAR mode, while ShowingEditor locks these
        ' cells whatever the mode is.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then
                    If e.Column.FieldName = "fecFechaInicio" Then
                        e.Appearance.BackColor = Color.LightGray
                    End If
                    If e.Column.FieldName = "fecFechaFin" Then
                        e.Appearance.BackColor = Color.LightGray
                    End If
                End If
            End If
        End If
        If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolLote"))) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If

        End If
        ' Looks the cell up by data-source row index rather than by visual row handle, so the
        ' green highlight follows the record when the grid is sorted or grouped.
        If CellExists(GridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If
        'Pedidos
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "sNumPedido")) <> "" Then
            If e.Column.FieldName = "strReferencia" Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.ForeColor = Color.Black
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If
            End If
        End If
        ' A description with no batch text but a positive nIdLoteCon turns dark orange, while one
        ' with batch text turns orange. The two conditions exclude each other.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) = "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White

            End If
        End If
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        ' The column named by OrderFieldName holds the line order that drag-and-drop rewrites, and
        ' it is always painted cyan.
        If e.Column.FieldName = OrderFieldName Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' A zero amount on a line whose reference is not "." gets the same grey for text and
        ' background, so the zero is hidden. With reference ".", the zero is still shown.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")) = 0) Then
                    If e.Column.FieldName = "numImporte" Then
                        e.Appearance.BackColor2 = Color.Gray
                        e.Appearance.BackColor = Color.Gray
                        e.Appearance.ForeColor = Color.Gray
                    End If
                End If
            End If
        End If

        If ((e.Column.FieldName = "numPorDtoGasto1") Or (e.Column.FieldName = "numPorDtoGasto2")) Then
            If chkGastosGenerales.Checked = True Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "strDescripcion" Then
            ' Adds System.Drawing.FontStyle flag values: Bold 1, Italic 2, Underline 4, Strikeout
            ' 8. A bold, underlined line therefore gets 1 + 4 = 5. Each flag is added at most
            ' once, so the sum stays a valid combination.
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolNegrita"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 1
            End If
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolSubRayado"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 4
            End If
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolTachado"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 8
            End If
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolItalica"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 2
            End If
            ' A custom font is applied only when both a font name and a nonzero size are stored.
            ' Otherwise the description keeps the grid's default font.
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = FuenteDescri(CStr(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(View.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim nColorFuente As Long = CLng(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente")))
                ' A row storing exactly -16777220 keeps the text colour set by the earlier rules.
                ' Any other nonzero value replaces it.
                If nColorFuente <> -16777220 Then
                    e.Appearance.ForeColor = System.Drawing.Color.FromArgb(CInt(nColorFuente))
                End If
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim nColorFondo As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo")))
                ' Setting both BackColor and BackColor2 gives a solid fill rather than a gradient.
                e.Appearance.BackColor = System.Drawing.Color.FromArgb(nColorFondo)
                e.Appearance.BackColor2 = System.Drawing.Color.FromArgb(nColorFondo)
            End If
        End If
    End Sub
    Private Sub GridDetallesView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridDetallesView.RowStyle
        ' An alpha of 10 makes the row background almost fully transparent.
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)
    End Sub
    ''' <summary>
    ''' Does a linear search of modifiedCells on every cell paint. It matches the column by
    ''' reference, so only the same GridColumn instance counts.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean
        Dim cell = modifiedCells.Where(Function(c) c.RowIndex = sourceRowIndex AndAlso c.Column Is col).FirstOrDefault()
        Return cell IsNot Nothing
    End Function

    Private Sub GridDetalles_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles GridDetalles.GiveFeedback
        ' While a row drag is pending or in progress, the custom row-image cursor replaces the
        ' system drag cursors.
        If Not downHitInfo Is Nothing Then
            e.UseDefaultCursors = False
            Cursor.Current = _dragRowCursor
        End If
    End Sub
    Private Sub GridDetallesView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridDetallesView.MouseUp
        downHitInfo = Nothing
    End Sub
    Private Sub GridDetallesView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridDetallesView.MouseDown
        Dim View As GridView = TryCast(sender, GridView)
        downHitInfo = Nothing
        Dim info As GridHitInfo = View.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))
        ' Holding any modifier key clears the pending drag, so Ctrl- or Shift-clicks for selection
        ' never start one.
        If Control.ModifierKeys <> Keys.None Then Return
        ' Only a left click on a real data row arms a drag. The new-item row is excluded.
        If e.Button = MouseButtons.Left AndAlso info.InRow AndAlso info.RowHandle <> GridControl.NewItemRowHandle Then
            downHitInfo = info
        End If
    End Sub

    Private Sub GridDetallesView_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridDetallesView.MouseMove
        If bMoverLineasActivado = False Then Exit Sub
        Dim View As GridView = TryCast(sender, GridView)
        Try
            ' The drag starts once the pointer leaves a rectangle of the system drag size centred
            ' on the press point. With a 4x4 size and a press at (100,50), the rectangle spans x
            ' 98 to 101, so moving to (103,50) starts the drag.
            If e.Button = MouseButtons.Left AndAlso Not downHitInfo Is Nothing Then
                Dim dragSize As Size = SystemInformation.DragSize
                Dim dragRect As New Rectangle(New Point(CInt(downHitInfo.HitPoint.X - dragSize.Width / 2), CInt(downHitInfo.HitPoint.Y - dragSize.Height / 2)), dragSize)

                If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                    _dragRowCursor = _imageHelper.GetDragCursor(downHitInfo.RowHandle, e.Location)
                    ' DoDragDrop blocks until the drop or cancel finishes. downHitInfo is cleared
                    ' afterwards, which also ends the custom cursor in GiveFeedback. Exceptions
                    ' during the drag are swallowed.
                    View.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                    downHitInfo = Nothing
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridDetalles_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragOver
        If bMoverLineasActivado = False Then Exit Sub
        Dim grid As GridControl = CType(sender, GridControl)
        Dim gridPt As Point = New Point(e.X, e.Y)
        gridPt = grid.PointToClient(gridPt)
        Dim View As GridView = TryCast(grid.GetViewAt(gridPt), GridView)
        If View Is Nothing Then Return
        Dim hi = View.CalcHitInfo(gridPt)
        ' Dropping on the empty area below the last line targets DataRowCount, one past the last
        ' row handle, which means "append at the end".
        If hi.HitTest = GridHitTest.EmptyRow Then
            DropTargetRowHandle = View.DataRowCount
        Else
            DropTargetRowHandle = hi.RowHandle
        End If

        ' The auto-scroll helper runs unless the target is a valid row and the payload is a
        ' string, so dragged rows scroll the grid near its edges.
        If DropTargetRowHandle >= 0 AndAlso e.Data.GetDataPresent(GetType(String)) Then
        Else
            autoScrollHelper.ScrollIfNeeded()
        End If
        e.Effect = DragDropEffects.None
        Dim hitInfo As BandedGridHitInfo = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        If hitInfo Is Nothing Then Return
        ' A move is allowed only when the payload is a BandedGridHitInfo and the pointer is over a
        ' row other than the one being dragged. Otherwise the drop is refused.
        If hi.InRow AndAlso (hi.RowHandle <> hitInfo.RowHandle) Then e.Effect = DragDropEffects.Move

    End Sub
    Private Sub GridDetalles_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragDrop
        If bMoverLineasActivado = False Then Exit Sub
        Dim grid As GridControl = TryCast(sender, GridControl)

        Dim View As BandedGridView = TryCast(grid.MainView, BandedGridView)
        Dim hitInfo As BandedGridHitInfo = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        ' The target row is recomputed from the drop point because DragOver may have stored
        ' DataRowCount instead of a row handle.
        Dim downHit As BandedGridHitInfo = View.CalcHitInfo(grid.PointToClient(New Point(e.X, e.Y)))
        Dim sourceRow As Integer = hitInfo.RowHandle
        Dim targetRow As Integer = downHit.RowHandle
        MoveRow(sourceRow, targetRow)
        ' Inside BeginSort and EndSort, every visible row gets order values 1 to RowCount. With
        ' three lines that gives 1, 2, 3, whatever values MoveRow left behind, and resorting waits
        ' until all rows are written.
        GridDetallesView.BeginSort()
        For iRow As Integer = 0 To GridDetallesView.RowCount - 1
            Dim row As DataRow = GridDetallesView.GetDataRow(iRow)
            row(OrderFieldName) = iRow + 1
        Next
        GridDetallesView.RefreshData()
        GridDetallesView.EndSort()

    End Sub

    ''' <summary>
    ''' The setter invalidates the view so the drop-target indication is redrawn on every change.
    ''' </summary>
    Private Property DropTargetRowHandle() As Int32
        Get
            Return Me.dropTargetRowHandle_Renamed
        End Get
        Set(ByVal value As Int32)
            Me.dropTargetRowHandle_Renamed = value
            GridDetallesView.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Calls LineaArriba once per step of targetRow minus sourceRow. With source 2 and target 5
    ''' that is three calls. When the target is at or before the source, no call is made, and only
    ''' the renumbering and refocus happen.
    ''' </summary>
    Private Sub Arriba(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim nDif As Integer = targetRow - sourceRow
        For n As Integer = 1 To nDif Step 1
            LineaArriba()
        Next
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow
    End Sub
    Private Sub Abajo(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        ' The extra minus one means a move from row 5 to row 2 calls LineaAbajo twice. Focus then
        ' goes to sourceRow - 1.
        Dim nDif As Integer = sourceRow - targetRow - 1
        For n As Integer = 1 To nDif Step 1
            LineaAbajo()
        Next
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow - 1
    End Sub

    Private Sub LineaArriba()
        Dim gv As GridView = GridDetallesView

        Dim sortColumnName As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then Return
        gv.GridControl.Focus()

        Dim i As Integer = gv.FocusedRowHandle
        ' Nothing happens on the top row or on negative handles, such as group or new-item rows,
        ' because there is no line above to swap with.
        If i <= 0 Then Exit Sub
        Dim row As DataRow = gv.GetDataRow(i)
        Dim rowAbove As DataRow = gv.GetDataRow(i - 1)

        ' The lines are swapped by exchanging their order-column values, not by moving DataRows.
        ' Focus then follows the line up one row, so repeated calls keep moving the same line.
        Dim sortValue As Object = row(sortColumnName)
        Dim aboveSortValue As Object = rowAbove(sortColumnName)
        row(sortColumnName) = aboveSortValue
        rowAbove(sortColumnName) = sortValue
        gv.FocusedRowHandle = i - 1

        ' Reassigning the focus and restoring TopRowIndex keeps the visible scroll position from
        ' jumping after the swap.
        Dim nTop As Integer = GridDetallesView.TopRowIndex
        Dim nFila As Integer = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = nFila
        GridDetallesView.TopRowIndex = nTop
    End Sub
End Class
