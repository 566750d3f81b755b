' Event handlers for the detail-lines grid of the supplier invoice form. They style each cell from
' the row's flags, lot fields, font and colour columns, and they switch toolbar actions and footer
' pages when cells are clicked. Double-clicks open dialogs for returns, reference groups and
' availability, and the lines can be reordered by dragging rows. A row drag moves through shared
' form state: MouseDown arms downHitInfo, MouseMove starts DoDragDrop once the pointer leaves the
' drag rectangle, DragOver sets DropTargetRowHandle, and Paint reads both to draw the insertion
' line. bMoverLineasActivado gates MouseMove and DragOver.
Imports Funciones
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.CodeParser
Imports Auxiliares
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Utils.Diagnostics
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Charts.Model
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.CodeParser.Diagnostics
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Drag&Drop ANULAR'
    ' Variables para capturar los números de filas y columnas.
    'Mover con drag & Drop'
    ''' <summary>
    ''' The line-number column is the order field; its cells are painted cyan so the sequence that
    ''' drag-and-drop changes stays visible.
    ''' </summary>
    Private Const OrderFieldName As String = "nNumLineaDocumento"
    ''' <summary>
    ''' Draws a 2-pixel red insertion line only while a drag is pending. When DropTargetRowHandle
    ''' equals DataRowCount, which DragOver sets for the empty area under the rows, the line goes
    ''' under the last row; otherwise it goes on the top edge of the target row. Example: with 5
    ''' data rows and the pointer below them, the handle is 5, so the code reads row 4's bounds and
    ''' draws at its bottom.
    ''' </summary>
    Private Sub GridDetalles_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles GridDetalles.Paint
        If IsNothing(_imageHelper) Then Return
        If downHitInfo Is Nothing Then Return
        Dim grid As GridControl = CType(sender, GridControl)
        Dim view As GridView = CType(grid.MainView, GridView)
        Dim dragToEnd As Boolean = DropTargetRowHandle = view.DataRowCount

        Dim info As GridViewInfo = TryCast(view.GetViewInfo(), GridViewInfo)
        ' GetGridRowInfo returns Nothing for a row that is not laid out on screen, and the next
        ' line then skips drawing.
        Dim ri As GridRowInfo = info.GetGridRowInfo(If(dragToEnd, DropTargetRowHandle - 1, DropTargetRowHandle))
        If ri Is Nothing Then Return
        Dim p1 As Point, p2 As Point
        If dragToEnd Then
            p1 = New Point(ri.Bounds.Left, ri.Bounds.Bottom - 1)
            p2 = New Point(ri.Bounds.Right, ri.Bounds.Bottom - 1)
        Else
            p1 = New Point(ri.Bounds.Left, ri.Bounds.Top - 1)
            p2 = New Point(ri.Bounds.Right, ri.Bounds.Top - 1)
        End If
        Using pen As System.Drawing.Pen = New System.Drawing.Pen(Color.Red, 2.0F)
            e.Graphics.DrawLine(pen, p1, p2)
        End Using
    End Sub
    ''' <summary>
    ''' The cancel-pending and copy-lines actions are shown only for a focused row with a non-null
    ''' reference. In query mode ("CONSULTAS") they are left as they are.
    ''' </summary>
    Private Sub GridDetallesView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridDetallesView.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Return
        If IsNothing(GridDetallesView.GetFocusedRowCellValue("strReferencia")) = True OrElse IsDBNull(GridDetallesView.GetFocusedRowCellValue("strReferencia")) = True Then
            CtlBarraMtoGestion1.aceAnularPend.Visible = False
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CtlBarraMtoGestion1.aceAnularPend.Visible = True
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = True
        End If
    End Sub

    Private Sub GridDetallesView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridDetallesView.DoubleClick
        ' Chooses the action from the focused column's field name, so the cell that was last
        ' focused decides the result.
        Select Case GridDetallesView.FocusedColumn.FieldName
            Case "imgDevAlq"
                ' This case runs in every bar mode. After the returns dialog closes,
                ' MostrarDetalles reloads the lines so that changes made in the dialog show up.
                Dim frm As New frmDevolArticulos

                frm.sNumAlbaran = txtNumeroDoc.Text
                frm.sTabla = "FacProveedores"
                frm.sTablaCon = "ConFacProveedores"
                frm.sIdLineaCon = "nIdConFacProve"
                frm.sNombre = slueNombre.Text
                frm.nCodigo = txtCodigo.EditValue
                frm.bAlquiler = chkAlquiler.Checked
                frm.ShowDialog()
                frm.Dispose()

                MostrarDetalles()
            Case "imgGrupoRef"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    ' Receives the focused row handle, its line id, the table and key names, and
                    ' this form through frmQueLLama. CargaGrupos is called before ShowDialog so
                    ' the groups are loaded when the dialog opens.
                    Dim frm As New frmGruposRefDocu

                    frm.nRow = GridDetallesView.FocusedRowHandle
                    frm.nIdLinea = GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "nIdConFacProve")
                    frm.sIdLinea = "nIdConFacProve"
                    frm.sTabla = "ConFacProveedores"
                    frm.sNumDoc = Me.txtNumeroDoc.Text
                    frm.sNomCampo = "strNumFactura"
                    frm.frmQueLLama = Me
                    frm.CargaGrupos()
                    frm.ShowDialog()
                    frm.Dispose()
                End If
            Case "imgNoDisponibles"
                ' Rows whose reference is "." have no availability to check. The check also runs
                ' only for rental invoices, using the line's start and end dates.
                If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then Return
                If chkAlquiler.Checked = True Then
                    Dim frm As New frmDisponibilidadMultiAlmacen

                    frm.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                    frm.ShowDialog()
                    frm.Dispose()
                End If
        End Select

    End Sub
    Private Sub GridDetallesView_FocusedColumnChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridDetallesView.FocusedColumnChanged
        ' eCol and eRow keep the last focused column and row for other code in the form.
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    Private Sub GridDetallesView_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick
        ' A row click also sets nRowMultiple, which focus changes alone do not update.
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
    End Sub
    ''' <summary>
    ''' Records the clicked column in sColActiva and resets both colour pickers. It then picks the
    ''' footer page: page 2 (line text formatting) for the description cell outside query mode,
    ''' otherwise page 1 if chkUtilPREesp is checked, else page 0.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        sColActiva = e.Column.FieldName
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        If e.Column.FieldName = "strDescripcion" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            NavigationFramePie.SelectedPageIndex = 2

            ' nRow remembers which row the formatting controls were filled from.
            nRow = e.RowHandle
            chkNegrita.Checked = View.GetRowCellValue(e.RowHandle, "bolNegrita")
            chkItalica.Checked = View.GetRowCellValue(e.RowHandle, "bolItalica")
            chkTachado.Checked = View.GetRowCellValue(e.RowHandle, "bolTachado")
            chkSubrayado.Checked = View.GetRowCellValue(e.RowHandle, "bolSubRayado")
            feFuenteLinea.Text = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            ' A null or empty stored font falls back to Segoe UI, and a zero size to 8.
            If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
            seTamaño.EditValue = View.GetRowCellValue(e.RowHandle, "numFuenteSize")
            If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8
            ' Colours are stored as integers passed to Color.FromArgb. QuitarNuloN turns null into
            ' 0, and 0 means no colour, so the pickers show black text on white.
            Dim ColorFuenteID As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))
            If ColorFuenteID = 0 Then
                ColorFuente.Color = Color.Black
            Else
                ColorFuente.Color = Color.FromArgb(ColorFuenteID)
            End If
            Dim ColorFondoID As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))
            If ColorFondoID = 0 Then
                ColorFondo.Color = Color.White
            Else
                ColorFondo.Color = Color.FromArgb(ColorFondoID)
            End If
        Else
            If chkUtilPREesp.Checked = True Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If
        End If

        ' The discount button is visible only while a numDto cell is clicked outside query mode.
        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False
        End If
    End Sub

    Private Sub GridDetallesView_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle
        ' Rules run in order, and a later rule overwrites an earlier one for the same property.
        ' Example: a description cell with bolLote set and a non-empty strLote is set yellow, then
        ' orange, and a non-zero numColorFondo finally replaces the background again.
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' Null flags become 0 through QuitarNuloN and so count as false.
        If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolLote"))) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        ' The data-source row index is compared with the RowHandle stored in each modifiedCells
        ' entry, so those entries must hold source indexes for the green marking to match.
        If CellExists(GridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            'pinta los pendientes antes de guardar la información, porque, como la tabla de pendientes no tiene numero de línea no se puede detectar
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If
        ' Lines with a delivery-note number get a bold reference whose colour depends on the
        ' active SVG palette. Palettes other than the two named keep the default colour.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "sNumAlbaran")) <> "" Then
            If e.Column.FieldName = "strReferencia" Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.ForeColor = Color.Black
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
            End If
        End If

        ' DarkOrange marks a line with a lot id but no lot text. Orange marks a line that has lot
        ' text.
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

        If e.Column.FieldName = OrderFieldName Then
            'Format the column's background and foreground colors
            e.Appearance.BackColor = System.Drawing.Color.Cyan
            e.Appearance.ForeColor = System.Drawing.Color.Black
        End If
        ' A zero amount on a line whose reference is not "." is painted gray on gray, which hides
        ' the value. Lines with reference "." keep their zero visible.
        If e.Column.FieldName = "numImporte" Then  ' Esta parte es para dejar sin efecto el cambio automático de '0' por Gratis y metemos el '.'
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        e.Appearance.BackColor2 = Color.Gray
                        e.Appearance.BackColor = Color.Gray
                        e.Appearance.ForeColor = Color.Gray
                    End If
                End If
            End If
        End If

        ' Style flags are added onto FontStyleDelta. Each FontStyle flag is a separate bit, so
        ' adding them combines them, provided the delta does not already hold that flag.
        If (e.Column.FieldName = "strDescripcion") Then
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolNegrita"))) Then   ' Esto para que si el producto de la prov es Negrita, que en la factura se presente igual
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            End If
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolSubRayado"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            End If
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolTachado"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            End If
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolItalica"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic
            End If
            ' A custom font is built by FuenteDescri only when both a font name and a non-zero
            ' size are stored.
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then e.Appearance.Font = FuenteDescri(CStr(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(View.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim nColor As Long = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))
                ' One specific stored value leaves the foreground colour unchanged. Any other
                ' non-zero value becomes the text colour.
                If nColor <> -16777220 Then
                    e.Appearance.ForeColor = Color.FromArgb(nColor)
                End If
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim nColor As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))
                ' BackColor2 is set as well, so a gradient appearance shows a solid colour.
                e.Appearance.BackColor = Color.FromArgb(nColor)
                e.Appearance.BackColor2 = Color.FromArgb(nColor)
            End If
        End If
    End Sub
    Private Sub GridDetallesView_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridDetallesView.RowStyle
        ' White with alpha 10 is almost transparent, so the skin background shows through each
        ' row.
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)
    End Sub
    'En este punto se puede comprobar si la celda ya fue modificada
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        ' Linear search over modifiedCells that returns on the first match. The column is compared
        ' by reference, and an empty list gives False.
        Dim gridCell As DevExpress.XtraGrid.Views.Base.GridCell = modifiedCells.Where(Function(cell) cell.RowHandle = sourceRowIndex AndAlso cell.Column Is col).FirstOrDefault()
        Return gridCell IsNot Nothing
    End Function

    ''' <summary>
    ''' While a drag is pending, the default drag cursor is replaced by the row-image cursor built
    ''' in MouseMove.
    ''' </summary>
    Private Sub GridDetalles_GiveFeedback(ByVal sender As Object, ByVal e As GiveFeedbackEventArgs) Handles GridDetalles.GiveFeedback
        If downHitInfo IsNot Nothing Then
            e.UseDefaultCursors = False
            Cursor.Current = _dragRowCursor
        End If
    End Sub
    Private Sub GridDetallesView_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridDetallesView.MouseUp
        ' Releasing the button disarms the drag, so a click with no movement leaves no pending
        ' drag and Paint stops drawing.
        downHitInfo = Nothing
    End Sub
    Private Sub GridDetallesView_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridDetallesView.MouseDown
        Dim View As GridView = TryCast(sender, GridView)
        ' Cleared first so that any press that does not qualify disarms an earlier one.
        downHitInfo = Nothing
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
        ' A drag is armed only by a plain left press with no modifier keys on a valid data row.
        If Control.ModifierKeys <> Keys.None Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> GridControl.InvalidRowHandle Then
            downHitInfo = hitInfo
        End If
    End Sub
    Private Sub GridDetallesView_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridDetallesView.MouseMove
        If bMoverLineasActivado = True Then
            Dim View As GridView = TryCast(sender, GridView)
            Try
                If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then
                    Dim dragSize As Size = SystemInformation.DragSize
                    ' Rectangle of the system drag size centred on the press point; the drag
                    ' starts only once the pointer leaves it. Example: with a 4x4 drag size and a
                    ' press at (100,50), the rectangle covers x 98–101, so moving to (103,50)
                    ' starts the drag.
                    Dim dragRect As Rectangle = New Rectangle(New Point(CInt(downHitInfo.HitPoint.X - dragSize.Width / 2), CInt(downHitInfo.HitPoint.Y - dragSize.Height / 2)), dragSize)
                    If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                        _dragRowCursor = _imageHelper.GetDragCursor(downHitInfo.RowHandle, e.Location)
                        ' DoDragDrop blocks until the drop completes or is cancelled, and the hit
                        ' info of the pressed row is the drag payload. downHitInfo is cleared
                        ' afterwards so a further move does not start a second drag.
                        View.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                        downHitInfo = Nothing
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub GridDetalles_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragOver
        If bMoverLineasActivado = True Then
            Dim c As GridControl = CType(sender, GridControl)
            Dim p As Point = New Point(e.X, e.Y)
            ' Drag events give screen coordinates, so they are converted to grid client
            ' coordinates before hit-testing.
            p = c.PointToClient(p)
            Dim View As GridView = TryCast(c.GetViewAt(p), GridView)
            If View Is Nothing Then Return
            Dim info As GridHitInfo = View.CalcHitInfo(p)
            ' Pointing at the empty area below the rows targets DataRowCount, meaning the end of
            ' the list. Otherwise the target is the row under the pointer, which can be a negative
            ' handle outside the data rows.
            If info.HitTest = GridHitTest.EmptyRow Then
                DropTargetRowHandle = View.DataRowCount
            Else
                DropTargetRowHandle = info.RowHandle
            End If
            ' The auto-scroll helper runs unless the target is a data row and the dragged data is
            ' a string.
            If DropTargetRowHandle >= 0 AndAlso e.Data.GetDataPresent(GetType(String)) Then
            Else
                autoScrollHelper.ScrollIfNeeded()
            End If

            ' The effect starts as None and becomes Move only when the payload can be read as a
            ' BandedGridHitInfo and the pointer is over a row other than the dragged one. Hovering
            ' over the source row or outside the rows therefore shows a no-drop cursor.
            e.Effect = DragDropEffects.None
            Dim di As DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)), DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)
            If (Not di Is Nothing) Then
                If info.InRow AndAlso info.RowHandle <> di.RowHandle Then
                    e.Effect = DragDropEffects.Move
                End If
            End If
        End If
    End Sub
End Class
