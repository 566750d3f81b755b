Imports System.Runtime.InteropServices ' Para: dllimport
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    Private Const OrderFieldName As String = "nNumLineaDocumento"

#End Region


    ''' <summary>
    ''' Later rules override earlier ones on the same cell. On strDescripcion, the lot colours and
    ''' numColorFondo win over the lot yellow and the modified-cell green. On the order column and
    ''' on zero amounts, cyan and gray win over green.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle

        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        'Cambio el Color de Fondo del Campo Fechas
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' Served rental dates are greyed only while editing, with availability control on and
            ' the rental box checked.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then
                    If e.Column.FieldName = "fecFechaInicio" Then
                        e.Appearance.BackColor = Color.LightGray
                    End If
                    If e.Column.FieldName = "fecFechaFin" Then
                        e.Appearance.BackColor = Color.LightGray
                    End If
                End If
            End If
        End If

        Dim irow As Integer = e.RowHandle
        Dim bolLote As Boolean = CBool(objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "bolLote")))
        If bolLote Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If


        ' modifiedCells keys its entries by data source row index, not by visible handle, so the
        ' highlight stays with the data row after sorting or reordering. modifiedCells must exist
        ' before the grid first paints.
        If CellExists(GridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        Dim strNumPedido As String = objFunciones.QuitarNulo(view.GetRowCellValue(irow, "sNumPedido"))
        If strNumPedido <> "" Then
            If e.Column.FieldName = "strReferencia" Then
                ' Only these two palettes restyle the reference; any other palette leaves it as
                ' is.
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

        'Cambio de Color de Fonde sin son líneas de Lote
        Dim strLote As String = objFunciones.QuitarNulo(view.GetRowCellValue(irow, "strLote"))
        Dim IdPlanifLoteCon As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "nIdLoteCon"))
        ' This rule and the next one never both apply, because one needs strLote empty and the
        ' other needs it filled.
        If strLote = "" And IdPlanifLoteCon > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'Cambio de Color de Fonde sin son líneas de Lote
        strLote = objFunciones.QuitarNulo(view.GetRowCellValue(irow, "strLote"))
        If strLote <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If

        End If

        If e.Column.FieldName = OrderFieldName Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        'Para que se ponga el importe a Cero
        If e.Column.FieldName = "numImporte" Then
            Dim strReferencia As String = objFunciones.QuitarNulo(view.GetRowCellValue(irow, "strReferencia"))

            ' A reference of "." is never greyed, even with a zero amount.
            If strReferencia <> "." Then
                If objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        ' The fore colour equals the back colour so the zero is hidden. BackColor2
                        ' is set as well so a gradient paints flat.
                        e.Appearance.BackColor2 = Color.Gray
                        e.Appearance.BackColor = Color.Gray
                        e.Appearance.ForeColor = Color.Gray
                    End If
                End If
            End If

        End If

        'Aquí se cambia la negrita que se tiene en la plantilla
        If e.Column.FieldName = "strDescripcion" Then
            If objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "bolNegrita")) Then
                ' Each flag adds its own style bit, so bold, underline, strikeout and italic can
                ' combine.
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            End If

            If objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "bolSubRayado")) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            End If

            If objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "bolTachado")) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            End If

            If objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "bolItalica")) Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic
            End If

            'Cambio la fuente y el tamaño
            If objFunciones.QuitarNulo(view.GetRowCellValue(irow, "strFuenteDescri")) <> "" _
                And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "numFuenteSize"))) <> 0 Then

                e.Appearance.Font = FuenteDescri(CStr(view.GetRowCellValue(irow, "strFuenteDescri")),
                                             CInt(view.GetRowCellValue(irow, "numFuenteSize")))
            End If

            'Cambio el Color de la Letra
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "numColorFuente"))) <> 0 Then
                Dim lColor As Long
                lColor = objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "numColorFuente"))

                ' Rows holding this value keep the default fore colour.
                If lColor <> -16777220 Then
                    ' The stored number is a packed ARGB value. For example, -16776961
                    ' (&HFF0000FF) is opaque blue, and 255 has alpha 0, so it paints fully
                    ' transparent.
                    e.Appearance.ForeColor = Color.FromArgb(lColor)
                End If
            End If

            'Cambio el Color de Fondo
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "numColorFondo"))) <> 0 Then
                Dim iColor As Integer
                iColor = objFunciones.QuitarNuloN(view.GetRowCellValue(irow, "numColorFondo"))

                ' Both back colours are set so a gradient appearance paints as a solid fill.
                e.Appearance.BackColor = Color.FromArgb(iColor)
                e.Appearance.BackColor2 = Color.FromArgb(iColor)

            End If
        End If

    End Sub

    Private Sub GridDetallesView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridDetallesView.RowStyle

        ' An alpha of 10 out of 255 makes this white about 4% opaque over the row.
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)  ' Adjust the color and alpha value as needed
    End Sub

    Private Function CellExists(sourceRowIndex As Integer, col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        ' The column is matched by reference, so an entry only matches the same GridColumn
        ' instance of this view.
        Dim foundCell As GridCell = modifiedCells.FirstOrDefault(Function(c) c.RowHandle = sourceRowIndex AndAlso c.Column Is col)
        Return foundCell IsNot Nothing
    End Function

    'Para que se pueda mover líneas con el cursor del ratón
    Private Sub GridDetalles_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles GridDetalles.GiveFeedback
        ' The custom cursor applies only to drags that started in this grid.
        If downHitInfo Is Nothing Then Return
        e.UseDefaultCursors = False
        Cursor.Current = _dragRowCursor
    End Sub

    ''' <summary>
    ''' To reset a DownHitInfoobject's value when a mouse button is released. This ensures that a drag-and-drop operation 
    ''' iscanceled if a mouse button is released.
    ''' To reset a DownHitInfoobject's value when a mouse button is released. This ensures that a drag-and-drop operation is canceled 
    ''' if a mouse button is released.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GridDetallesView_MouseUp(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseUp
        downHitInfo = Nothing
    End Sub

    ''' <summary>
    ''' To start a drag-and-drop operation if the user clicks a row and holds and moves the left mouse button.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GridDetallesView_MouseDown(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseDown
        Dim view As GridView = TryCast(sender, GridView)
        downHitInfo = Nothing

        Dim hitInfo As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))
        ' Any held modifier key leaves downHitInfo empty, so clicks used for multi-selection never
        ' start a drag.
        If Control.ModifierKeys <> Keys.None Then Return

        If e.Button = MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            downHitInfo = hitInfo
        End If
    End Sub
    Private Sub GridDetallesView_MouseMove(sender As Object, e As MouseEventArgs) Handles GridDetallesView.MouseMove

        If bMoverLineasActivado = False Then Exit Sub

        Dim view As GridView = TryCast(sender, GridView)

        Try

            If e.Button = MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then

                Dim dragSize As Size = SystemInformation.DragSize

                ' The drag starts only after the pointer leaves a DragSize rectangle centred on
                ' the press point. With a 4x4 drag size, that is 2 pixels either way.
                Dim dragRect As Rectangle = New Rectangle(New Point(CInt(downHitInfo.HitPoint.X - dragSize.Width / 2), CInt(downHitInfo.HitPoint.Y - dragSize.Height / 2)), dragSize)
                If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                    _dragRowCursor = _imageHelper.GetDragCursor(downHitInfo.RowHandle, e.Location)
                    ' DoDragDrop blocks until the drop ends. downHitInfo is cleared afterwards so
                    ' the next move does not start a second drag.
                    view.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                    downHitInfo = Nothing
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' To set DragDropEffects depending on data and its location over GridControl
    ''' 'To drop a dragged row into another grid and change the shape of the cursor when it is over a valid drop target.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GridDetalles_DragOver(sender As Object, e As DragEventArgs) Handles GridDetalles.DragOver

        If bMoverLineasActivado = False Then Exit Sub

        Dim control As GridControl = DirectCast(sender, GridControl)
        Dim controlPoint As Point = New Point(e.X, e.Y)
        controlPoint = control.PointToClient(controlPoint)

        Dim view As GridView = TryCast(control.GetViewAt(controlPoint), GridView)
        If view Is Nothing Then Return
        Dim info As GridHitInfo = view.CalcHitInfo(controlPoint)
        ' Dropping below the last row targets DataRowCount, which is one past the end.
        If info.HitTest = GridHitTest.EmptyRow Then
            DropTargetRowHandle = view.DataRowCount
        Else
            DropTargetRowHandle = info.RowHandle
        End If

        If DropTargetRowHandle >= 0 AndAlso e.Data.GetDataPresent(GetType(String)) Then
        Else
            autoScrollHelper.ScrollIfNeeded()
        End If

        e.Effect = DragDropEffects.None

        ' The drag data is stored under its runtime type. It is only found here because
        ' CalcHitInfo on this banded view returns a BandedGridHitInfo.
        Dim theHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)),
                                 DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)
        If theHitInfo Is Nothing Then Return

        ' A move is allowed only over a row other than the one being dragged. Everything else
        ' shows the no-drop cursor.
        If info.InRow AndAlso info.RowHandle <> theHitInfo.RowHandle Then
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    ''' <summary>
    ''' To handle the DragDrop event of an external grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GridDetalles_DragDrop(sender As Object, e As DragEventArgs) Handles GridDetalles.DragDrop

        If bMoverLineasActivado = False Then Exit Sub

        Dim control As GridControl = TryCast(sender, GridControl)
        Dim view As BandedGridView = TryCast(control.MainView, BandedGridView)

        Dim sourceHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)),
                                    DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)


        Dim targetPoint As Point = New Point(e.X, e.Y)
        targetPoint = control.PointToClient(targetPoint)
        Dim targetHitInfo As BandedGridHitInfo = view.CalcHitInfo(targetPoint)
        Dim sourceRowHandle As Integer = sourceHitInfo.RowHandle
        Dim targetRowHandle As Integer = targetHitInfo.RowHandle

        MoveRow(sourceRowHandle, targetRowHandle)
        ' Renumbering between BeginSort and EndSort stops the grid from re-sorting on every
        ' assignment. The order field ends up as 1..N in visible order; for example, three lines
        ' become 1, 2, 3. The visible index is used as a row handle, and both are the same only
        ' while the view is not grouped.
        GridDetallesView.BeginSort()
        For visibleIndex As Integer = 0 To GridDetallesView.RowCount - 1
            Dim row As DataRow = GridDetallesView.GetDataRow(visibleIndex)
            row.Item(OrderFieldName) = visibleIndex + 1
        Next
        GridDetallesView.RefreshData()
        GridDetallesView.EndSort()

    End Sub


    ''' <summary>
    ''' Create autoscrolling feature over grids and draw DropTargetRowHandle to indicate the target row
    ''' To create autoscroll feature. This enables you to scroll data if it is placed outside a grid 
    ''' view boundaries while dropping. This is especially useful for a target grid, wherein the 
    ''' number of rows typically exceeds the number of visible rows.
    ''' To draw a closein line that indicates a drop position for the target grid.
    ''' </summary>
    ''' <value>The drop target row handle_ renamed.</value>
    Private Property DropTargetRowHandle() As Integer
        Get
            Return dropTargetRowHandle_Renamed
        End Get
        Set(value As Integer)
            ' Invalidating repaints the view so the drop-target indicator follows the pointer.
            dropTargetRowHandle_Renamed = value
            GridDetallesView.Invalidate()
        End Set
    End Property

    ' Main processing routine to move a row
    Private Sub Arriba(sourceRow As Integer, targetRow As Integer)
        Dim NumDespla As Integer

        NumDespla = targetRow - sourceRow
        For i As Integer = 1 To NumDespla
            LineaArriba()
        Next

        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow

    End Sub
    Private Sub Abajo(sourceRow As Integer, targetRow As Integer)

        Dim NumDespla As Integer
        ' This is the handle distance. With a target handle of 5 and a dragged handle of 2, that
        ' gives 3 swaps.
        NumDespla = sourceRow - targetRow
        For i As Integer = 1 To NumDespla
            LineaAbajo()
        Next
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow


    End Sub

    'Sube una posición la línea seleccionada
    Private Sub LineaArriba()
        ' This acts on the focused row, so the dragged row must already be focused when a move
        ' starts. It only exchanges the two nNumLineaDocumento values. The rows change place on
        ' screen only when the view orders by that column.
        Dim view As GridView = GridDetallesView
        Dim campoOrden As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then Exit Sub

        view.GridControl.Focus()
        Dim index As Integer = view.FocusedRowHandle
        ' A focused handle of 0 is already the first line, and negative handles are not data rows,
        ' so nothing is swapped.
        If index <= 0 Then Exit Sub

        Dim row1 As DataRow = view.GetDataRow(index)
        Dim row2 As DataRow = view.GetDataRow(index - 1)
        Dim val1 As Object = row1(campoOrden)
        Dim val2 As Object = row2(campoOrden)
        row1(campoOrden) = val2
        row2(campoOrden) = val1
        view.FocusedRowHandle = index - 1

        Dim topRowIndex As Integer = GridDetallesView.TopRowIndex
        Dim focusedRow As Integer = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = focusedRow
        GridDetallesView.TopRowIndex = topRowIndex
    End Sub

    'Baja una posición la línea seleccionada
    Private Sub LineaAbajo()
        Dim view As GridView = GridDetallesView
        Dim campoOrden As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then Exit Sub

        view.GridControl.Focus()
        Dim index As Integer = view.FocusedRowHandle
        ' The last data row cannot move further down.
        If index >= view.DataRowCount - 1 Then Exit Sub

        Dim row1 As DataRow = view.GetDataRow(index)
        Dim row2 As DataRow = view.GetDataRow(index + 1)
        Dim val1 As Object = row1(campoOrden)
        Dim val2 As Object = row2(campoOrden)
        row1(campoOrden) = val2
        row2(campoOrden) = val1
        view.FocusedRowHandle = index + 1

        Dim topRowIndex As Integer = GridDetallesView.TopRowIndex
        Dim focusedRow As Integer = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = focusedRow
        GridDetallesView.TopRowIndex = topRowIndex
    End Sub

    Private Sub MoveRow(sourceRow As Integer, targetRow As Integer)
        If sourceRow = targetRow Then Return
        If sourceRow < targetRow Then
            ' The handles are passed swapped on purpose, so Abajo and Arriba receive the drop row
            ' first. Dragging row 2 onto row 5 calls Abajo(5, 2), which makes 5 - 2 = 3
            ' downward swaps. Dragging row 5 onto row 2 calls Arriba(2, 5), which makes 3 upward
            ' swaps.
            Abajo(targetRow, sourceRow)
        End If
        If sourceRow > targetRow Then
            Arriba(targetRow, sourceRow)
        End If
    End Sub

    Private Sub btnDomicilios_Click(sender As Object, e As EventArgs) Handles btnDomicilios.Click

        'Domicilio del Cliente
        Dim sNomDomicilio As String
        Dim numIdDomicilio As Long
        Dim IdCliente As Long

        ' With no supplier code there is nothing to attach an address to.
        If CInt(txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If

        ' Addresses can only be created in add or edit mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If


        sNomDomicilio = "DOMICILIOS PROVEEDORES"
        numIdDomicilio = slueDomiEnvio.EditValue
        IdCliente = txtCodigo.EditValue
        CargarDomicilios("DomRecoProv", "numIdDomReco", numIdDomicilio, sNomDomicilio,
                                    "Domicilio del Proveedor", "El", IdCliente, slueNombre.Text,
                                    " WHERE numIdProve=" & CInt(txtCodigo.EditValue), "numIdProve", Me)

        ' The lookup is reloaded so newly created addresses can be selected.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv",
                                   "Proveedor", "numIdDomReco", "numIdProve")


        Dim rowView = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
        If rowView Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            ' Columns 1, 3, 4, 5 and 6 of the lookup source are joined by position, and column 2
            ' is skipped. Reordering the lookup's columns changes this text.
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(1))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(3))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(4))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(5))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(6))
        End If

    End Sub

End Class
