' Stand-in for DevExpress (area Grid): DevExpress.XtraGrid.Views.Tile (TileView), with TileViewColumn.
' A tile view is a column view: GridControl lists its rows as it does a grid's; a click on a row raises the tile events.
Imports DevExpress.Utils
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
    End Enum
    Public Enum HighlightFocusedTileStyle
        [Default]
        None
        Border
        Content
        UseTemplate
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
        Public Property CheckedColumn As GridColumn
        Public Property BackgroundImageColumn As GridColumn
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
        Public Property HtmlElement As Object
        Public Sub New(ByVal it As TileViewItem, ByVal elemento As Object)
            Item = it : RowHandle = it.RowHandle : HtmlElement = elemento
        End Sub
    End Class
    Public Delegate Sub TileViewItemCustomizeEventHandler(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)

    Public Class TileViewHtmlElementMouseEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HtmlElement As Object
        Public ReadOnly Property MouseArgs As MouseEventArgs
        Public Sub New(ByVal h As Integer, ByVal elemento As Object, ByVal e As MouseEventArgs)
            RowHandle = h : HtmlElement = elemento : MouseArgs = e
        End Sub
    End Class

    Partial Public Class TileView
        Inherits Base.ColumnView
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property OptionsHtmlTemplate As New TileViewOptionsHtmlTemplate
        Public ReadOnly Property OptionsDragDrop As New TileViewOptionsDragDrop
        Public ReadOnly Property OptionsView As New Grid.GridOptionsView With {.ShowGroupPanel = False, .ShowIndicator = False}
        Public ReadOnly Property ColumnSet As New TileViewColumns
        Public ReadOnly Property TileTemplate As New DXCollection(Of TileViewItemElement)
        Public ReadOnly Property Appearance As New Grid.GridViewAppearances
        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemDoubleClick As TileViewItemClickEventHandler
        Public Event ItemRightClick As TileViewItemClickEventHandler
        Public Event ItemPress As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler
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
