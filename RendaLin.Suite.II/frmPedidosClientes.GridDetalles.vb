' Handles the detail-lines grid of the customer order form: double-clicks on icon columns open the
' return, reference-group or availability dialogs, and clicks record the focused row and column
' and load a line's description font into the footer editor. RowCellStyle recolours cells by
' rental lock, lot, modified-cell list, quote origin, read count, zero amount and per-line font.
' The mouse handlers share downHitInfo to start a row drag: MouseDown sets it, MouseMove starts
' the drag once the pointer leaves the drag rectangle, GiveFeedback swaps the cursor while it is
' set, and MouseUp clears it.
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraBars.ToolbarForm
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet.Menu
Imports System.Windows.Forms

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The action is chosen by the focused column's field name, not by the clicked point, so
    ''' double-clicking a column with any other name does nothing.
    ''' </summary>
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles GridDetallesView.DoubleClick

        Select Case GridDetallesView.FocusedColumn.FieldName
            Case "imgDevAlq"
                ' The return dialog is given the header table, line table and line id field names;
                ' after it closes, MostrarDetalles reloads the lines so any returns show up.
                Dim frm As New frmDevolArticulos
                frm.sNumAlbaran = txtNumeroDoc.Text
                frm.sTabla = "PedClientes"
                frm.sTablaCon = "ConPedClientes"
                frm.sIdLineaCon = "nIdConPedCliente"
                frm.sNombre = slueNombre.Text
                frm.nCodigo = txtCodigo.EditValue
                frm.bAlquiler = chkAlquiler.Checked
                frm.ShowDialog()
                MostrarDetalles()
            Case "imgGrupoRef"
                ' In CONSULTAS mode, reference groups cannot be edited, so the dialog is not
                ' opened.
                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
                Dim frm As New frmGruposRefDocu
                frm.nRow = GridDetallesView.FocusedRowHandle
                frm.nIdLinea = GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "nIdConPedCliente")
                frm.sIdLinea = "nIdConPedCliente"
                frm.sTabla = "ConPedClientes"
                frm.sNumDoc = txtNumeroDoc.Text
                frm.sNomCampo = "strNumPedido"
                ' The dialog gets a reference to this form, and CargaGrupos must run before
                ' ShowDialog so the groups are loaded when it appears.
                frm.frmQueLLama = Me
                frm.CargaGrupos()
                frm.ShowDialog()
            Case "imgNoDisponibles"
                ' Lines whose reference is "." are skipped, as are non-rental documents;
                ' RowCellStyle treats "." lines the same way.
                If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                If chkAlquiler.Checked = False Then Exit Sub
                ' Both the start and end dates must be valid dates; otherwise a message is shown
                ' and no availability query is made.
                If IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")) = False Or IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")) = False Then
                    objMsgBoxVoz.Show("La Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
                    Exit Sub
                End If
                Dim frm As New frmDisponibilidadMultiAlmacen
                frm.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"),
                                                     GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"),
                                                     GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"),
                                                     0)
                ' Dispose is called after ShowDialog because a form shown modally is not disposed
                ' when it closes.
                frm.ShowDialog()
                frm.Dispose()
        End Select

    End Sub
    ''' <summary>
    ''' eCol and eRow keep the last focused column and row for other code in the form.
    ''' </summary>
    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub
    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub
    ''' <summary>
    ''' A row click updates eRow and also nRowMultiple with the clicked row handle.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
    End Sub
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridDetallesView.RowCellClick

        'SI PINCHO EARA DE DETALLES CARGAMOS PROPIEDADES DE FUENTE LINEA
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' sColActiva records which column was clicked, whatever the mode.
        sColActiva = e.Column.FieldName

        ' The colour pickers are reset first, so clicks outside the description column leave them
        ' at black text on white.
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        ' A click on the description outside CONSULTAS mode opens footer page 2 and loads the
        ' line's font flags, name, size and colours; nRow records which row the editor applies to.
        ' A line with no font name and size 0 shows as "Segoe UI" at 8.
        If e.Column.FieldName = "strDescripcion" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            NavigationFramePie.SelectedPageIndex = 2
            nRow = e.RowHandle
            chkNegrita.Checked = view.GetRowCellValue(e.RowHandle, "bolNegrita")
            chkItalica.Checked = view.GetRowCellValue(e.RowHandle, "bolItalica")
            chkTachado.Checked = view.GetRowCellValue(e.RowHandle, "bolTachado")
            chkSubrayado.Checked = view.GetRowCellValue(e.RowHandle, "bolSubRayado")

            feFuenteLinea.Text = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
            seTamaño.EditValue = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numFuenteSize"))
            If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8

            ' Colours are stored as ARGB integers, and 0 means none. Zero maps to black text and a
            ' white background; any other value goes through Color.FromArgb.
            Dim nColor As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))
            If nColor = 0 Then
                ColorFuente.Color = Color.Black
            Else
                ColorFuente.Color = Color.FromArgb(nColor)
            End If

            Dim nColorFondo As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))
            If nColorFondo = 0 Then
                ColorFondo.Color = Color.White
            Else
                ColorFondo.Color = Color.FromArgb(nColorFondo)
            End If
        Else
            ' For any other column, the footer shows page 1 when chkUtilPREesp is checked and page
            ' 0 otherwise.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If
        End If

        ' The discounts button is visible only while the numDto column is clicked outside
        ' CONSULTAS mode.
        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' In rental documents with availability control on, the start and end date editors are blocked
    ''' for lines that BloquearCelda reports as already served.
    ''' </summary>
    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridDetallesView.ShowingEditor

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If view.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then e.Cancel = True
            End If
            If view.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then e.Cancel = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True when numServidas is above zero. The string is compared numerically, so "3"
    ''' gives True. An empty or non-numeric value throws on that comparison and the Catch returns
    ''' False. When the condition is off, the function ends without Return and yields the Boolean
    ''' default, False.
    ''' </summary>
    Private Function BloquearCelda(ByVal view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal row As Integer) As Boolean

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            Try
                Dim nCuantas As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return (nCuantas > 0)
            Catch ex As Exception
                Return False
            End Try
        Else
        End If

    End Function
    ''' <summary>
    ''' Each rule below can overwrite colours set by an earlier one on the same cell, so their order
    ''' sets priority. For strDescripcion, the lot yellow can be replaced by the modified-cell
    ''' green, then by orange or dark orange, then by the line's own colours, which run last.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle

        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' Only in EDITAR mode, the dates of served rental lines are greyed out, matching the
        ' editor block in ShowingEditor.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then
                    If e.Column.FieldName = "fecFechaInicio" Then e.Appearance.BackColor = Color.LightGray
                    If e.Column.FieldName = "fecFechaFin" Then e.Appearance.BackColor = Color.LightGray
                End If
            End If
        End If

        If CBool(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolLote"))) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' The data-source row index, not the visible handle, is passed, so the green highlight
        ' follows the record after sorting or filtering.
        If CellExists(GridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        ' Lines carrying a quote number get a bold reference only under the "Calmness" or
        ' "Sharpness" palettes, with text colour matched to each; other palettes leave it
        ' unchanged.
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "sNumPresupuesto")) <> "" Then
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

        ' These two rules exclude each other: a lot id without a lot code gives dark orange, and
        ' any lot code gives orange.
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote")) = "" And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' The column named by OrderFieldName is marked cyan on every row.
        If e.Column.FieldName = OrderFieldName Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' For lines with quantity of 1 or more, numLeidas turns green when it equals numCantidad
        ' and red otherwise. With quantity 5, 3 read is red and 5 read is green, while quantity
        ' 0.5 gets no colour.
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
            If view.GetRowCellValue(e.RowHandle, "numCantidad") >= 1 Then
                If view.GetRowCellValue(e.RowHandle, "numLeidas") = view.GetRowCellValue(e.RowHandle, "numCantidad") Then
                    If e.Column.FieldName = "numLeidas" Then
                        e.Appearance.BackColor = Color.LimeGreen
                        e.Appearance.ForeColor = Color.White
                    End If
                Else
                    If e.Column.FieldName = "numLeidas" Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
        End If

        ' A zero amount is hidden by painting the text, background and gradient end all gray.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        e.Appearance.BackColor2 = Color.Gray
                        e.Appearance.BackColor = Color.Gray
                        e.Appearance.ForeColor = Color.Gray
                    End If
                End If
            End If
        End If

        ' Both expense-discount columns turn gold while general expenses are enabled.
        If e.Column.FieldName = "numPorDtoGasto1" Or e.Column.FieldName = "numPorDtoGasto2" Then
            If chkGastosGenerales.Checked = True Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        'SI PINCHO EARA DE DETALLES CARGAMOS PROPIEDADES DE FUENTE LINEA
        If e.Column.FieldName = "strDescripcion" Then
            ' Each flag adds a different FontStyle bit, so bold and italic together give a bold
            ' italic description.
            If CBool(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolNegrita"))) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            End If
            If CBool(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolSubRayado"))) Then
                e.Appearance.FontStyleDelta += FontStyle.Underline
            End If
            If CBool(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolTachado"))) Then
                e.Appearance.FontStyleDelta += FontStyle.Strikeout
            End If
            If CBool(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolItalica"))) Then
                e.Appearance.FontStyleDelta += FontStyle.Italic
            End If

            ' The custom font is applied only when both a font name and a nonzero size are stored.
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = FuenteDescri(CStr(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(view.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim colorF As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))
                ' One specific stored value is not applied as text colour; any other nonzero value
                ' is.
                If colorF <> -16777220 Then e.Appearance.ForeColor = Color.FromArgb(colorF)
            End If
            ' Setting BackColor2 to the same colour keeps a gradient appearance solid, and because
            ' this runs last it overrides the earlier description backgrounds.
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim colorF As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))
                e.Appearance.BackColor = Color.FromArgb(colorF)
                e.Appearance.BackColor2 = Color.FromArgb(colorF)
            End If
        End If

    End Sub
    Private Sub GridDetallesView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridDetallesView.RowStyle
        ' The row background is white with alpha 10, almost transparent, so the skin shows through
        ' wherever no cell rule sets a colour.
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)
    End Sub

    ''' <summary>
    ''' Linear search of modifiedCells; the stored RowHandle is compared directly with the
    ''' data-source index passed in, and the column is compared by reference.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim match As DevExpress.XtraGrid.Views.Base.GridCell = modifiedCells.Where(Function(cell) cell.RowHandle = sourceRowIndex AndAlso cell.Column Is col).FirstOrDefault()
        Return match IsNot Nothing
    End Function

    ''' <summary>
    ''' While a drag that started in this grid is in progress, the cursor built in MouseMove
    ''' replaces the default drag cursors.
    ''' </summary>
    Private Sub GridDetalles_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles GridDetalles.GiveFeedback
        If downHitInfo IsNot Nothing Then

            e.UseDefaultCursors = False
            Cursor.Current = _dragRowCursor

        End If
    End Sub

    Private Sub GridDetallesView_MouseUp(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseUp
        downHitInfo = Nothing
    End Sub
    ''' <summary>
    ''' downHitInfo is cleared first, so a click with Ctrl, Shift or Alt, a right click, or a click
    ''' outside a data row or on the new-item row never starts a drag.
    ''' </summary>
    Private Sub GridDetallesView_MouseDown(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseDown

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        downHitInfo = Nothing
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))
        If ModifierKeys <> Keys.None Then Return
        If e.Button = MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then downHitInfo = hitInfo
    End Sub

    ''' <summary>
    ''' A drag starts only when line moving is enabled and the pointer leaves a rectangle of the
    ''' system DragSize centred on the mouse-down point. With a size of 4x4 and a press at (100,50),
    ''' the rectangle covers x 98 to 101, so moving to (103,50) starts it.
    ''' </summary>
    Private Sub GridDetallesView_MouseMove(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseMove

        If bMoverLineasActivado = False Then
            Exit Sub
        End If

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            If e.Button = MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then
                Dim dragSize As Size = SystemInformation.DragSize
                Dim dragRect As New System.Drawing.Rectangle(New Point(CType(downHitInfo.HitPoint.X - dragSize.Width / 2, Int32), CType(downHitInfo.HitPoint.Y - dragSize.Height / 2, Int32)), dragSize)
                If Not dragRect.Contains(New System.Drawing.Point(e.X, e.Y)) Then
                    _dragRowCursor = _imageHelper.GetDragCursor(downHitInfo.RowHandle, e.Location)
                    ' DoDragDrop blocks until the drop ends, and downHitInfo is then cleared so a
                    ' later move cannot start a second drag; any exception here is ignored.
                    view.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                    downHitInfo = Nothing
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
