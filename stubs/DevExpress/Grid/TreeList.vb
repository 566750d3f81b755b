' Stand-in for DevExpress (area Grid): DevExpress.XtraTreeList, the types that the program names (the gantt chart's tree cells).
Imports DevExpress.Utils

Namespace DevExpress.XtraTreeList
    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowOnlyInEditor
    End Enum

    Public Class CustomDrawNodeCellEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Node and Column are typed Object here; in DevExpress they are TreeListNode and
        ''' TreeListColumn.
        ''' </summary>
        Public ReadOnly Property Node As Object
        Public ReadOnly Property Column As Object
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Bounds As Rectangle
        Public Property Appearance As New AppearanceObject
        Public Property Handled As Boolean
        Public Sub New(ByVal nodo As Object, ByVal col As Object, ByVal valor As Object, ByVal r As Rectangle)
            Node = nodo : Column = col : CellValue = valor : Bounds = r
        End Sub
    End Class
    Public Delegate Sub CustomDrawNodeCellEventHandler(ByVal sender As Object, ByVal e As CustomDrawNodeCellEventArgs)
End Namespace
