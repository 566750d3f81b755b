' Styles the cells of the invoice-detail banded grid, lets the user reorder lines by dragging
' them, and handles the client address and bank buttons. The cell-style handler applies a chain of
' rules, and later assignments override earlier ones. Dragging runs MouseDown, then MouseMove,
' then DragOver and GiveFeedback, then DragDrop, with downHitInfo carried between them as the drag
' payload. MouseMove, DragOver and DragDrop do nothing unless bMoverLineasActivado is set. A drop
' becomes repeated swaps of OrderFieldName values between neighbouring rows, and then every row is
' renumbered from 1. The address and bank buttons need a nonzero client code and a bar mode other
' than CONSULTAS; they reload the lookup and then show a summary of the selected row.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Frames
Imports DevExpress.LookAndFeel

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rules run in sequence and each may overwrite colours set by an earlier one, so order decides
    ''' precedence. For strDescripcion, the green of an edited cell beats the batch yellow, the lot
    ''' oranges beat both, and the row's own stored colours at the end win over everything.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle

        Dim vist = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "bolLote")) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' The data source index is passed rather than the row handle, so the highlight follows the
        ' underlying record even when the view is sorted differently.
        If CellExists(GridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If
        If objFunciones.QuitarNulo(vist.GetRowCellValue(e.RowHandle, "sNumAlbaran")) <> "" Then
            If e.Column.FieldName = "strReferencia" Then
                ' Only these two palette names change the reference text; under any other palette
                ' the reference keeps its default colour and is not bolded.
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.ForeColor = Color.Black
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
            End If
        End If

        ' A lot id with no lot text paints dark orange and a lot text paints orange; they cannot
        ' both apply, because one rule needs strLote empty and the other needs it non-empty.
        If objFunciones.QuitarNulo(vist.GetRowCellValue(e.RowHandle, "strLote")) = "" And
            CInt(objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If objFunciones.QuitarNulo(vist.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = OrderFieldName Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' A zero amount is drawn gray on gray, which hides the 0; rows whose reference is exactly
        ' "." keep their zero visible.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(vist.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        e.Appearance.BackColor2 = Color.Gray
                        e.Appearance.BackColor = Color.Gray
                        e.Appearance.ForeColor = Color.Gray
                    End If
                End If
            End If
        End If

        ' Both expense-discount columns turn gold only while chkGastosGenerales is checked at
        ' paint time.
        If e.Column.FieldName = "numPorDtoGasto1" Or
            e.Column.FieldName = "numPorDtoGasto2" Then
            If chkGastosGenerales.Checked Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "strDescripcion" Then

            ' Style flags are accumulated with +=, so several can combine; for example, bolNegrita
            ' and bolSubRayado together give bold underlined text.
            If objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "bolNegrita")) Then
                e.Appearance.FontStyleDelta += FontStyle.Bold
            End If

            If objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "bolSubRayado")) Then
                e.Appearance.FontStyleDelta += FontStyle.Underline
            End If

            If objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "bolTachado")) Then
                e.Appearance.FontStyleDelta += FontStyle.Strikeout
            End If

            If objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "bolItalica")) Then
                e.Appearance.FontStyleDelta += FontStyle.Italic
            End If

            ' A custom font is applied only when both a font name and a nonzero size are stored.
            If objFunciones.QuitarNulo(vist.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = FuenteDescri(CStr(vist.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(vist.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            ' The stored number is used as an ARGB value; zero means no colour, and the value
            ' -16777220 is also passed over and leaves the foreground unchanged.
            If CInt(objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim i As Long = objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "numColorFuente"))
                If i <> -16777220 Then
                    e.Appearance.ForeColor = Color.FromArgb(CInt(i))
                End If
            End If

            ' Setting BackColor2 to the same value makes any gradient render as the solid stored
            ' colour.
            If CInt(objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim i As Integer = objFunciones.QuitarNuloN(vist.GetRowCellValue(e.RowHandle, "numColorFondo"))
                e.Appearance.BackColor = Color.FromArgb(i)
                e.Appearance.BackColor2 = Color.FromArgb(i)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every row gets a white background with alpha 10 out of 255, so it is almost fully
    ''' transparent.
    ''' </summary>
    Private Sub GridDetallesView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridDetallesView.RowStyle
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)
    End Sub

    ''' <summary>
    ''' Linear scan of modifiedCells; an entry matches when it holds the same column object and its
    ''' RowHandle equals the index passed in.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim cell = modifiedCells.Where(Function(c) c.Column Is col AndAlso c.RowHandle = sourceRowIndex).FirstOrDefault()
        Return cell IsNot Nothing
    End Function

    ''' <summary>
    ''' downHitInfo is cleared only after DoDragDrop returns in MouseMove, so during the drag loop
    ''' this swaps the system cursor for the row image built there.
    ''' </summary>
    Private Sub GridDetalles_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles GridDetalles.GiveFeedback
        If downHitInfo Is Nothing Then
            Exit Sub
        End If
        e.UseDefaultCursors = False
        Cursor.Current = _dragRowCursor
    End Sub
    Private Sub GridDetallesView_MouseUp(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseUp
        downHitInfo = Nothing
    End Sub

    ''' <summary>
    ''' The old hit info is cleared first, so a press outside a row can never reuse a stale one.
    ''' Presses with Ctrl, Shift or Alt held never arm a drag, and only a left click on a valid data
    ''' row is recorded.
    ''' </summary>
    Private Sub GridDetallesView_MouseDown(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseDown

        Dim view As GridView = TryCast(sender, GridView)
        downHitInfo = Nothing
        Dim hitInfo As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))
        If Control.ModifierKeys <> Keys.None Then
            Return
        End If
        If e.Button = MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> GridControl.InvalidRowHandle Then
            downHitInfo = hitInfo
        End If
    End Sub

    Private Sub GridDetallesView_MouseMove(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseMove

        If bMoverLineasActivado = False Then Exit Sub

        Dim view As GridView = TryCast(sender, GridView)
        Try
            If e.Button = MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then

                ' The drag starts only once the pointer leaves the system drag rectangle centred
                ' on the press point; with a 4x4 DragSize and a press at (100,50), the rectangle
                ' starts at (98,48).
                Dim dragSize As Size = SystemInformation.DragSize
                Dim dragRect As New Rectangle(New Point(CInt(downHitInfo.HitPoint.X - dragSize.Width / 2), CInt(downHitInfo.HitPoint.Y - dragSize.Height / 2)), dragSize)
                If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                    _dragRowCursor = _imageHelper.GetDragCursor(downHitInfo.RowHandle, e.Location)
                    ' DoDragDrop blocks until the drop or cancel, and clearing downHitInfo
                    ' afterwards ends the custom cursor.
                    view.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                    downHitInfo = Nothing
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridDetalles_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles GridDetalles.DragOver

        If bMoverLineasActivado = False Then Exit Sub

        Dim gc As GridControl = DirectCast(sender, GridControl)
        Dim pt As New Point(e.X, e.Y)
        pt = gc.PointToClient(pt)
        Dim view As GridView = TryCast(gc.GetViewAt(pt), GridView)
        If view Is Nothing Then
            Return
        End If
        ' Определите объект, в котором перетаскиваемая строка находится
        Dim hi As GridHitInfo = view.CalcHitInfo(pt)
        ' Hovering the empty area below the rows targets DataRowCount, one past the last index;
        ' with 10 rows the target is 10.
        If hi.HitTest = GridHitTest.EmptyRow Then
            DropTargetRowHandle = view.DataRowCount
        Else
            DropTargetRowHandle = hi.RowHandle
        End If

        ' The auto-scroll helper runs unless the target is a valid row and string data is present
        ' in the payload.
        If DropTargetRowHandle >= 0 AndAlso e.Data.GetDataPresent(GetType(String)) Then
        Else
            autoScrollHelper.ScrollIfNeeded()
        End If
        ' The effect stays None, so dropping is refused, unless the payload is a BandedGridHitInfo
        ' and the pointer is over a row other than the dragged one.
        e.Effect = DragDropEffects.None
        ' Измените эффект перетаскивания для перетаскиваемой строки
        Dim data = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        If data IsNot Nothing Then
            If hi.InRow AndAlso hi.RowHandle <> data.RowHandle Then
                e.Effect = DragDropEffects.Move
            End If
        End If

    End Sub

    Private Sub GridDetalles_DragDrop(sender As Object, e As DragEventArgs) Handles GridDetalles.DragDrop
        If bMoverLineasActivado = False Then Exit Sub

        Dim gc As GridControl = TryCast(sender, GridControl)
        Dim baseView As BandedGridView = TryCast(gc.MainView, BandedGridView)

        Dim source = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        Dim target As BandedGridHitInfo = baseView.CalcHitInfo(gc.PointToClient(New Point(e.X, e.Y)))

        Dim sourceRow As Integer = source.RowHandle
        Dim targetRow As Integer = target.RowHandle

        ' The target is the row under the drop point, and MoveRow turns the gap between the two
        ' rows into single-step swaps.
        MoveRow(sourceRow, targetRow)

        GridDetallesView.BeginSort() 'para que el renombrado de líneas no resulte confuso (visualmente)
        Dim row As Integer
        ' Each visible row gets its position plus one as its order value; for example, four rows
        ' become 1, 2, 3, 4, which closes any gaps left by the swaps.
        For row = 0 To GridDetallesView.RowCount - 1
            Dim dataRow = GridDetallesView.GetDataRow(row)
            dataRow(OrderFieldName) = row + 1
        Next
        GridDetallesView.RefreshData()
        GridDetallesView.EndSort()

    End Sub

    ''' <summary>
    ''' Setting the value invalidates the view, so it repaints for the new drop target on every
    ''' DragOver.
    ''' </summary>
    Private Property DropTargetRowHandle() As Integer
        Get
            Return dropTargetRowHandle_Renamed
        End Get
        Set(value As Integer)
            dropTargetRowHandle_Renamed = value
            GridDetallesView.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' MoveRow passes its arguments swapped, so sourceRow here is the drop target and targetRow is
    ''' the dragged row. Dragging row 5 onto row 2 gives 5-2 = 3 upward swaps, and focus ends on row
    ''' 2.
    ''' </summary>
    Private Sub Arriba(sourceRow As Integer, targetRow As Integer)
        Dim totalLineas As Integer = targetRow - sourceRow
        Dim i As Integer
        For i = 1 To totalLineas
            LineaArriba()
        Next
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow
    End Sub

    ''' <summary>
    ''' Arguments arrive swapped from MoveRow. Dragging row 2 onto row 5 gives 5-2-1 = 2 downward
    ''' swaps, so the line lands at row 4, just above the drop row, and focus is set to 4.
    ''' </summary>
    Private Sub Abajo(sourceRow As Integer, targetRow As Integer)
        Dim totalLineas As Integer = sourceRow - targetRow - 1
        Dim i As Integer
        For i = 1 To totalLineas
            LineaAbajo()
        Next
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow - 1
    End Sub

    ''' <summary>
    ''' Works on the focused row rather than a parameter, so repeated calls keep moving the same
    ''' line as focus follows it up. The first row and an empty grid are left unchanged.
    ''' </summary>
    Private Sub LineaArriba()
        With GridDetallesView
            Dim strCampoPosicion As String = OrderFieldName
            If GridDetallesView.RowCount = 0 Then Exit Sub
            '
            .GridControl.Focus()
            Dim intFila = .FocusedRowHandle
            '
            If intFila > 0 Then
                Dim rowTo = .GetDataRow(intFila)
                Dim rowFrom = .GetDataRow(intFila - 1)
                Dim x = rowTo(strCampoPosicion)
                Dim y = rowFrom(strCampoPosicion)
                rowTo(strCampoPosicion) = y
                rowFrom(strCampoPosicion) = x
                .FocusedRowHandle = intFila - 1
                '
                Dim lngTopIndex As Int32 = GridDetallesView.TopRowIndex
                Dim lngFocusedHandle As Int32 = GridDetallesView.FocusedRowHandle
                GridDetallesView.FocusedRowHandle = lngFocusedHandle
                GridDetallesView.TopRowIndex = lngTopIndex
            End If
        End With
    End Sub

    Private Sub LineaAbajo()
        With GridDetallesView
            Dim strCampoPosicion As String = OrderFieldName
            If GridDetallesView.RowCount = 0 Then Exit Sub
            '
            .GridControl.Focus()
            Dim intFila = .FocusedRowHandle
            '
            If intFila < .DataRowCount - 1 Then
                Dim rowTo = .GetDataRow(intFila)
                Dim rowFrom = .GetDataRow(intFila + 1)
                Dim x = rowTo(strCampoPosicion)
                Dim y = rowFrom(strCampoPosicion)
                rowTo(strCampoPosicion) = y
                rowFrom(strCampoPosicion) = x
                .FocusedRowHandle = intFila + 1
                '
                Dim lngTopIndex As Int32 = GridDetallesView.TopRowIndex
                Dim lngFocusedHandle As Int32 = GridDetallesView.FocusedRowHandle
                GridDetallesView.FocusedRowHandle = lngFocusedHandle
                GridDetallesView.TopRowIndex = lngTopIndex
            End If
        End With
    End Sub

    ''' <summary>
    ''' A drop on the same row does nothing; otherwise the direction is chosen by comparing the two
    ''' handles.
    ''' </summary>
    Private Sub MoveRow(sourceRow As Integer, targetRow As Integer)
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

    Private Sub btnDomicilios_Click(sender As System.Object, e As System.EventArgs) Handles btnDomicilios.Click
        ' A null code becomes "" through If, and Val("") is 0, so an empty client also exits here.
        If Val(If(txtCodigo.EditValue, "").ToString()) = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If
        Dim strNomMesaje As String = "DOMICILIOS CLIENTES"
        CargarDomicilios("DomEnvioClien", "numIdDomEnvio", slueDomiEnvio.EditValue, strNomMesaje, "Domicilio del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        Dim LineaFila = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
        If LineaFila Is Nothing Then
            txtInfoDomicilio.Text = ""
            Exit Sub
        End If
        ' Columns 1, 3, 4, 5 and 6 of the selected lookup row are read by position and joined with
        ' three spaces, so the summary depends on the column order of the loaded address data.
        txtInfoDomicilio.Text = objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(1))
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(3))
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(4))
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(5))
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(6))
    End Sub

    Private Sub btnBanco_Click(sender As System.Object, e As System.EventArgs) Handles btnBanco.Click

        ' Unlike the address button, this converts EditValue directly with CInt.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If
        Dim strNomMesaje As String = "BANCOS CLIENTES"
        CargarBancos("BancosClientes", "numId", slueIdBanco.EditValue, strNomMesaje, "Bancos del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")
        Dim LineaFila = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If LineaFila Is Nothing Then
            txtInfoBanco.Text = ""
            Exit Sub
        End If
        ' The bank summary is built from columns 1 and 2 of the selected row, joined with three
        ' spaces.
        txtInfoBanco.Text = objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(1))
        txtInfoBanco.Text = txtInfoBanco.Text & "   " & objFunciones.QuitarNulo(DirectCast(LineaFila, DataRowView).Row.ItemArray(2))

    End Sub

End Class
