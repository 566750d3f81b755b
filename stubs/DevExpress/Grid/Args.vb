' Stand-in for DevExpress (area Grid): event args and hit info of the grid views that the program handles.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowCellCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String
        Public Sub New(ByVal c As GraphicsCache, ByVal r As Rectangle, ByVal ap As AppearanceObject, ByVal h As Integer, ByVal col As GridColumn, ByVal valor As Object, ByVal texto As String)
            MyBase.New(c, r, ap)
            RowHandle = h : Column = col : CellValue = valor : DisplayText = texto
        End Sub
        ' Pinta la celda como lo haría la rejilla: fondo y texto con su apariencia
        Public Sub DefaultDraw()
            ' This paints only the background fill and plain text, without the cell's editor
            ' (check box, image, buttons), which the DevExpress default painting draws.
            If Handled Then Return
            If Appearance.Options.UseBackColor Then Graphics.FillRectangle(New SolidBrush(Appearance.BackColor), Bounds)
            TextRenderer.DrawText(Graphics, DisplayText, If(Appearance.Font, Control.DefaultFont), Bounds, If(Appearance.ForeColor.IsEmpty, SystemColors.ControlText, Appearance.ForeColor), TextFormatFlags.VerticalCenter)
            Handled = True
        End Sub
    End Class
    Public Delegate Sub RowCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

    Public Class RowObjectCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Property Info As ObjectInfoArgs
        Public Sub New(ByVal c As GraphicsCache, ByVal r As Rectangle, ByVal ap As AppearanceObject, ByVal h As Integer, ByVal info As ObjectInfoArgs)
            MyBase.New(c, r, ap)
            RowHandle = h : Me.Info = info
        End Sub
        Public Sub DefaultDraw()
            ' This draws nothing and only marks the event handled, unlike DevExpress, where
            ' DefaultDraw paints the row object.
            Handled = True
        End Sub
    End Class
    Public Delegate Sub RowObjectCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs)

    Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedColumn As GridColumn
        Public Sub New(ByVal actual As GridColumn)
            FocusedColumn = actual
        End Sub
    End Class
    Public Delegate Sub FocusedColumnChangedEventHandler(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs)

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Sub New(ByVal h As Integer, ByVal fila As Object)
            RowHandle = h : Row = fila
        End Sub
    End Class
    Public Delegate Sub FocusedRowObjectChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowObjectChangedEventArgs)

    Public Class CustomColumnSortEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public ReadOnly Property SortOrder As ColumnSortOrder
        Public Property Result As Integer
        Public Property Handled As Boolean
        Public Sub New(ByVal col As GridColumn, ByVal i1 As Integer, ByVal i2 As Integer)
            Column = col : ListSourceRowIndex1 = i1 : ListSourceRowIndex2 = i2 : SortOrder = col.SortOrder
        End Sub
    End Class
    Public Delegate Sub CustomColumnSortEventHandler(ByVal sender As Object, ByVal e As CustomColumnSortEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Enum GridHitTest
        None
        Row
        RowCell
        RowIndicator
        Column
        ColumnButton
        ColumnPanel
        GroupPanel
        GroupPanelColumn
        Footer
        RowFooter
        FilterPanel
        EmptyRow
        RowPreview
        RowGroupButton
        Band
        BandPanel
    End Enum

    ' Dónde cae un punto de la rejilla: fila, columna o cabecera
    Public Class GridHitInfo
        Public Property HitTest As GridHitTest = GridHitTest.None
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property HitPoint As Point
        Public Property View As Base.BaseView
        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.Row OrElse HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.RowIndicator OrElse HitTest = GridHitTest.RowPreview
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HitInfo As ViewInfo.GridHitInfo
        Public Property Handled As Boolean
        Public Sub New(ByVal e As MouseEventArgs, ByVal hi As ViewInfo.GridHitInfo)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            HitInfo = hi : RowHandle = hi.RowHandle
        End Sub
    End Class
    Public Delegate Sub RowClickEventHandler(ByVal sender As Object, ByVal e As RowClickEventArgs)

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property HitInfo As ViewInfo.GridHitInfo
        Public ReadOnly Property Point As Point
        Public Property Allow As Boolean = True
        Public Sub New(ByVal hi As ViewInfo.GridHitInfo, ByVal p As Point)
            HitInfo = hi : Point = p
        End Sub
    End Class
    Public Delegate Sub PopupMenuShowingEventHandler(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As XtraEditors.Repository.RepositoryItem
        Public Sub New(ByVal h As Integer, ByVal col As GridColumn, ByVal ri As XtraEditors.Repository.RepositoryItem)
            RowHandle = h : Column = col : RepositoryItem = ri
        End Sub
    End Class
    Public Delegate Sub CustomRowCellEditEventHandler(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs)

    Public Class CustomMasterRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property RelationIndex As Integer
        Public Sub New(ByVal h As Integer, ByVal rel As Integer)
            RowHandle = h : RelationIndex = rel
        End Sub
    End Class
    Public Delegate Sub CustomMasterRowEventHandler(ByVal sender As Object, ByVal e As CustomMasterRowEventArgs)

    Public Class CalcPreviewTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Property PreviewText As String
        Public Sub New(ByVal h As Integer, ByVal fila As Object, ByVal texto As String)
            RowHandle = h : Row = fila : PreviewText = texto
        End Sub
    End Class
    Public Delegate Sub CalcPreviewTextEventHandler(ByVal sender As Object, ByVal e As CalcPreviewTextEventArgs)
End Namespace

Namespace DevExpress.Data
    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum
    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property TotalValue As Object
        Public Property Item As Object
        Public Property RowHandle As Integer
    End Class
    Public Delegate Sub CustomSummaryEventHandler(ByVal sender As Object, ByVal e As CustomSummaryEventArgs)
End Namespace
