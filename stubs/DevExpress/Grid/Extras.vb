' Stand-in for DevExpress (area Grid): members of GridControl and the views that the program and Funciones call.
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
            AddHandler Tabla.RowPrePaint, Sub(s, e) TryCast(oVista, Views.Tile.TileView)?.AvisarMosaico(e.RowIndex)
        End Sub
        ' Punto de la tabla -> fila y columna de la vista
        Friend Function Localizar(ByVal p As Point) As GridHitInfo
            Dim hi = If(TypeOf oVista Is Views.BandedGrid.BandedGridView, New Views.BandedGrid.ViewInfo.BandedGridHitInfo, New GridHitInfo)
            hi.HitPoint = p : hi.View = oVista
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
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Sub Invalidate()
            If GridControl IsNot Nothing Then GridControl.Invalidar()
        End Sub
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
        Friend Overridable Function CalcularTotal(ByVal item As GridSummaryItem, ByVal filas As IEnumerable(Of Integer)) As Object
            Return Nothing
        End Function
        Public Function CalcHitInfo(ByVal x As Integer, ByVal y As Integer) As GridHitInfo
            Return CalcHitInfo(New Point(x, y))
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
        ' Total personalizado: Start, Calculate por fila y Finalize, como lo pide el formulario
        Friend Overrides Function CalcularTotal(ByVal item As GridSummaryItem, ByVal filas As IEnumerable(Of Integer)) As Object
            Dim e As New CustomSummaryEventArgs With {.Item = item, .SummaryProcess = CustomSummaryProcess.Start}
            RaiseEvent CustomSummaryCalculate(Me, e)
            For Each h In filas
                e.SummaryProcess = CustomSummaryProcess.Calculate : e.RowHandle = h
                RaiseEvent CustomSummaryCalculate(Me, e)
            Next
            e.SummaryProcess = CustomSummaryProcess.Finalize
            RaiseEvent CustomSummaryCalculate(Me, e)
            Return e.TotalValue
        End Function
        Friend Sub AvisarRowClick(ByVal e As RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub
        Friend Sub AvisarMenu(ByVal e As PopupMenuShowingEventArgs)
            RaiseEvent PopupMenuShowing(Me, e)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    ''' <summary>
    ''' Visible, Enabled and Hint are only stored here and never drawn, because this stub shows no
    ''' navigator at all; in DevExpress these settings control the embedded navigator's buttons.
    ''' </summary>
    Public Class GridNavigatorButton
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Hint As String = ""
    End Class
    Public Class GridNavigatorButtons
        Public ReadOnly Property First As New GridNavigatorButton
        Public ReadOnly Property PrevPage As New GridNavigatorButton
        Public ReadOnly Property Prev As New GridNavigatorButton
        Public ReadOnly Property [Next] As New GridNavigatorButton
        Public ReadOnly Property NextPage As New GridNavigatorButton
        Public ReadOnly Property Last As New GridNavigatorButton
        Public ReadOnly Property Append As New GridNavigatorButton
        Public ReadOnly Property Remove As New GridNavigatorButton
        Public ReadOnly Property Edit As New GridNavigatorButton
        Public ReadOnly Property EndEdit As New GridNavigatorButton
        Public ReadOnly Property CancelEdit As New GridNavigatorButton
    End Class
    Public Class GridControlNavigator
        Public ReadOnly Property Buttons As New GridNavigatorButtons
        Public Property Visible As Boolean = True
        Public Property Margin As Padding
        Public Property TextStringFormat As String = ""
    End Class

    ' Nivel de detalle: vista plantilla y relación del DataSet que da sus filas
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class
    Public Class GridLevelNodeCollection
        Inherits DXCollection(Of GridLevelNode)
    End Class
    Public Class GridLevelTree
        Inherits GridLevelNode
    End Class

    Partial Public Class GridControl
        Friend ValorAnterior As Object
        Public ReadOnly Property EmbeddedNavigator As New GridControlNavigator
        Public ReadOnly Property LevelTree As New GridLevelTree
        Public Property ToolTipController As ToolTipController
        ''' <summary>
        ''' The point is ignored and the main view is always returned, whereas DevExpress returns
        ''' the view under the point, which can be an expanded detail view.
        ''' </summary>
        Public Function GetViewAt(ByVal p As Point) As BaseView
            Return oVista
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Auto
        Always
        Never
    End Enum
    Public Class ColumnViewOptionsClipboard
        Public Property AllowCopy As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowExcelFormat As DefaultBoolean = DefaultBoolean.Default
        Public Property CopyColumnHeaders As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class ColumnViewOptionsNavigation
        Public Property AutoMoveRowFocus As Boolean = True
    End Class

    Partial Public Class ColumnView
        Private nOrdenBloqueo As Integer
        Public ReadOnly Property OptionsClipboard As New ColumnViewOptionsClipboard
        Public ReadOnly Property OptionsNavigation As New ColumnViewOptionsNavigation
        Public ReadOnly Property MRUFilters As New List(Of String)
        Public Property HorzScrollVisibility As ScrollVisibility
        Public Property VertScrollVisibility As ScrollVisibility
        Public Property PreviewFieldName As String = ""
        Public ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property
        Public ReadOnly Property IsFocusedView As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.FocusedView Is Me
            End Get
        End Property
        Public Property TopRowIndex As Integer
            Get
                If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return 0
                Return Math.Max(0, GridControl.Tabla.FirstDisplayedScrollingRowIndex)
            End Get
            Set(value As Integer)
                If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me AndAlso value >= 0 AndAlso value < GridControl.Tabla.Rows.Count Then GridControl.Tabla.FirstDisplayedScrollingRowIndex = value
            End Set
        End Property
        Public Function GetFocusedRowCellDisplayText(ByVal col As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, col)
        End Function
        Public Function GetFocusedRowCellDisplayText(ByVal campo As String) As String
            Return GetRowCellDisplayText(FocusedRowHandle, campo)
        End Function
        ' Primera fila cuyo campo vale valor
        Public Function LocateByValue(ByVal campo As String, ByVal valor As Object, Optional ByVal callback As Object = Nothing) As Integer
            For h = 0 To RowCount - 1
                Dim v = GetRowCellValue(h, campo)
                If Object.Equals(v, valor) OrElse (v IsNot Nothing AndAlso valor IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Convert.ToString(v) = Convert.ToString(valor)) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function
        Public Function LocateByDisplayText(ByVal desde As Integer, ByVal col As GridColumn, ByVal texto As String) As Integer
            For h = Math.Max(0, desde) To RowCount - 1
                If GetRowCellDisplayText(h, col) = Convert.ToString(texto) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function
        Public Sub BeginSort()
            nOrdenBloqueo += 1
        End Sub
        Public Sub EndSort()
            nOrdenBloqueo = Math.Max(0, nOrdenBloqueo - 1)
            If nOrdenBloqueo = 0 Then AplicarOrden()
        End Sub
        Public Sub ClearFindFilter()
            ApplyFindFilter("")
        End Sub
        ' Filas visibles a un libro .xlsx: cabeceras y valores de las columnas visibles
        Public Sub ExportToXlsx(ByVal fichero As String)
            ' Only raw cell values go under the column captions. Display formats, grouping and
            ' summaries are not written, unlike the DevExpress export, which can include them.
            Dim cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim libro As New Spreadsheet.Workbook, hoja = libro.Worksheets(0)
            For i = 0 To cols.Count - 1
                hoja.Cells(0, i).Value = Spreadsheet.CellValue.FromObject(cols(i).GetCaption())
                For h = 0 To RowCount - 1
                    Dim v = GetRowCellValue(h, cols(i))
                    hoja.Cells(h + 1, i).Value = Spreadsheet.CellValue.FromObject(If(IsDBNull(v), Nothing, v))
                Next
            Next
            libro.SaveDocument(fichero)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridRowInfo
        Public Property RowHandle As Integer
        Public Property Bounds As Rectangle
    End Class
    Public Class GridViewInfo
        Public ReadOnly Property View As GridView
        Public Sub New(ByVal v As GridView)
            View = v
        End Sub
        ' Rectángulo de la fila en la tabla (Nothing si no está a la vista)
        Public Function GetGridRowInfo(ByVal h As Integer) As GridRowInfo
            Dim g = View.GridControl
            If g Is Nothing OrElse h < 0 OrElse h >= g.Tabla.Rows.Count Then Return Nothing
            Dim r = g.Tabla.GetRowDisplayRectangle(h, False)
            Return If(r.Height = 0, Nothing, New GridRowInfo With {.RowHandle = h, .Bounds = r})
        End Function
    End Class
    Public Class GridGroupRowInfo
        Inherits Utils.Drawing.ObjectInfoArgs
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property GroupText As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    <Flags>
    Public Enum ScrollStyleFlags
        None = 0
        LiveVertScroll = 1
        LiveHorzScroll = 2
    End Enum

    ' Grupos: las filas van ordenadas por las columnas agrupadas; el grupo i de primer nivel tiene el handle -(i + 1)
    Partial Public Class GridView
        Private ReadOnly dicDetalles As New Dictionary(Of Integer, BaseView)
        Public Property ScrollStyle As ScrollStyleFlags
        Public Event CustomDrawRowFooterCell As FooterCellCustomDrawEventHandler
        Public Function GetViewInfo() As Object
            Return New GridViewInfo(Me)
        End Function
        Public ReadOnly Property GroupCount As Integer
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).Count
            End Get
        End Property
        ''' <summary>
        ''' Groups here are runs of consecutive rows with equal values in the first grouped column
        ''' only, and the rows are not sorted first. So equal values that are not next to each other
        ''' form separate groups, and deeper group levels are never built. DevExpress puts all rows
        ''' with the same value into one group at every level. For example, rows valued A, B, A give
        ''' three groups here (handles -1, -2, -3) but two groups in DevExpress.
        ''' </summary>
        Private Function Grupos() As List(Of List(Of Integer))
            Dim l As New List(Of List(Of Integer))
            Dim col = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).FirstOrDefault()
            If col Is Nothing Then Return l
            Dim ant As Object = Nothing
            For h = 0 To RowCount - 1
                Dim v = GetRowCellValue(h, col)
                If l.Count = 0 OrElse Not Object.Equals(v, ant) Then l.Add(New List(Of Integer))
                l(l.Count - 1).Add(h) : ant = v
            Next
            Return l
        End Function
        Public Function IsGroupRow(ByVal h As Integer) As Boolean
            Return h < 0 AndAlso h > GridControl.AutoFilterRowHandle AndAlso -h <= Grupos().Count
        End Function
        Private Function FilasGrupo(ByVal h As Integer) As List(Of Integer)
            Dim g = Grupos()
            Return If(h < 0 AndAlso -h <= g.Count, g(-h - 1), New List(Of Integer))
        End Function
        Public Function GetGroupRowValue(ByVal h As Integer, Optional ByVal col As GridColumn = Nothing) As Object
            Dim filas = FilasGrupo(h)
            If col Is Nothing Then col = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).FirstOrDefault()
            Return If(filas.Count = 0, Nothing, GetRowCellValue(filas(0), col))
        End Function
        Public Function GetGroupRowDisplayText(ByVal h As Integer) As String
            Dim col = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).FirstOrDefault()
            Dim filas = FilasGrupo(h)
            Return If(col Is Nothing OrElse filas.Count = 0, "", col.GetCaption() & ": " & GetRowCellDisplayText(filas(0), col))
        End Function
        ' Totales de grupo: elemento -> valor calculado sobre las filas del grupo
        Public Function GetGroupSummaryValues(ByVal h As Integer) As Hashtable
            Dim t As New Hashtable
            Dim filas = FilasGrupo(h)
            For Each item In GroupSummary
                t(item) = item.CalcularFilas(Me, filas)
            Next
            Return t
        End Function
        ' Detalle de una fila maestra: la vista plantilla del nivel, sobre las filas hijas de la relación
        Public Function GetDetailView(ByVal h As Integer, ByVal nRelacion As Integer) As BaseView
            Dim v As BaseView = Nothing
            dicDetalles.TryGetValue(h * 100 + nRelacion, v)
            Return v
        End Function
        ''' <summary>
        ''' Only MasterRowExpanded is raised here. DevExpress also raises MasterRowExpanding
        ''' beforehand, and a handler can cancel the expansion there.
        ''' </summary>
        Public Sub ExpandMasterRow(ByVal h As Integer, Optional ByVal nRelacion As Integer = 0)
            Dim drv = TryCast(GetRow(h), DataRowView)
            If GridControl Is Nothing OrElse drv Is Nothing OrElse nRelacion >= drv.Row.Table.ChildRelations.Count Then Return
            Dim rel = drv.Row.Table.ChildRelations(nRelacion)
            Dim nodo = GridControl.LevelTree.Nodes.FirstOrDefault(Function(n) n.RelationName = rel.RelationName)
            ' The level template view itself is bound and stored as the detail for every master
            ' row that is expanded, so expanding a second row rebinds the same view object.
            ' DevExpress instead creates a separate clone of the pattern view for each expanded
            ' detail.
            Dim v = TryCast(If(nodo?.LevelTemplate, New GridView), ColumnView)
            v.GridControl = GridControl
            v.FijarOrigen(drv.CreateChildView(rel), "")
            dicDetalles(h * 100 + nRelacion) = v
            RaiseEvent MasterRowExpanded(Me, New CustomMasterRowEventArgs(h, nRelacion))
        End Sub
        Public Sub CollapseAllDetails()
            dicDetalles.Clear()
        End Sub
        Friend Sub AvisarDibujoPieFila(ByVal e As FooterCellCustomDrawEventArgs)
            RaiseEvent CustomDrawRowFooterCell(Me, e)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
    Public Class BandedGridHitInfo
        Inherits GridHitInfo
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Partial Public Class BandedGridView
        Public Shadows Function CalcHitInfo(ByVal p As Point) As ViewInfo.BandedGridHitInfo
            Return If(TryCast(MyBase.CalcHitInfo(p), ViewInfo.BandedGridHitInfo), New ViewInfo.BandedGridHitInfo With {.HitPoint = p, .View = Me})
        End Function
        Public Shadows Function CalcHitInfo(ByVal x As Integer, ByVal y As Integer) As ViewInfo.BandedGridHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Controls
    ' Panel de búsqueda de la rejilla
    Public Class FindControl
        Inherits UserControl
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Extensions
    ' Origen de arrastre de las vistas de columnas (lo nombran los comportamientos de arrastrar y soltar)
    Public Class ColumnViewDragDropSource
    End Class
End Namespace
