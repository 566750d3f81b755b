' Stand-in for DevExpress (area Grid): DevExpress.XtraGrid.Views.Tile (TileView), with TileViewColumn.
' A tile view is a column view: GridControl lists its rows as it does a grid's; a click on a row raises the tile events.
' Each element of the tile's html template with an onclick is a button column; its click raises HtmlElementMouseClick and
' calls that method on the control that holds the grid.
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Columns
    Public Class TileViewColumn
        Inherits GridColumn
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile
    Public Enum TileViewLayoutMode
        [Default]
        List
        Kanban
        Table
    End Enum
    Public Enum HighlightFocusedTileStyle
        [Default]
        None
        Border
        Content
        UseTemplate
        UseFocusBorderColor
        UseFocusedStateAppearance
        Fill
    End Enum

    Public Class TileViewOptionsTiles
        Public Property RowCount As Integer
        Public Property ColumnCount As Integer
        Public Property Padding As Padding
        Public Property ItemPadding As Padding
        Public Property GroupTextPadding As Padding
        Public Property ItemSize As Size = New Size(200, 100)
        Public Property IndentBetweenItems As Integer
        Public Property IndentBetweenGroups As Integer
        Public Property HighlightFocusedTileStyle As HighlightFocusedTileStyle
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property VerticalContentAlignment As VertAlignment
    End Class
    Public Class TileViewOptionsHtmlTemplate
        Public Property ItemAutoHeight As Boolean
    End Class
    Public Class TileViewOptionsDragDrop
        Public Property AllowDrag As Boolean
    End Class
    Public Class TileViewColumns
        Public Property GroupColumn As GridColumn
    End Class

    Public Class TileViewItemElement
        Inherits XtraEditors.TileItemElement
        Public Property Column As GridColumn
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property RowIndex As Integer
        Public Property ColumnIndex As Integer
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public Property TextLocation As Point
    End Class

    Public Class TileViewItem
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public Sub New(ByVal h As Integer)
            RowHandle = h
        End Sub
    End Class

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As TileViewItem
        Public Sub New(ByVal it As TileViewItem)
            Item = it
        End Sub
    End Class
    Public Delegate Sub TileViewItemClickEventHandler(ByVal sender As Object, ByVal e As TileViewItemClickEventArgs)

    Public Class TileViewItemCustomizeEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Item As TileViewItem
        Public Property HtmlElement As DxHtmlElement
        Public Sub New(ByVal it As TileViewItem, ByVal elemento As DxHtmlElement)
            Item = it : RowHandle = it.RowHandle : HtmlElement = elemento
        End Sub
    End Class
    Public Delegate Sub TileViewItemCustomizeEventHandler(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)

    Public Class TileViewHtmlElementMouseEventArgs
        Inherits DxHtmlElementMouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HtmlElement As DxHtmlElement
        Public ReadOnly Property Row As Object
        Public Sub New(ByVal h As Integer, ByVal fila As Object, ByVal elemento As DxHtmlElement, ByVal e As MouseEventArgs)
            MyBase.New(elemento, e)
            RowHandle = h : Row = fila : HtmlElement = elemento
        End Sub
    End Class

    Namespace ViewInfo
        Public Class TileViewHitInfo
            Public Property RowHandle As Integer = GridControl.InvalidRowHandle
            Public Property HitPoint As Point
            Public ReadOnly Property InItem As Boolean
                Get
                    Return RowHandle >= 0
                End Get
            End Property
        End Class
    End Namespace

    Partial Public Class TileView
        Inherits Base.ColumnView
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property OptionsHtmlTemplate As New TileViewOptionsHtmlTemplate
        Public ReadOnly Property OptionsDragDrop As New TileViewOptionsDragDrop
        Public ReadOnly Property OptionsView As New Grid.GridOptionsView With {.ShowGroupPanel = False, .ShowIndicator = False}
        Public ReadOnly Property ColumnSet As New TileViewColumns
        Public ReadOnly Property TileTemplate As New DXCollection(Of TileViewItemElement)
        Public ReadOnly Property Appearance As New Grid.GridViewAppearances
        Public ReadOnly Property TileHtmlTemplate As New HtmlTemplate
        Public ReadOnly Property TileRows As New DXCollection(Of XtraEditors.TableLayout.TableRowDefinition)
        Public ReadOnly Property TileColumns As New DXCollection(Of XtraEditors.TableLayout.TableColumnDefinition)
        Public Property HtmlImages As Object
        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemDoubleClick As TileViewItemClickEventHandler
        Public Event ItemRightClick As TileViewItemClickEventHandler
        Public Event ItemPress As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler
        Public Event HtmlElementMouseClick(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Private tablaEnlazada As DataGridView
        ''' <summary>
        ''' The hit row comes from the base grid's hit test. The result carries only the point and
        ''' that row: InItem is true for any row handle of zero or more.
        ''' </summary>
        Public Shadows Function CalcHitInfo(ByVal p As Point) As ViewInfo.TileViewHitInfo
            Return New ViewInfo.TileViewHitInfo With {.HitPoint = p, .RowHandle = MyBase.CalcHitInfo(p).RowHandle}
        End Function
        Public Shadows Function CalcHitInfo(ByVal x As Integer, ByVal y As Integer) As ViewInfo.TileViewHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function
        ' Cada fila que se muestra es un mosaico: se avisa para que el formulario lo personalice
        Friend Sub AvisarMosaico(ByVal h As Integer)
            RaiseEvent ItemCustomize(Me, New TileViewItemCustomizeEventArgs(New TileViewItem(h), Analizar(TileHtmlTemplate.Template, GetRow(h))))
        End Sub
        ' Una columna de botón por elemento de la plantilla con onclick, tras las columnas de la vista
        Friend Sub AñadirElementos(ByVal t As DataGridView)
            ' In DevExpress, template elements are drawn inside each tile. Here each element with
            ' an onclick becomes a button column of the table instead, named and captioned by its
            ' id, or by its onclick text when it has no id.
            For Each el In Analizar(TileHtmlTemplate.Template).Todos().Where(Function(x) x.OnClick <> "")
                t.Columns.Add(New DataGridViewButtonColumn With {.Name = If(el.Id <> "", el.Id, el.OnClick), .HeaderText = "", .Text = If(el.Id <> "", el.Id, el.OnClick),
                    .UseColumnTextForButtonValue = True, .Tag = el, .Width = 80})
            Next
            If tablaEnlazada Is t Then Return
            tablaEnlazada = t
            AddHandler t.CellContentClick, Sub(s, e)
                                               Dim el = TryCast(t.Columns(e.ColumnIndex).Tag, DxHtmlElement)
                                               If el Is Nothing OrElse Not IsValidRowHandle(e.RowIndex) Then Return
                                               Dim args As New TileViewHtmlElementMouseEventArgs(e.RowIndex, GetRow(e.RowIndex), Analizar(TileHtmlTemplate.Template, GetRow(e.RowIndex)).Todos().First(Function(x) x.OnClick = el.OnClick AndAlso x.IdPlantilla = el.IdPlantilla),
                                                                                                DXMouseEventArgs.GetMouseArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                                               RaiseEvent HtmlElementMouseClick(Me, args)
                                               LlamarOnClick(GridControl.Parent, el.OnClick, Me, args)
                                           End Sub
        End Sub
        Friend Overrides Function CrearColumna() As GridColumn
            Return New TileViewColumn
        End Function
        ' Pulsación sobre la fila h: 0 pulsar, 1 clic, 2 doble clic, 3 botón derecho
        Friend Sub AvisarTile(ByVal h As Integer, ByVal n As Integer)
            If Not IsValidRowHandle(h) Then Return
            Dim e As New TileViewItemClickEventArgs(New TileViewItem(h))
            Select Case n
                Case 0 : RaiseEvent ItemPress(Me, e)
                Case 1 : RaiseEvent ItemClick(Me, e)
                Case 2 : RaiseEvent ItemDoubleClick(Me, e)
                Case 3 : RaiseEvent ItemRightClick(Me, e)
            End Select
        End Sub
    End Class
End Namespace
