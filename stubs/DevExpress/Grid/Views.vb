' Stand-in for DevExpress (area Grid): DevExpress.XtraGrid.Views (BaseView, ColumnView, GridView, BandedGridView), their options and event args.
' A view keeps its rows in a BindingSource over the DataSource; a row handle is the row's index in it.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Partial Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Protected nBloqueo As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property DetailHeight As Integer = 350
        Public Property ViewCaption As String = ""
        Public Property GridControl As GridControl
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler
        Friend Sub AvisarTecla(ByVal e As KeyEventArgs, ByVal bBajada As Boolean)
            If bBajada Then RaiseEvent KeyDown(Me, e) Else RaiseEvent KeyUp(Me, e)
        End Sub
        Friend Sub AvisarKeyPress(ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub
        Friend Sub AvisarClick(ByVal bDoble As Boolean)
            If bDoble Then RaiseEvent DoubleClick(Me, EventArgs.Empty) Else RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
        Friend Sub AvisarFoco(ByVal bEntra As Boolean)
            If bEntra Then RaiseEvent GotFocus(Me, EventArgs.Empty) Else RaiseEvent LostFocus(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
        Public Sub BeginUpdate()
            nBloqueo += 1
        End Sub
        Public Sub EndUpdate()
            nBloqueo = Math.Max(0, nBloqueo - 1)
            If nBloqueo = 0 Then LayoutChanged()
        End Sub
        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub
        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub
        Public Overridable Sub LayoutChanged()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.ReconstruirColumnas()
        End Sub
        Public Overridable Sub RefreshData()
            If GridControl IsNot Nothing Then GridControl.RefreshDataSource()
        End Sub
        Public Sub Focus()
            If GridControl IsNot Nothing Then GridControl.Focus()
        End Sub
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AllowIncrementalSearch As Boolean
        Public Property AllowFixedGroups As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSortAnimation As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGroupExpandAnimation As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class ColumnViewOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property InvertSelection As Boolean
        Public Property MultiSelectMode As Grid.GridMultiSelectMode
    End Class
    Public Class ColumnViewOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property AllowFindPanel As Boolean = True
        Public Property FindNullPrompt As String = ""
        Public Property FindDelay As Integer = 1000
        Public Property SearchInPreview As Boolean
        Public Property ShowFindButton As Boolean = True
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property FindFilterColumns As String = "*"
        Public Property ParserKind As Data.Filtering.FindPanelParserKind
        Public Property AllowFindInExpandedDetails As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class ColumnViewOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property ColumnFilterPopupMode As ColumnFilterPopupMode
        Public Property DefaultFilterEditorView As XtraEditors.FilterEditorViewMode
    End Class
    Public Class ColumnViewOptionsEditForm
        Public Property FormCaptionFormat As String = ""
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(ByVal anterior As Integer, ByVal actual As Integer)
            PrevFocusedRowHandle = anterior : FocusedRowHandle = actual
        End Sub
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public ReadOnly Property OldValue As Object
        Public Sub New(ByVal h As Integer, ByVal col As GridColumn, ByVal valor As Object, Optional ByVal anterior As Object = Nothing)
            RowHandle = h : Column = col : Value = valor : OldValue = anterior
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    Public Class CustomColumnDataEventArgs
        Inherits UnboundColumnDataEventArgs
        Public ReadOnly Property Column As GridColumn
        Public Sub New(ByVal col As GridColumn, ByVal indice As Integer, ByVal fila As Object, ByVal valor As Object, ByVal bLeer As Boolean)
            MyBase.New(indice, fila, valor, bLeer)
            Column = col
        End Sub
    End Class
    Public Delegate Sub CustomColumnDataEventHandler(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)

    Public Class GridCell
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public ReadOnly Property RowIndex As Integer
            Get
                Return RowHandle
            End Get
        End Property
        Public Sub New(ByVal h As Integer, ByVal col As GridColumn)
            RowHandle = h : Column = col
        End Sub
    End Class

    Public Class CustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cache As Utils.Drawing.GraphicsCache
        Public ReadOnly Property Bounds As Rectangle
        Public Property Appearance As AppearanceObject
        Public Property Handled As Boolean
        Public ReadOnly Property Graphics As Graphics
            Get
                Return Cache.Graphics
            End Get
        End Property
        Public Sub New(ByVal c As Utils.Drawing.GraphicsCache, ByVal r As Rectangle, ByVal ap As AppearanceObject)
            Cache = c : Bounds = r : Appearance = ap
        End Sub
    End Class

    ' Vista con columnas: filas, valores, orden, filtro y selección
    Partial Public Class ColumnView
        Inherits BaseView
        Private WithEvents bs As New BindingSource
        Private oOrigen As Object
        Private nAnterior As Integer = XtraGrid.GridControl.InvalidRowHandle
        Private ReadOnly dicUnbound As New Dictionary(Of Object, Dictionary(Of String, Object))
        Private oColFoco As GridColumn, sBusqueda As String = ""
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property OptionsBehavior As New ColumnViewOptionsBehavior
        Public ReadOnly Property OptionsSelection As New ColumnViewOptionsSelection
        Public ReadOnly Property OptionsFind As New ColumnViewOptionsFind
        Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter
        Public ReadOnly Property OptionsEditForm As New ColumnViewOptionsEditForm
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event FocusedColumnChanged As FocusedColumnChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event DataSourceChanged As EventHandler
        Public Event RowCountChanged As EventHandler

        Public Sub New()
            Columns = CrearColumnas()
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub
        Protected Overridable Function CrearColumnas() As GridColumnCollection
            Return New GridColumnCollection(Me)
        End Function
        Friend Overridable Function CrearColumna() As GridColumn
            Return New GridColumn
        End Function

        Public ReadOnly Property Datos As BindingSource
            Get
                Return bs
            End Get
        End Property
        ' Usa la lista de otro control (lookups), así la fila enfocada sigue a la elegida
        Friend Sub EnlazarLista(ByVal lista As BindingSource)
            bs = lista
            If Columns.Count = 0 AndAlso OptionsBehavior.AutoPopulateColumns Then PopulateColumns()
        End Sub
        Friend Sub FijarOrigen(ByVal origen As Object, ByVal miembro As String)
            oOrigen = origen
            dicUnbound.Clear()
            bs.DataMember = ""
            bs.DataSource = origen
            If Not String.IsNullOrEmpty(miembro) Then bs.DataMember = miembro
            If Columns.Count = 0 AndAlso OptionsBehavior.AutoPopulateColumns AndAlso origen IsNot Nothing Then PopulateColumns()
            AplicarOrden()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            AlCambiarPosicion()
        End Sub
        Public ReadOnly Property DataSource As Object
            Get
                Return oOrigen
            End Get
        End Property
        Public ReadOnly Property DataController As BindingSource
            Get
                Return bs
            End Get
        End Property

        Public Sub PopulateColumns()
            BeginUpdate()
            Columns.Clear()
            Try
                For Each pd As PropertyDescriptor In bs.GetItemProperties(Nothing)
                    Dim c = Columns.AddVisible(pd.Name)
                    c.Name = "col" & pd.Name
                Next
            Catch ex As Exception ' sin origen todavía
            End Try
            EndUpdate()
        End Sub
        Friend Function TipoDeCampo(ByVal campo As String) As Type
            Try
                Dim pd = bs.GetItemProperties(Nothing).Find(campo, True)
                If pd IsNot Nothing Then Return pd.PropertyType
            Catch ex As Exception
            End Try
            Return GetType(Object)
        End Function
        Friend Sub ColumnasCambiadas()
            If nBloqueo = 0 Then LayoutChanged()
        End Sub

        ' Filas
        Public ReadOnly Property RowCount As Integer
            Get
                ' RowCount and DataRowCount both return the BindingSource's item count, so they
                ' are always equal here. DevExpress's RowCount also counts group rows.
                Return bs.Count
            End Get
        End Property
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return bs.Count
            End Get
        End Property
        Public Function IsValidRowHandle(ByVal h As Integer) As Boolean
            Return h >= 0 AndAlso h < bs.Count
        End Function
        Public Function GetRow(ByVal h As Integer) As Object
            Return If(IsValidRowHandle(h), bs(h), Nothing)
        End Function
        Public Function GetDataRow(ByVal h As Integer) As DataRow
            Dim drv = TryCast(GetRow(h), DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function
        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function
        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function
        Public Function GetDataSourceRowIndex(ByVal h As Integer) As Integer
            Dim drv = TryCast(GetRow(h), DataRowView)
            If drv IsNot Nothing Then Return drv.Row.Table.Rows.IndexOf(drv.Row)
            Return If(IsValidRowHandle(h), h, XtraGrid.GridControl.InvalidRowHandle)
        End Function
        Public Function GetRowHandle(ByVal indice As Integer) As Integer
            For h = 0 To bs.Count - 1
                If GetDataSourceRowIndex(h) = indice Then Return h
            Next
            Return XtraGrid.GridControl.InvalidRowHandle
        End Function
        ' The list of a lookup whose value is not in it has no focused row (until one is focused).
        Friend Property SinFoco As Boolean
        Public Property FocusedRowHandle As Integer
            Get
                Return If(bs.Count = 0 OrElse SinFoco, XtraGrid.GridControl.InvalidRowHandle, bs.Position)
            End Get
            Set(value As Integer)
                If IsValidRowHandle(value) Then SinFoco = False : bs.Position = value
            End Set
        End Property
        Public Property FocusedColumn As GridColumn
            Get
                ' Sin columna enfocada aún, la primera visible (como la vista real)
                Return If(oColFoco, Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).FirstOrDefault())
            End Get
            Set(value As GridColumn)
                If value Is oColFoco Then Return
                oColFoco = value
                If GridControl IsNot Nothing Then GridControl.EnfocarCelda(FocusedRowHandle, value)
                RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(value))
            End Set
        End Property
        Private Sub AlCambiarPosicion() Handles bs.PositionChanged
            Dim h = FocusedRowHandle
            If h = nAnterior Then Return
            Dim ant = nAnterior
            nAnterior = h
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(ant, h))
            AvisarObjetoFila(h)
        End Sub
        Private Sub bs_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles bs.ListChanged
            If e.ListChangedType = ListChangedType.ItemAdded OrElse e.ListChangedType = ListChangedType.ItemDeleted OrElse e.ListChangedType = ListChangedType.Reset Then
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
                AlCambiarPosicion()
            End If
        End Sub
        Public Sub MoveFirst()
            bs.MoveFirst()
        End Sub
        Public Sub MoveLast()
            bs.MoveLast()
        End Sub
        Public Sub MoveNext()
            bs.MoveNext()
        End Sub
        Public Sub MovePrev()
            bs.MovePrevious()
        End Sub
        Public Sub MoveBy(ByVal n As Integer)
            FocusedRowHandle = Math.Max(0, Math.Min(bs.Count - 1, FocusedRowHandle + n))
        End Sub

        ' Valores de celda
        Friend Shared Function LeerCampo(ByVal fila As Object, ByVal campo As String) As Object
            If fila Is Nothing OrElse String.IsNullOrEmpty(campo) Then Return Nothing
            Dim drv = TryCast(fila, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(campo), drv(campo), Nothing)
            Dim pd = TypeDescriptor.GetProperties(fila).Find(campo, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(fila))
        End Function
        Private Function ClaveFila(ByVal fila As Object) As Object
            Dim drv = TryCast(fila, DataRowView)
            Return If(drv Is Nothing, fila, drv.Row)
        End Function
        Private Function ValorUnbound(ByVal h As Integer, ByVal col As GridColumn, ByVal bLeer As Boolean, ByVal valor As Object) As Object
            Dim fila = GetRow(h)
            If fila Is Nothing Then Return Nothing
            Dim clave = ClaveFila(fila)
            If Not dicUnbound.ContainsKey(clave) Then dicUnbound(clave) = New Dictionary(Of String, Object)
            If bLeer Then dicUnbound(clave).TryGetValue(col.FieldName, valor) Else dicUnbound(clave)(col.FieldName) = valor
            Dim e As New CustomColumnDataEventArgs(col, GetDataSourceRowIndex(h), fila, valor, bLeer)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function
        Public Function GetRowCellValue(ByVal h As Integer, ByVal col As GridColumn) As Object
            If col Is Nothing Then Return Nothing
            If col.UnboundType <> UnboundColumnType.Bound Then Return ValorUnbound(h, col, True, Nothing)
            Return LeerCampo(GetRow(h), col.FieldName)
        End Function
        Public Function GetRowCellValue(ByVal h As Integer, ByVal campo As String) As Object
            Dim col = Columns.ColumnByFieldName(campo)
            If col IsNot Nothing AndAlso col.UnboundType <> UnboundColumnType.Bound Then Return ValorUnbound(h, col, True, Nothing)
            Return LeerCampo(GetRow(h), campo)
        End Function
        Public Function GetFocusedRowCellValue(ByVal col As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, col)
        End Function
        Public Function GetFocusedRowCellValue(ByVal campo As String) As Object
            Return GetRowCellValue(FocusedRowHandle, campo)
        End Function
        Public Function GetRowCellDisplayText(ByVal h As Integer, ByVal col As GridColumn) As String
            If col Is Nothing Then Return ""
            Dim v = GetRowCellValue(h, col)
            If col.DisplayFormat.FormatString <> "" Then Return col.DisplayFormat.GetDisplayText(v)
            Return col.RealColumnEdit.GetDisplayText(v)
        End Function
        Public Function GetRowCellDisplayText(ByVal h As Integer, ByVal campo As String) As String
            Return GetRowCellDisplayText(h, Columns.ColumnByFieldName(campo))
        End Function
        Public Function GetFocusedDisplayText() As String
            Return GetRowCellDisplayText(FocusedRowHandle, If(oColFoco, Columns.FirstOrDefault(Function(c) c.Visible)))
        End Function
        Public Sub SetRowCellValue(ByVal h As Integer, ByVal col As GridColumn, ByVal valor As Object)
            If col Is Nothing OrElse Not IsValidRowHandle(h) Then Return
            Dim anterior As Object = Nothing
            If col.UnboundType <> UnboundColumnType.Bound Then
                ValorUnbound(h, col, False, valor)
            Else
                Dim fila = GetRow(h), drv = TryCast(fila, DataRowView)
                anterior = GetRowCellValue(h, col)
                If drv IsNot Nothing Then
                    drv.Row(col.FieldName) = If(valor Is Nothing, DBNull.Value, valor)
                Else
                    Dim pd = TypeDescriptor.GetProperties(fila).Find(col.FieldName, True)
                    If pd IsNot Nothing Then pd.SetValue(fila, valor)
                End If
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(h, col, valor, anterior))
            If GridControl IsNot Nothing Then GridControl.Invalidar()
        End Sub
        Public Sub SetRowCellValue(ByVal h As Integer, ByVal campo As String, ByVal valor As Object)
            SetRowCellValue(h, Columns.ColumnByFieldName(campo), valor)
        End Sub
        Public Sub SetFocusedRowCellValue(ByVal campo As String, ByVal valor As Object)
            SetRowCellValue(FocusedRowHandle, campo, valor)
        End Sub
        Public Sub SetFocusedRowCellValue(ByVal col As GridColumn, ByVal valor As Object)
            SetRowCellValue(FocusedRowHandle, col, valor)
        End Sub
        Friend Sub AvisarCambio(ByVal h As Integer, ByVal col As GridColumn, ByVal valor As Object, ByVal bCambiando As Boolean)
            If bCambiando Then
                RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(h, col, valor))
            Else
                If col.UnboundType <> UnboundColumnType.Bound Then ValorUnbound(h, col, False, valor)
                RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(h, col, valor, GridControl?.ValorAnterior))
            End If
        End Sub

        ' Edición de filas
        Public Sub AddNewRow()
            bs.AddNew()
        End Sub
        Public Sub DeleteRow(ByVal h As Integer)
            If IsValidRowHandle(h) Then bs.RemoveAt(h)
        End Sub
        Public Sub DeleteSelectedRows()
            For Each h In GetSelectedRows().OrderByDescending(Function(x) x)
                DeleteRow(h)
            Next
        End Sub
        ''' <summary>
        ''' This always returns True. DevExpress returns False when the row fails validation and is
        ''' not posted.
        ''' </summary>
        Public Function UpdateCurrentRow() As Boolean
            PostEditor()
            bs.EndEdit()
            Return True
        End Function
        ''' <summary>
        ''' This always returns True. DevExpress returns False when the editor's value is not valid
        ''' and is not posted.
        ''' </summary>
        Public Function PostEditor() As Boolean
            If GridControl IsNot Nothing Then GridControl.Tabla.EndEdit()
            Return True
        End Function
        Public Sub CloseEditor()
            PostEditor()
        End Sub
        Public Sub ShowEditor()
            If GridControl IsNot Nothing Then GridControl.Tabla.BeginEdit(True)
        End Sub
        Public Sub HideEditor()
            If GridControl IsNot Nothing Then GridControl.Tabla.CancelEdit()
        End Sub

        ' Selección. Con casillas (CheckBoxRowSelect) son las filas marcadas, aparte de la enfocada.
        Private ReadOnly lstMarcadas As New HashSet(Of Object)
        ' En pantalla la casilla de una fila se marca o desmarca con un clic en su cabecera de fila
        Friend Sub AlternarCasilla(ByVal h As Integer)
            If Not ConCasillas() OrElse Not IsValidRowHandle(h) Then Return
            If IsRowSelected(h) Then UnselectRow(h) Else SelectRow(h)
        End Sub
        Private Function ConCasillas() As Boolean
            Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = Grid.GridMultiSelectMode.CheckBoxRowSelect
        End Function
        Private Sub Marcar(ByVal h As Integer, ByVal bMarcar As Boolean)
            If Not IsValidRowHandle(h) Then Return
            If bMarcar Then lstMarcadas.Add(ClaveFila(GetRow(h))) Else lstMarcadas.Remove(ClaveFila(GetRow(h)))
        End Sub
        Public Function GetSelectedRows() As Integer()
            If ConCasillas() Then Return Enumerable.Range(0, bs.Count).Where(Function(h) lstMarcadas.Contains(ClaveFila(bs(h)))).ToArray()
            Dim l As New List(Of Integer)
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then
                For Each c As DataGridViewCell In GridControl.Tabla.SelectedCells
                    If c.RowIndex >= 0 AndAlso Not l.Contains(c.RowIndex) Then l.Add(c.RowIndex)
                Next
                For Each r As DataGridViewRow In GridControl.Tabla.SelectedRows
                    If Not l.Contains(r.Index) Then l.Add(r.Index)
                Next
            End If
            If l.Count = 0 AndAlso IsValidRowHandle(FocusedRowHandle) Then l.Add(FocusedRowHandle)
            l.Sort()
            Return l.ToArray()
        End Function
        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property
        Public Sub SelectRow(ByVal h As Integer)
            If ConCasillas() Then Marcar(h, True) : RaiseEvent SelectionChanged(Me, EventArgs.Empty) : Return
            If GridControl IsNot Nothing AndAlso IsValidRowHandle(h) AndAlso h < GridControl.Tabla.Rows.Count Then GridControl.Tabla.Rows(h).Selected = True
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub UnselectRow(ByVal h As Integer)
            If ConCasillas() Then Marcar(h, False) : RaiseEvent SelectionChanged(Me, EventArgs.Empty) : Return
            If GridControl IsNot Nothing AndAlso IsValidRowHandle(h) AndAlso h < GridControl.Tabla.Rows.Count Then GridControl.Tabla.Rows(h).Selected = False
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub ClearSelection()
            lstMarcadas.Clear()
            If GridControl IsNot Nothing Then GridControl.Tabla.ClearSelection()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub SelectAll()
            If ConCasillas() Then
                For h = 0 To bs.Count - 1
                    Marcar(h, True)
                Next
            End If
            If GridControl IsNot Nothing Then GridControl.Tabla.SelectAll()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Function IsRowSelected(ByVal h As Integer) As Boolean
            Return GetSelectedRows().Contains(h)
        End Function

        ' Diseño de columnas: campo, visible, posición, ancho y orden
        Public Sub SaveLayoutToStream(ByVal s As IO.Stream)
            Dim x As New XElement("Layout", Columns.Select(Function(c) New XElement("Columna", New XAttribute("Campo", c.FieldName), New XAttribute("Indice", c.VisibleIndex),
                New XAttribute("Ancho", c.Width), New XAttribute("Orden", CInt(c.SortOrder)))))
            x.Save(s)
        End Sub
        Public Sub RestoreLayoutFromStream(ByVal s As IO.Stream)
            BeginUpdate()
            ' Entries whose field name matches no column are skipped. Columns with no entry keep
            ' their current settings.
            For Each xc In XElement.Load(s).Elements("Columna")
                Dim c = Columns.ColumnByFieldName(xc.@Campo)
                If c Is Nothing Then Continue For
                c.VisibleIndex = CInt(xc.@Indice) : c.Width = CInt(xc.@Ancho) : c.SortOrder = CType(CInt(xc.@Orden), ColumnSortOrder)
            Next
            EndUpdate()
        End Sub
        Public Sub SaveLayoutToXml(ByVal fichero As String)
            Using s = IO.File.Create(fichero)
                SaveLayoutToStream(s)
            End Using
        End Sub
        Public Sub RestoreLayoutFromXml(ByVal fichero As String)
            Using s = IO.File.OpenRead(fichero)
                RestoreLayoutFromStream(s)
            End Using
        End Sub

        ' Orden y filtros (sintaxis de DataView)
        Friend Sub AplicarOrden()
            If nOrdenBloqueo > 0 Then Return
            Dim props = bs.GetItemProperties(Nothing)
            ' Grouped columns only move to the front of the sort key, and no group rows are built,
            ' unlike DevExpress. Unbound columns and fields the source lacks are left out of the
            ' sort, though DevExpress can sort unbound columns.
            Dim cols = Columns.Where(Function(c) c.SortOrder <> ColumnSortOrder.None AndAlso c.UnboundType = UnboundColumnType.Bound AndAlso props.Find(c.FieldName, True) IsNot Nothing).
                OrderBy(Function(c) If(c.GroupIndex >= 0, c.GroupIndex, 1000)).ThenBy(Function(c) c.SortIndex)
            Dim s = String.Join(", ", cols.Select(Function(c) props.Find(c.FieldName, True).Name & If(c.SortOrder = ColumnSortOrder.Descending, " DESC", " ASC")))
            If bs.SupportsSorting AndAlso (s <> "" OrElse Not String.IsNullOrEmpty(bs.Sort)) Then bs.Sort = s
        End Sub
        Public Sub ClearSorting()
            For Each c In Columns
                c.SortOrder = ColumnSortOrder.None
            Next
        End Sub
        ''' <summary>
        ''' The string goes straight to BindingSource.Filter, so it must be in DataView expression
        ''' syntax; DevExpress parses its own criteria language here. When the source cannot filter,
        ''' the new value is dropped, yet ColumnFilterChanged is still raised.
        ''' </summary>
        Public Property ActiveFilterString As String
            Get
                Return If(bs.Filter, "")
            End Get
            Set(value As String)
                If bs.SupportsFiltering Then bs.Filter = value
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Sub ClearColumnsFilter()
            ActiveFilterString = ""
        End Sub
        Public Property FindFilterText As String
            Get
                Return sBusqueda
            End Get
            Set(value As String)
                ApplyFindFilter(value)
            End Set
        End Property
        ' Filtro de búsqueda sobre las columnas de texto visibles
        Public Sub ApplyFindFilter(ByVal texto As String)
            sBusqueda = If(texto, "")
            Dim t = sBusqueda.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            Dim cols = Columns.Where(Function(c) c.Visible AndAlso c.UnboundType = UnboundColumnType.Bound AndAlso TipoDeCampo(c.FieldName) IsNot GetType(Byte()))
            ' Each visible bound column that is not a byte array is converted to text and matched
            ' with LIKE. Quotes, brackets, asterisks and percent signs in the text are escaped
            ' first, so they match literally.
            ActiveFilterString = If(t = "", "", String.Join(" OR ", cols.Select(Function(c) "CONVERT([" & c.FieldName & "], 'System.String') LIKE '%" & t & "%'")))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum
    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property ShowGroupedColumns As Boolean
        Public Property AllowCellMerge As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowBands As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property ShowPreviewRowLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowErrorPanel As DefaultBoolean = DefaultBoolean.Default
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property FixedLine As New AppearanceObject
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property Appearance As AppearanceObject
        Public ReadOnly Property CellValue As Object
        Public Sub New(ByVal h As Integer, ByVal col As GridColumn, ByVal ap As AppearanceObject, ByVal valor As Object)
            RowHandle = h : Column = col : Appearance = ap : CellValue = valor
        End Sub
    End Class
    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Property Appearance As AppearanceObject
        Public Property HighPriority As Boolean
        Public Sub New(ByVal h As Integer, ByVal ap As AppearanceObject)
            RowHandle = h : Appearance = ap
        End Sub
    End Class
    Public Delegate Sub RowStyleEventHandler(ByVal sender As Object, ByVal e As RowStyleEventArgs)

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property Handled As Boolean
        Public Sub New(ByVal e As MouseEventArgs, ByVal h As Integer, ByVal col As GridColumn, ByVal valor As Object)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            RowHandle = h : Column = col : CellValue = valor
        End Sub
    End Class
    Public Delegate Sub RowCellClickEventHandler(ByVal sender As Object, ByVal e As RowCellClickEventArgs)

    Public Class ColumnHeaderCustomDrawEventArgs
        Inherits Base.CustomDrawEventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Info As Utils.Drawing.HeaderObjectInfoArgs
        Public Sub New(ByVal c As Utils.Drawing.GraphicsCache, ByVal r As Rectangle, ByVal col As GridColumn, ByVal info As Utils.Drawing.HeaderObjectInfoArgs)
            MyBase.New(c, r, If(col Is Nothing, New AppearanceObject, col.AppearanceHeader))
            Column = col : Me.Info = info
        End Sub
    End Class
    Public Delegate Sub ColumnHeaderCustomDrawEventHandler(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs)

    Public Class FooterCellInfoArgs
        Inherits Utils.Drawing.ObjectInfoArgs
        Public Property SummaryItem As GridSummaryItem
        Public Property DisplayText As String
    End Class
    Public Class FooterCellCustomDrawEventArgs
        Inherits Base.CustomDrawEventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Info As FooterCellInfoArgs
        Public ReadOnly Property RowHandle As Integer = XtraGrid.GridControl.InvalidRowHandle
        Public Sub New(ByVal c As Utils.Drawing.GraphicsCache, ByVal r As Rectangle, ByVal col As GridColumn, ByVal info As FooterCellInfoArgs, ByVal ap As AppearanceObject)
            MyBase.New(c, r, ap)
            Column = col : Me.Info = info
        End Sub
    End Class
    Public Delegate Sub FooterCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)


    Partial Public Class GridView
        Inherits Base.ColumnView
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property RowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property GroupPanelText As String = ""
        Public Property NewItemRowText As String = ""
        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellClick As RowCellClickEventHandler
        Public Event CustomDrawColumnHeader As ColumnHeaderCustomDrawEventHandler
        Public Event CustomDrawFooterCell As FooterCellCustomDrawEventHandler
        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Property GroupFooterShowMode As GroupFooterShowMode
            Get
                Return OptionsView.GroupFooterShowMode
            End Get
            Set(value As GroupFooterShowMode)
                OptionsView.GroupFooterShowMode = value
            End Set
        End Property
        Public ReadOnly Property TieneEstiloCelda As Boolean
            Get
                Return RowCellStyleEvent IsNot Nothing OrElse RowStyleEvent IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property TieneDibujoCabecera As Boolean
            Get
                Return CustomDrawColumnHeaderEvent IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property TieneDibujoCelda As Boolean
            Get
                Return CustomDrawCellEvent IsNot Nothing
            End Get
        End Property
        Friend Sub AvisarEstilo(ByVal h As Integer, ByVal col As GridColumn, ByVal ap As AppearanceObject)
            RaiseEvent RowStyle(Me, New RowStyleEventArgs(h, ap))
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(h, col, ap, GetRowCellValue(h, col)))
        End Sub
        Friend Sub AvisarRowCellClick(ByVal e As RowCellClickEventArgs)
            RaiseEvent RowCellClick(Me, e)
        End Sub
        Friend Sub AvisarDibujoCabecera(ByVal e As ColumnHeaderCustomDrawEventArgs)
            RaiseEvent CustomDrawColumnHeader(Me, e)
        End Sub
        Friend Sub AvisarDibujoPie(ByVal e As FooterCellCustomDrawEventArgs)
            RaiseEvent CustomDrawFooterCell(Me, e)
        End Sub
        Friend Sub AvisarDibujoCelda(ByVal e As RowCellCustomDrawEventArgs)
            RaiseEvent CustomDrawCell(Me, e)
        End Sub
        Public Sub ClearGrouping()
            For Each c In Columns
                c.GroupIndex = -1
            Next
        End Sub
        ''' <summary>
        ''' This is empty here, so nothing happens; in DevExpress it expands every group row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub
        ''' <summary>
        ''' This is empty here, so nothing happens; in DevExpress it collapses every group row.
        ''' </summary>
        Public Sub CollapseAllGroups()
        End Sub
        Public Sub BestFitColumns()
            If GridControl IsNot Nothing Then GridControl.Tabla.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        End Sub
        ''' <summary>
        ''' This is empty here, so no find panel appears. Searching works only through
        ''' ApplyFindFilter or FindFilterText.
        ''' </summary>
        Public Sub ShowFindPanel()
        End Sub
        ''' <summary>
        ''' This is empty here; in DevExpress it hides the find panel, while this leaves any find
        ''' filter in place.
        ''' </summary>
        Public Sub HideFindPanel()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Partial Public Class BandedGridView
        Inherits Grid.GridView
        Public ReadOnly Property Bands As GridBandCollection
        Public Sub New()
            Bands = New GridBandCollection(Me)
            AddHandler Bands.CollectionChanged, Sub() ColumnasCambiadas()
        End Sub
        Friend Overrides Function CrearColumna() As GridColumn
            Return New BandedGridColumn
        End Function
        Protected Overrides Function CrearColumnas() As GridColumnCollection
            Return New BandedGridColumnCollection(Me)
        End Function
        Public Shadows ReadOnly Property Columns As BandedGridColumnCollection
            Get
                Return CType(MyBase.Columns, BandedGridColumnCollection)
            End Get
        End Property
    End Class

    Partial Public Class AdvBandedGridView
        Inherits BandedGridView
    End Class
End Namespace
