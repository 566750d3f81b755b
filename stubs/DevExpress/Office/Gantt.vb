' Stand-in for DevExpress (area Office): DevExpress.XtraGantt. GanttControl lists its DataSource's rows (visible columns)
' beside a chart that draws each row as a bar from its start to its finish date, coloured through CustomDrawTask;
' the list's cells take the colours that CustomDrawNodeCell gives them.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraGantt
    Public Class GanttChartMappings
        Public Property StartDateFieldName As String = "StartDate"
        Public Property FinishDateFieldName As String = "FinishDate"
        Public Property TextFieldName As String = ""
    End Class
    Public Class GanttOptionsBehavior
        ''' <summary>
        ''' Editable is never read, so the list stays read-only whatever it holds, unlike
        ''' DevExpress, where Editable set to true lets cells be edited.
        ''' </summary>
        Public Property Editable As Boolean = True
    End Class
    Public Class GanttColumn
        Friend Dueño As GanttControl
        Private bVisible As Boolean = True, sTitulo As String
        Public ReadOnly Property FieldName As String
        Public Sub New(ByVal campo As String)
            FieldName = campo
        End Sub
        Public Property Caption As String
            Get
                Return If(sTitulo, FieldName)
            End Get
            Set(value As String)
                sTitulo = value : Dueño?.Mostrar()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(value As Boolean)
                bVisible = value : Dueño?.Mostrar()
            End Set
        End Property
    End Class
    Public Class GanttColumnCollection
        Inherits DXCollection(Of GanttColumn)
        Default Public Overloads ReadOnly Property Item(ByVal campo As String) As GanttColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, campo, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
    ' Fila del diagrama: su índice en los datos
    Public Class GanttNode
        Public ReadOnly Property Id As Integer
        Public Sub New(ByVal n As Integer)
            Id = n
        End Sub
    End Class
    Public Class TaskAppearance
        Inherits AppearanceObject
        ''' <summary>
        ''' ProgressColor is never read and no progress part is drawn inside a bar in this stub,
        ''' unlike DevExpress, which paints a task's progress with it.
        ''' </summary>
        Public Property ProgressColor As Color
    End Class
    Public Class CustomDrawTaskEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node As GanttNode
        Public ReadOnly Property Appearance As New TaskAppearance
        Public Sub New(ByVal n As GanttNode)
            Node = n
        End Sub
    End Class
    Public Delegate Sub CustomDrawTaskEventHandler(ByVal sender As Object, ByVal e As CustomDrawTaskEventArgs)

    Partial Public Class GanttControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private ReadOnly division As New SplitContainer With {.Dock = DockStyle.Fill, .SplitterDistance = 300}
        Private ReadOnly tabla As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoGenerateColumns = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Private ReadOnly grafico As New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.White}
        Private filas As IList, props As PropertyDescriptorCollection, oOrigen As Object
        Public ReadOnly Property ChartMappings As New GanttChartMappings
        Public ReadOnly Property OptionsBehavior As New GanttOptionsBehavior
        Public ReadOnly Property Columns As New GanttColumnCollection
        Public Property MinWidth As Integer
        Public Property ShowButtonMode As Object
        Public Event CustomDrawTask As CustomDrawTaskEventHandler
        Public Event CustomDrawNodeCell As Global.DevExpress.XtraTreeList.CustomDrawNodeCellEventHandler
        Public Sub New()
            division.Panel1.Controls.Add(tabla) : division.Panel2.Controls.Add(grafico)
            Controls.Add(division)
            AddHandler grafico.Paint, AddressOf Grafico_Paint
            AddHandler tabla.Scroll, Sub() grafico.Invalidate()
            AddHandler tabla.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler tabla.CellFormatting, AddressOf Tabla_CellFormatting
            Size = New Size(600, 300)
        End Sub
        Public Property DataSource As Object
            Get
                Return oOrigen
            End Get
            Set(value As Object)
                oOrigen = value
                filas = TryCast(ListBindingHelper.GetList(value, ""), IList)
                props = If(filas Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(filas))
                Columns.Clear()
                If props IsNot Nothing Then
                    For Each p As PropertyDescriptor In props
                        Columns.Add(New GanttColumn(p.Name) With {.Dueño = Me})
                    Next
                End If
                tabla.DataSource = filas
                Mostrar()
            End Set
        End Property
        Public Function GetRowCellValue(ByVal nodo As Object, ByVal columna As Object) As Object
            Dim n = If(TypeOf nodo Is GanttNode, CType(nodo, GanttNode).Id, CInt(nodo))
            Dim campo = If(TypeOf columna Is GanttColumn, CType(columna, GanttColumn).FieldName, CStr(columna))
            If filas Is Nothing OrElse n < 0 OrElse n >= filas.Count Then Return Nothing
            Dim pd = props.Find(campo, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(filas(n)))
        End Function
        Private Function Fecha(ByVal n As Integer, ByVal campo As String) As Date?
            Dim v = GetRowCellValue(n, campo)
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            Return CDate(v)
        End Function
        Friend Sub Mostrar()
            tabla.Columns.Clear()
            For Each c In Columns.Where(Function(x) x.Visible)
                tabla.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c.FieldName, .HeaderText = c.Caption})
            Next
            grafico.Invalidate()
        End Sub
        ' Celdas de la lista: CustomDrawNodeCell da sus colores
        Private Sub Tabla_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 Then Return
            Dim a As New Global.DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs(New GanttNode(e.RowIndex), Columns(tabla.Columns(e.ColumnIndex).DataPropertyName), e.Value, tabla.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False))
            RaiseEvent CustomDrawNodeCell(Me, a)
            ' Only the back and fore colours a handler sets take effect, at full opacity; unlike
            ' DevExpress, a handler here cannot draw the cell itself.
            If a.Appearance.Options.UseBackColor Then e.CellStyle.BackColor = Color.FromArgb(255, a.Appearance.BackColor)
            If a.Appearance.Options.UseForeColor Then e.CellStyle.ForeColor = Color.FromArgb(255, a.Appearance.ForeColor)
        End Sub
        ' Barras: el eje va de la primera fecha de inicio a la última de fin
        Private Sub Grafico_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            If filas Is Nothing OrElse filas.Count = 0 Then Return
            Dim fechas = Enumerable.Range(0, filas.Count).SelectMany(Function(i) {Fecha(i, ChartMappings.StartDateFieldName), Fecha(i, ChartMappings.FinishDateFieldName)}).Where(Function(f) f.HasValue).Select(Function(f) f.Value).ToList()
            If fechas.Count = 0 Then Return
            Dim ini = fechas.Min().Date, dias = Math.Max(1, (fechas.Max().Date - ini).TotalDays + 1)
            ' All dates are squeezed into the panel's width less 10 pixels, e.g. 210 pixels over
            ' 21 days gives 10 pixels a day, unlike DevExpress, whose chart has its own scrollable
            ' timescale.
            Dim ancho = (grafico.Width - 10) / dias, alto = tabla.RowTemplate.Height, y0 = tabla.ColumnHeadersHeight
            e.Graphics.DrawString(ini.ToString("d") & " - " & fechas.Max().ToString("d"), Font, Brushes.Gray, 4, 2)
            For Each fila As DataGridViewRow In tabla.Rows
                Dim r = tabla.GetRowDisplayRectangle(fila.Index, False)
                If r.Height = 0 Then Continue For
                Dim f1 = Fecha(fila.Index, ChartMappings.StartDateFieldName), f2 = Fecha(fila.Index, ChartMappings.FinishDateFieldName)
                If Not f1.HasValue Then Continue For
                Dim a As New CustomDrawTaskEventArgs(New GanttNode(fila.Index))
                a.Appearance.BackColor = Color.SteelBlue
                RaiseEvent CustomDrawTask(Me, a)
                Dim x = CSng(5 + (f1.Value.Date - ini).TotalDays * ancho), w = CSng(Math.Max(ancho, ((If(f2, f1).Value.Date - f1.Value.Date).TotalDays + 1) * ancho))
                Using b As New SolidBrush(Color.FromArgb(255, a.Appearance.BackColor))
                    e.Graphics.FillRectangle(b, x, r.Top + 3, w, r.Height - 6)
                End Using
                If ChartMappings.TextFieldName <> "" Then e.Graphics.DrawString(Convert.ToString(GetRowCellValue(fila.Index, ChartMappings.TextFieldName)), Font, Brushes.Black, x + w + 3, r.Top + 3)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
