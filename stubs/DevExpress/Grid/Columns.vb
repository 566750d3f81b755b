' Stand-in for DevExpress (area Grid): DevExpress.XtraGrid.Columns, bands and summary items.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Enum AutoFilterCondition
        [Default]
        [Like]
        Equals
        Contains
        BeginsWith
    End Enum
    Public Enum FixedStyle
        None
        Left
        Right
    End Enum
    Public Enum ColumnFilterPopupMode
        [Default]
        Classic
        Excel
        Text
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class
    Public Class OptionsColumnFilter
        Public Property AutoFilterCondition As AutoFilterCondition
        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
    End Class

    ' Columna de una vista; cualquier cambio avisa a la vista para repintar la rejilla
    Partial Public Class GridColumn
        Inherits Component
        Private sCampo As String = "", sCaption As String = "", bVisible As Boolean, nVisible As Integer = -1, nAncho As Integer = 75
        Private eOrden As ColumnSortOrder, nGrupo As Integer = -1
        Public Event Changed As EventHandler
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property View As ColumnView
        Public Property ColumnEdit As RepositoryItem
        Public Property UnboundType As UnboundColumnType
        Public Property UnboundExpression As String = ""
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property Fixed As FixedStyle
        Public Property SortIndex As Integer = -1
        Public Property SortMode As XtraGrid.ColumnSortMode
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property ImageOptions As New XtraEditors.Controls.EditorButtonImageOptions
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection
        Public Property FieldName As String
            Get
                Return sCampo
            End Get
            Set(value As String)
                sCampo = If(value, "") : OnChanged()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = If(value, "") : OnChanged()
            End Set
        End Property
        Public Function GetCaption() As String
            Return If(sCaption <> "", sCaption, sCampo)
        End Function
        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(value As Boolean)
                bVisible = value
                If value AndAlso nVisible < 0 Then nVisible = If(View Is Nothing, 0, View.Columns.Where(Function(c) c.Visible).Count)
                If Not value Then nVisible = -1
                OnChanged()
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return nVisible
            End Get
            Set(value As Integer)
                nVisible = value : bVisible = value >= 0 : OnChanged()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return nAncho
            End Get
            Set(value As Integer)
                nAncho = value : OnChanged()
            End Set
        End Property
        Public Property SortOrder As ColumnSortOrder
            Get
                Return eOrden
            End Get
            Set(value As ColumnSortOrder)
                eOrden = value
                If View IsNot Nothing Then View.AplicarOrden()
            End Set
        End Property
        Public Property GroupIndex As Integer
            Get
                Return nGrupo
            End Get
            Set(value As Integer)
                nGrupo = value
                If value >= 0 AndAlso eOrden = ColumnSortOrder.None Then SortOrder = ColumnSortOrder.Ascending
            End Set
        End Property
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem With {.SummaryType = SummaryItemType.None})
                ' The total follows the view's rows as they are now, painted or not
                If View IsNot Nothing Then Summary(0).Calcular(View)
                Return Summary(0)
            End Get
        End Property
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(View Is Nothing, -1, View.Columns.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property ColumnType As Type
            Get
                Select Case UnboundType
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(Date)
                    Case UnboundColumnType.String : Return GetType(String)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case UnboundColumnType.Object : Return GetType(Object)
                End Select
                Return If(View Is Nothing, GetType(Object), View.TipoDeCampo(sCampo))
            End Get
        End Property
        Public ReadOnly Property RealColumnEdit As RepositoryItem
            Get
                ' When no editor is assigned, this gives a new plain text editor on each read,
                ' unlike DevExpress, which gives the view's default editor for the column's type
                ' (a check box for Boolean, a date editor for dates).
                Return If(ColumnEdit, New RepositoryItemTextEdit)
            End Get
        End Property
        ''' <summary>
        ''' This is empty here, so the width does not change, whereas DevExpress resizes the column
        ''' to fit its content.
        ''' </summary>
        Public Sub BestFit()
        End Sub
        Public Sub UnGroup()
            GroupIndex = -1
        End Sub
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
            If View IsNot Nothing Then View.ColumnasCambiadas()
        End Sub
        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits DXCollection(Of GridColumn)
        Private ReadOnly oVista As ColumnView
        Public Sub New(ByVal v As ColumnView)
            oVista = v
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal campo As String) As GridColumn
            Get
                Return ColumnByFieldName(campo)
            End Get
        End Property
        Public Function ColumnByFieldName(ByVal campo As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, campo, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function ColumnByName(ByVal nombre As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.Name = nombre)
        End Function
        Public Overloads Function Add() As GridColumn
            Dim c = oVista.CrearColumna()
            Add(c)
            Return c
        End Function
        Public Function AddField(ByVal campo As String) As GridColumn
            Dim c = Add()
            c.FieldName = campo
            c.Name = "col" & campo
            Return c
        End Function
        Public Function AddVisible(ByVal campo As String, Optional ByVal caption As String = Nothing) As GridColumn
            Dim c = AddField(campo)
            c.Caption = If(caption, campo)
            c.Visible = True
            Return c
        End Function
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.View = oVista
            MyBase.InsertItem(index, item)
        End Sub
        Protected Overrides Sub OnCambio()
            MyBase.OnCambio()
            oVista.ColumnasCambiadas()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder
        Public Sub New(ByVal col As GridColumn, ByVal orden As ColumnSortOrder)
            Column = col : SortOrder = orden
        End Sub
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits DXCollection(Of GridColumnSortInfo)
        Private ReadOnly oVista As ColumnView
        Public Sub New(ByVal v As ColumnView)
            oVista = v
        End Sub
        Public Sub ClearAndAddRange(ByVal orden As GridColumnSortInfo(), Optional ByVal nGrupos As Integer = 0)
            For Each c In oVista.Columns
                c.GroupIndex = -1
            Next
            Clear()
            AddRange(orden)
            For i = 0 To Math.Min(nGrupos, orden.Length) - 1
                orden(i).Column.GroupIndex = i
            Next
            For Each s In orden
                s.Column.SortOrder = s.SortOrder
            Next
            oVista.AplicarOrden()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum
    ' Total de una columna; la vista calcula SummaryValue sobre sus filas
    Partial Public Class GridSummaryItem
        Private sFormato As String = ""
        Public Property FieldName As String = ""
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property Tag As Object
        Public Property SummaryValue As Object
        Public Property DisplayFormat As String
            Get
                Return sFormato
            End Get
            Set(value As String)
                sFormato = If(value, "")
            End Set
        End Property
        Public Sub New()
        End Sub
        Public Sub New(ByVal tipo As SummaryItemType, ByVal campo As String, ByVal formato As String)
            SummaryType = tipo : FieldName = campo : DisplayFormat = formato
        End Sub
        Public Function GetDisplayText(ByVal valor As Object, Optional ByVal bEnEdicion As Boolean = False) As String
            If sFormato = "" Then Return Convert.ToString(valor)
            Return If(sFormato.Contains("{"), String.Format(sFormato, valor), String.Format("{0:" & sFormato & "}", valor))
        End Function
        Public Sub Calcular(ByVal vista As ColumnView)
            If SummaryType = SummaryItemType.None Then Return
            SummaryValue = CalcularFilas(vista, Enumerable.Range(0, vista.RowCount))
        End Sub
        Friend Function CalcularFilas(ByVal vista As ColumnView, ByVal filas As IEnumerable(Of Integer)) As Object
            If SummaryType = SummaryItemType.Custom Then Return vista.CalcularTotal(Me, filas)
            Dim valores = filas.Select(Function(h) vista.GetRowCellValue(h, FieldName)).ToList()
            ' Only numeric values feed Sum, Average, Min and Max here, so Min and Max of a date or
            ' text column give Nothing, whereas DevExpress also finds the least and greatest dates
            ' and strings.
            Dim nums = valores.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
            Select Case SummaryType
                Case SummaryItemType.Count : Return valores.Count
                Case SummaryItemType.Sum : Return nums.Sum()
                Case SummaryItemType.Average : Return If(nums.Count = 0, 0D, nums.Average())
                Case SummaryItemType.Min : Return If(nums.Count = 0, Nothing, CObj(nums.Min()))
                Case SummaryItemType.Max : Return If(nums.Count = 0, Nothing, CObj(nums.Max()))
            End Select
            Return Nothing
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal tipo As SummaryItemType, ByVal campo As String, ByVal formato As String)
            MyBase.New(tipo, campo, formato)
        End Sub
    End Class
    Public Class GridColumnSummaryItemCollection
        Inherits DXCollection(Of GridColumnSummaryItem)
        Public Shadows Sub AddRange(ByVal elementos As GridSummaryItem())
            For Each e In elementos
                Add(DirectCast(e, GridColumnSummaryItem))
            Next
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As Columns.GridColumn
        Public Sub New()
        End Sub
        Public Sub New(ByVal tipo As SummaryItemType, ByVal campo As String, ByVal col As Columns.GridColumn, ByVal formato As String)
            MyBase.New(tipo, campo, formato)
            ShowInGroupColumnFooter = col
        End Sub
    End Class
    Public Class GridGroupSummaryItemCollection
        Inherits DXCollection(Of GridGroupSummaryItem)
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class OptionsBand
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property ShowCaption As Boolean = True
        Public Property AllowPress As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

    Partial Public Class BandedGridColumn
        Inherits Columns.GridColumn
        Public Property OwnerBand As GridBand
        Public Property RowIndex As Integer
        Public Property ColVIndex As Integer
        Public Property AutoFillDown As Boolean
    End Class

    Public Class BandedGridColumnCollection
        Inherits Columns.GridColumnCollection
        Public Sub New(ByVal v As BandedGridView)
            MyBase.New(v)
        End Sub
        Public Shadows Function AddField(ByVal campo As String) As BandedGridColumn
            Return CType(MyBase.AddField(campo), BandedGridColumn)
        End Function
        Default Public Overloads ReadOnly Property Item(ByVal campo As String) As BandedGridColumn
            Get
                Return TryCast(ColumnByFieldName(campo), BandedGridColumn)
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(ByVal i As Integer) As BandedGridColumn
            Get
                Return TryCast(MyBase.Item(i), BandedGridColumn)
            End Get
        End Property
    End Class

    Public Class GridBandColumnCollection
        Inherits DXCollection(Of BandedGridColumn)
        Private ReadOnly oBanda As GridBand
        Public Sub New(ByVal b As GridBand)
            oBanda = b
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BandedGridColumn)
            item.OwnerBand = oBanda
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Partial Public Class GridBand
        Inherits Component
        Private sCaption As String = ""
        Public Property Name As String = ""
        Public Property Visible As Boolean = True
        Public Property VisibleIndex As Integer
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property RowCount As Integer = 1
        Public Property Fixed As Columns.FixedStyle
        Public Property Tag As Object
        Public Property ParentBand As GridBand
        Public Property View As BandedGridView
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public ReadOnly Property Children As GridBandCollection
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsBand As New OptionsBand
        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
            ' Child bands get no view, so their View stays Nothing and renaming one does not
            ' notify the grid, unlike DevExpress, where nested bands belong to the same banded
            ' view.
            Children = New GridBandCollection(Nothing)
        End Sub
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = If(value, "")
                If View IsNot Nothing Then View.ColumnasCambiadas()
            End Set
        End Property
    End Class

    Public Class GridBandCollection
        Inherits DXCollection(Of GridBand)
        Private ReadOnly oVista As BandedGridView
        Public Sub New(ByVal v As BandedGridView)
            oVista = v
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal nombre As String) As GridBand
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = nombre OrElse b.Caption = nombre)
            End Get
        End Property
        Public Overloads Function Add() As GridBand
            Dim b As New GridBand
            Add(b)
            Return b
        End Function
        Public Function AddBand(ByVal caption As String) As GridBand
            Dim b = Add()
            b.Caption = caption
            Return b
        End Function
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridBand)
            item.View = oVista
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace
