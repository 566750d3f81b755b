' Paints each cell of the detail grid from the values of its row, and lets lines be reordered by
' dragging one row onto another while bMoverLineasActivado is set. A drag begins in MouseDown,
' which records the pressed row in downHitInfo. MouseMove starts it once the pointer leaves the
' system drag rectangle, DragOver decides whether a drop is allowed, and DragDrop completes it.
' The move is done one step at a time by swapping the nNumLineaDocumento values of the focused row
' and its neighbour, after which every row is renumbered from 1 in display order. A separate
' button handler opens address maintenance for the current supplier code and shows the chosen
' address in a text box.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones para mover lineas"


    ''' <summary>
    ''' Order column for the detail lines: LineaArriba and LineaAbajo swap its values, a drop
    ''' rewrites it as 1..RowCount, and its cells are painted cyan.
    ''' </summary>
    Private Const OrderFieldName As String = "nNumLineaDocumento"
#End Region

#Region "Eventos Detalles"

    ''' <summary>
    ''' Rules run in sequence and a later match overwrites colours set by an earlier one. For
    ''' strDescripcion the order of precedence is lot-flag yellow, edited-cell green, dark orange,
    ''' orange, and finally the row's own font and colour fields.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle

        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        ' Only in edit mode with availability control on and rental checked are the start and end
        ' dates greyed, and only for rows whose served quantity is above 0.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            'INTEGRACION TPV
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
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

        If CType(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolLote")), Boolean) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' CellExists is given the data-source index rather than the visible handle, so the green
        ' mark on an edited cell stays with the same record when the view is sorted or filtered.
        If CellExists(GridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        'Marcar la referencia: Verde absorbido
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "sNumPedido")) <> "" Then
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

        'visualización del lote al que pertenece este componente, 
        'Color Naranja, si no es un descompuesto
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) = "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            ' Dark orange applies only when the row has no lot text but nIdLoteCon is above 0; a
            ' row with lot text falls to the orange rule below instead.
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' Runs after the bolLote rule, so orange replaces that yellow whenever the row also has
        ' lot text.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = OrderFieldName Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' Painting fore and back colour the same gray makes a zero amount unreadable; a row whose
        ' reference is "." keeps showing its zero.
        If e.Column.FieldName = "numImporte" Then
            'CARGUE, Si hay importe pero es referencia incluida en kit
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then ' y numImporte No tiene precio
                    If e.Column.FieldName = "numImporte" Then
                        e.Appearance.BackColor2 = Color.Gray
                        e.Appearance.BackColor = Color.Gray
                        e.Appearance.ForeColor = Color.Gray
                    End If
                End If
            End If
        End If


        If e.Column.FieldName = "strDescripcion" Then

            ' Each flag adds its own FontStyle bit to FontStyleDelta, so flags combine; for
            ' example, bolNegrita and bolItalica together give Bold plus Italic.
            If CType(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolNegrita")), Boolean) Then
                e.Appearance.FontStyleDelta += FontStyle.Bold
            End If

            If CType(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolSubRayado")), Boolean) Then
                e.Appearance.FontStyleDelta += FontStyle.Underline
            End If

            If CType(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolTachado")), Boolean) Then
                e.Appearance.FontStyleDelta += FontStyle.Strikeout
            End If

            If CType(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolItalica")), Boolean) Then
                e.Appearance.FontStyleDelta += FontStyle.Italic
            End If


            ' A custom font is used only when both a font name and a non-zero size are stored; if
            ' either is missing, the grid font is kept.
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = FuenteDescri(CStr(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")),
                                                                              CInt(View.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            ' Zero means no stored colour. The value -16777220 is also skipped, which leaves the
            ' fore colour from the rules above.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim value As Long
                value = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))
                If value <> -16777220 Then
                    e.Appearance.ForeColor = Color.FromArgb(value)
                End If
            End If

            ' A non-zero stored background fills both gradient colours, so it overrides every
            ' earlier background on the description cell.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim value As Integer
                value = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))
                e.Appearance.BackColor = Color.FromArgb(value)
                e.Appearance.BackColor2 = Color.FromArgb(value)
            End If

        End If


    End Sub
    ''' <summary>
    ''' An alpha of 10 makes the row background an almost fully transparent white.
    ''' </summary>
    Private Sub GridDetallesView_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridDetallesView.RowStyle
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)

    End Sub
    ''' <summary>
    ''' Matches modifiedCells entries by their RowHandle field and by the same column object, so an
    ''' entry for another column on the same row does not count.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim lc = modifiedCells.Where(Function(x) x.RowHandle = sourceRowIndex AndAlso x.Column Is col).FirstOrDefault()

        Return lc IsNot Nothing
    End Function

    ''' <summary>
    ''' downHitInfo stays set for the whole DoDragDrop call in MouseMove, so the custom row cursor
    ''' replaces the default ones only during a drag started from this grid.
    ''' </summary>
    Private Sub GridDetalles_GiveFeedback(sender As Object, ByVal e As GiveFeedbackEventArgs) Handles GridDetalles.GiveFeedback
        If downHitInfo Is Nothing Then
            Return
        End If

        e.UseDefaultCursors = False
        Cursor.Current = _dragRowCursor
    End Sub

    ''' <summary>
    ''' Clears the pending press, so a later mouse move cannot start a drag without a new press.
    ''' </summary>
    Private Sub GridDetallesView_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridDetallesView.MouseUp
        downHitInfo = Nothing
    End Sub

    ''' <summary>
    ''' The field is cleared first, so no drag is left pending after a press outside a row, on the
    ''' new-item row, with a modifier key held, or with a button other than the left one.
    ''' </summary>
    Private Sub GridDetallesView_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridDetallesView.MouseDown
        Dim View As GridView = TryCast(sender, GridView)
        downHitInfo = Nothing

        Dim hitInfo As GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
        If Control.ModifierKeys <> Keys.None Then
            Return
        End If
        If e.Button = MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            downHitInfo = hitInfo
        End If
    End Sub

    Private Sub GridDetallesView_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridDetallesView.MouseMove

        If Not bMoverLineasActivado Then Exit Sub

        Dim View As GridView = TryCast(sender, GridView)

        Try
            If e.Button = MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then
                Dim dragSize As Size = SystemInformation.DragSize
                ' The rectangle has the system drag size and is centred on the press point. The
                ' drag starts only once the pointer leaves it, so small jitters during a click do
                ' not begin a move.
                Dim dragRect As New Rectangle(New Point(downHitInfo.HitPoint.X - dragSize.Width / 2, downHitInfo.HitPoint.Y - dragSize.Height / 2), dragSize)

                If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                    _dragRowCursor = _imageHelper.GetDragCursor(downHitInfo.RowHandle, e.Location)
                    ' DoDragDrop blocks until the drop or cancel. The pressed row's hit info is
                    ' the drag data that DragOver and DragDrop read back by type.
                    View.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)

                    downHitInfo = Nothing
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridDetalles_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragOver

        If Not bMoverLineasActivado Then Exit Sub

        Dim grid As GridControl = DirectCast(sender, GridControl)

        Dim mousePt As Point = New Point(e.X, e.Y)
        mousePt = grid.PointToClient(mousePt)

        Dim view As GridView = TryCast(grid.GetViewAt(mousePt), GridView)
        If view Is Nothing Then
            Return
        End If
        Dim hitInfo As GridHitInfo = view.CalcHitInfo(mousePt)
        ' Over the empty area below the last row, the target becomes DataRowCount, one past the
        ' last data row; with 4 rows it becomes 4.
        If hitInfo.HitTest = GridHitTest.EmptyRow Then
            DropTargetRowHandle = view.DataRowCount
        Else
            DropTargetRowHandle = hitInfo.RowHandle
        End If

        ' Auto-scroll is skipped only when the target is a real row and the data holds a String. A
        ' row drag from MouseMove carries hit info rather than text, so it reaches ScrollIfNeeded.
        If DropTargetRowHandle >= 0 AndAlso e.Data.GetDataPresent(GetType(String)) Then
        Else
            autoScrollHelper.ScrollIfNeeded()
        End If

        ' The effect starts as None, so a drop is refused unless the data reads as
        ' BandedGridHitInfo and the pointer is over a row other than the dragged one.
        e.Effect = DragDropEffects.None

        Dim sourceHitInfo As BandedGridHitInfo = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        If sourceHitInfo IsNot Nothing Then
            If hitInfo.InRow AndAlso hitInfo.RowHandle <> sourceHitInfo.RowHandle Then
                e.Effect = DragDropEffects.Move
            End If
        End If
    End Sub

    Private Sub GridDetalles_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragDrop

        If Not bMoverLineasActivado Then Exit Sub

        Dim View = TryCast(sender, GridControl)
        Dim view2 As BandedGridView = TryCast(View.MainView, BandedGridView)
        Dim sourceHitInfo = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        ' This local downHitInfo shadows the field; it is the hit info at the drop point, and its
        ' RowHandle is the target row.
        Dim downHitInfo = view2.CalcHitInfo(View.PointToClient(New Point(e.X, e.Y)))

        Dim sourceRow = sourceHitInfo.RowHandle
        Dim targetRow = downHitInfo.RowHandle

        MoveRow(sourceRow, targetRow)

        ' BeginSort holds back resorting while every order value is rewritten. Without it, each
        ' assignment could resort the view mid-loop and GetDataRow(r) would walk a shifting order.
        GridDetallesView.BeginSort()

        ' Renumbers in display order starting at 1, leaving a gapless sequence; three rows get 1,
        ' 2 and 3.
        For r As Integer = 0 To GridDetallesView.RowCount - 1
            Dim row1 As System.Data.DataRow = GridDetallesView.GetDataRow(r)
            row1(OrderFieldName) = r + 1
        Next

        GridDetallesView.RefreshData()

        GridDetallesView.EndSort()

    End Sub

    ''' <summary>
    ''' Setting the drop target invalidates the view, so the grid repaints for the new target on
    ''' every DragOver.
    ''' </summary>
    Private Property DropTargetRowHandle() As Integer
        Get
            Return dropTargetRowHandle_Renamed
        End Get
        Set(ByVal value As Integer)
            dropTargetRowHandle_Renamed = value
            GridDetallesView.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' MoveRow passes the drop target as sourceRow and the dragged row as targetRow, so targetRow -
    ''' sourceRow is the positive number of upward steps. Dragging row 5 onto row 2 gives Arriba(2,
    ''' 5) and 3 steps, and focus ends on handle 2.
    ''' </summary>
    Private Sub Arriba(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim numLineas As Integer = targetRow - sourceRow

        For i = 1 To numLineas
            LineaArriba()
        Next

        RenumerarLineas(True)

        GridDetallesView.FocusedRowHandle = sourceRow

    End Sub

    ''' <summary>
    ''' Each LineaAbajo moves whichever row is focused and moves focus with it, so the repeated
    ''' calls carry the same row down, provided the dragged row holds focus when the loop starts.
    ''' </summary>
    Private Sub Abajo(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        ' Moving from row 2 to row 5 gives Abajo(5, 2), which makes 5 - 2 = 3 steps down.
        Dim numLineas As Integer = sourceRow - targetRow

        For i = 1 To numLineas
            LineaAbajo()
        Next

        RenumerarLineas(True)

        GridDetallesView.FocusedRowHandle = sourceRow

    End Sub

    ''' <summary>
    ''' Moves the focused row up one place by exchanging its order value with the row above; the
    ''' grid shows the move only when it is sorted by that column.
    ''' </summary>
    Private Sub LineaArriba()

        Dim vwDet As GridView
        vwDet = GridDetallesView

        Dim fieldName As String
        fieldName = OrderFieldName

        If GridDetallesView.RowCount = 0 Then Exit Sub

        ' Set focus to grid view
        vwDet.GridControl.Focus()

        Dim rowHandle As Integer = vwDet.FocusedRowHandle

        ' Handle 0 is the first row, and negative handles such as group or new-item rows are
        ' refused as well.
        If rowHandle <= 0 Then
            ' Already at the top, do nothing
            Return
        End If

        ' Get pointers to the rows being swapped
        Dim row1 As DataRow = vwDet.GetDataRow(rowHandle)
        Dim row2 As DataRow = vwDet.GetDataRow(rowHandle - 1)

        ' Get order field value of the row which will be moved up
        Dim valor1 = row1(fieldName)
        Dim valor2 = row2(fieldName)

        ' Swap the values between rows
        row1(fieldName) = valor2
        row2(fieldName) = valor1

        ' Focus follows the moved row, so the next call in Arriba's loop moves the same record
        ' again.
        vwDet.FocusedRowHandle = rowHandle - 1

        ' The top row index and focus are read after the focus change and assigned back, so the
        ' scroll position is set explicitly.
        Dim rowHandleTop As Integer = GridDetallesView.TopRowIndex
        Dim rowHandleFocus As Integer = GridDetallesView.FocusedRowHandle

        GridDetallesView.FocusedRowHandle = rowHandleFocus
        GridDetallesView.TopRowIndex = rowHandleTop

    End Sub

    ''' <summary>
    ''' Mirror of LineaArriba: it swaps the focused row's order value with the row below and moves
    ''' focus down with it.
    ''' </summary>
    Private Sub LineaAbajo()

        Dim vwDet As GridView
        vwDet = GridDetallesView

        Dim fieldName As String
        fieldName = OrderFieldName

        If GridDetallesView.RowCount = 0 Then Exit Sub

        ' Set focus to grid view
        vwDet.GridControl.Focus()

        Dim rowHandle As Integer = vwDet.FocusedRowHandle

        ' The last data row is DataRowCount - 1; neither it nor any handle beyond it can move
        ' further down.
        If rowHandle >= vwDet.DataRowCount - 1 Then
            ' Already at the bottom, do nothing
            Return
        End If

        ' Get pointers to the rows being swapped
        Dim row1 As DataRow = vwDet.GetDataRow(rowHandle)
        Dim row2 As DataRow = vwDet.GetDataRow(rowHandle + 1)

        ' Get order field value of the row which will be moved down
        Dim valor1 = row1(fieldName)
        Dim valor2 = row2(fieldName)

        ' Swap the values between rows
        row1(fieldName) = valor2
        row2(fieldName) = valor1

        vwDet.FocusedRowHandle = rowHandle + 1

        Dim rowHandleTop As Integer = GridDetallesView.TopRowIndex
        Dim rowHandleFocus As Integer = GridDetallesView.FocusedRowHandle

        GridDetallesView.FocusedRowHandle = rowHandleFocus
        GridDetallesView.TopRowIndex = rowHandleTop

    End Sub

    ''' <summary>
    ''' Equal handles mean the row was dropped on itself, so nothing moves. A lower source handle
    ''' means moving down and a higher one means moving up; both helpers take the target handle
    ''' first.
    ''' </summary>
    Private Sub MoveRow(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        If sourceRow = targetRow Then
            Return
        End If

        If sourceRow < targetRow Then
            Abajo(targetRow, sourceRow)
        End If
        If sourceRow > targetRow Then
            Arriba(targetRow, sourceRow)
        End If
    End Sub

#End Region
    Private Sub btnDomicilios_Click(sender As Object, e As EventArgs) Handles btnDomicilios.Click
        Dim strDomEnvio As String

        ' A zero or empty supplier code stops here, before any address maintenance is opened.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        ' New addresses can only be created in add or edit mode, so query mode shows a message and
        ' leaves.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If

        strDomEnvio = "DOMICILIOS PROVEEDORES"
        ' The address rows are filtered by numIdProve equal to the current code. The lookup is
        ' reloaded right after so that it includes any address just added.
        CargarDomicilios("DomRecoProv", "numIdDomReco", slueDomiEnvio.EditValue, strDomEnvio, "Domicilio del Proveedor", "El", CLng(txtCodigo.EditValue), slueNombre.Text, " WHERE numIdProve=" & CInt(txtCodigo.EditValue), "numIdProve", Me)

        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        Dim row As Object
        row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        ' With no row matching the selected key, the info text is emptied rather than left showing
        ' an earlier address.
        If row Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            ' The info text joins columns 1, 3, 4, 5 and 6 of the selected address row, with three
            ' spaces between each.
            txtInfoDomicilio.Text = CType(row, DataRowView).Row.ItemArray(1)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & CType(row, DataRowView).Row.ItemArray(3)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & CType(row, DataRowView).Row.ItemArray(4)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & CType(row, DataRowView).Row.ItemArray(5)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & CType(row, DataRowView).Row.ItemArray(6)
        End If

    End Sub

End Class
