' Stand-in for DevExpress (area Grid): members of GridControl and the views that part 003 and Funciones call.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid
    Partial Public Class GridControl
        Public ReadOnly Property Views As DXCollection(Of BaseView)
            Get
                Return ViewCollection
            End Get
        End Property
        ' Ratón de la tabla -> eventos de la vista
        Private Sub EnlazarRaton()
            AddHandler Tabla.MouseDown, Sub(s, e) If oVista IsNot Nothing Then oVista.AvisarRaton(0, e)
            AddHandler Tabla.MouseUp, Sub(s, e)
                                          If oVista Is Nothing Then Return
                                          oVista.AvisarRaton(1, e)
                                          Dim gv = TryCast(oVista, GridView)
                                          If gv IsNot Nothing AndAlso e.Button = MouseButtons.Right Then gv.AvisarMenu(New PopupMenuShowingEventArgs(gv.CalcHitInfo(e.Location), e.Location))
                                      End Sub
            AddHandler Tabla.MouseMove, Sub(s, e) If oVista IsNot Nothing Then oVista.AvisarRaton(2, e)
            AddHandler Tabla.CellMouseDown, Sub(s, e) If e.Button = MouseButtons.Left Then TryCast(oVista, Views.Tile.TileView)?.AvisarTile(e.RowIndex, 0)
            AddHandler Tabla.CellMouseClick, Sub(s, e) TryCast(oVista, Views.Tile.TileView)?.AvisarTile(e.RowIndex, If(e.Button = MouseButtons.Right, 3, 1))
            AddHandler Tabla.CellMouseDoubleClick, Sub(s, e) TryCast(oVista, Views.Tile.TileView)?.AvisarTile(e.RowIndex, 2)
        End Sub
        ' Punto de la tabla -> fila y columna de la vista
        Friend Function Localizar(ByVal p As Point) As GridHitInfo
            Dim hi As New GridHitInfo With {.HitPoint = p, .View = oVista}
            Dim ht = Tabla.HitTest(p.X, p.Y)
            hi.Column = ColDe(ht.ColumnIndex)
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell : hi.HitTest = GridHitTest.RowCell : hi.RowHandle = ht.RowIndex
                Case DataGridViewHitTestType.RowHeader : hi.HitTest = GridHitTest.RowIndicator : hi.RowHandle = ht.RowIndex
                Case DataGridViewHitTestType.ColumnHeader : hi.HitTest = GridHitTest.Column
                Case DataGridViewHitTestType.TopLeftHeader : hi.HitTest = GridHitTest.ColumnPanel
                Case Else : hi.HitTest = If(pnlPie.Visible AndAlso p.Y >= Tabla.Height, GridHitTest.Footer, GridHitTest.EmptyRow)
            End Select
            Return hi
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Partial Public Class BaseView
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Friend Sub AvisarRaton(ByVal n As Integer, ByVal e As MouseEventArgs)
            Select Case n
                Case 0 : RaiseEvent MouseDown(Me, e)
                Case 1 : RaiseEvent MouseUp(Me, e)
                Case Else : RaiseEvent MouseMove(Me, e)
            End Select
        End Sub
    End Class

    Partial Public Class ColumnView
        Public Event ShowingEditor As CancelEventHandler
        Public Event FocusedRowObjectChanged As FocusedRowObjectChangedEventHandler
        Public Event CustomColumnSort As CustomColumnSortEventHandler
        Friend Function AvisarEditor() As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function
        Private Sub AvisarObjetoFila(ByVal h As Integer)
            RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(h, GetRow(h)))
        End Sub
        Public Function CalcHitInfo(ByVal p As Point) As GridHitInfo
            If GridControl Is Nothing Then Return New GridHitInfo With {.HitPoint = p, .View = Me}
            Return GridControl.Localizar(p)
        End Function
        Public Function GetListSourceRowCellValue(ByVal indice As Integer, ByVal col As GridColumn) As Object
            Return GetRowCellValue(GetRowHandle(indice), col)
        End Function
        Public Function GetListSourceRowCellValue(ByVal indice As Integer, ByVal campo As String) As Object
            Return GetRowCellValue(GetRowHandle(indice), campo)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Partial Public Class GridView
        Public Event RowClick As RowClickEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event CustomDrawGroupRow As RowObjectCustomDrawEventHandler
        Public Event CustomDrawRowPreview As RowObjectCustomDrawEventHandler
        Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
        Public Event CalcPreviewText As CalcPreviewTextEventHandler
        Public Event MasterRowExpanded As CustomMasterRowEventHandler
        Public Event CustomSummaryCalculate As CustomSummaryEventHandler
        Friend Sub AvisarRowClick(ByVal e As RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub
        Friend Sub AvisarMenu(ByVal e As PopupMenuShowingEventArgs)
            RaiseEvent PopupMenuShowing(Me, e)
        End Sub
        Public Shadows Function CalcHitInfo(ByVal p As Point) As GridHitInfo
            Return MyBase.CalcHitInfo(p)
        End Function
    End Class
End Namespace
