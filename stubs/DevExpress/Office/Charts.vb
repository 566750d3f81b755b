' Stand-in for DevExpress (area Office): DevExpress.XtraCharts. ChartControl keeps its series, points and titles and draws them
' as plain bars, lines or areas; the chart gallery items of XtraCharts.UI are plain gallery items.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraCharts
    Public Enum ViewType
        Bar
        StackedBar
        FullStackedBar
        Point
        Line
        StepLine
        Spline
        Area
        StackedArea
        SplineArea
        Pie
        Doughnut
    End Enum
    Public Enum ChartAnimationMode
        OnLoad
        OnDataLoad
        OnDataChanged
        OnZoom
        Disabled
    End Enum
    Public Enum LegendMarkerMode
        Marker
        CheckBox
        CheckBoxAndMarker
        None
    End Enum
    Public Enum ChartTitleDockStyle
        Top
        Bottom
        Left
        Right
    End Enum

    Public Class SeriesPoint
        Public Property Argument As String
        Public Property Values As Double()
        Public Property Tag As Object
        Public Sub New(ByVal argumento As Object, ParamArray ByVal valores As Double())
            Argument = Convert.ToString(argumento) : Values = valores
        End Sub
        Public ReadOnly Property Value As Double
            Get
                Return If(Values Is Nothing OrElse Values.Length = 0, 0, Values(0))
            End Get
        End Property
    End Class

    Partial Public Class Series
        Inherits Component
        Public Property Name As String = ""
        ''' <summary>
        ''' View holds a plain ViewType here, whereas in XtraCharts it holds a series view object
        ''' that the ViewType constructor creates.
        ''' </summary>
        Public Property View As ViewType
        Public Property LabelsVisibility As DefaultBoolean = DefaultBoolean.Default
        Public Property Visible As Boolean = True
        Public Property LegendText As String = ""
        Public Property CheckedInLegend As Boolean = True
        Public Property ArgumentDataMember As String = ""
        ''' <summary>
        ''' DataSource and ArgumentDataMember are only stored. Points come solely from the Points
        ''' collection, unlike XtraCharts, which builds points from the bound data.
        ''' </summary>
        Public Property DataSource As Object
        Public ReadOnly Property Points As New DXCollection(Of SeriesPoint)
        Public Sub New()
        End Sub
        Public Sub New(ByVal nombre As String, ByVal tipo As ViewType)
            Name = nombre : View = tipo
        End Sub
    End Class

    Public Class ChartTitle
        Private oDXFont As Global.DevExpress.Drawing.DXFont
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property TitleID As Integer
        Public Property DXFont As Global.DevExpress.Drawing.DXFont
            Get
                Return oDXFont
            End Get
            Set(value As Global.DevExpress.Drawing.DXFont)
                oDXFont = value : Font = value?.ToFont()
            End Set
        End Property
        Public Property Alignment As StringAlignment = StringAlignment.Center
        Public Property Dock As ChartTitleDockStyle
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
        Public Property TextColor As Color
    End Class

    ''' <summary>
    ''' Legend, CrosshairOptions and BorderOptions only keep their values. Nothing from them is
    ''' drawn or handled, while XtraCharts renders a legend, crosshair and border from these
    ''' settings.
    ''' </summary>
    Public Class Legend
        Public Property Name As String = ""
        Public Property LegendID As Integer
        Public Property Font As Font
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
        Public Property MarkerMode As LegendMarkerMode
    End Class
    Public Class CrosshairOptions
        Public Property ShowArgumentLabels As Boolean
        Public Property ShowValueLabels As Boolean
        Public Property ShowValueLine As Boolean
    End Class
    Public Class BorderOptions
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
        Public Property Color As Color
    End Class

    ' Gráfico: repinta al cambiar series o puntos
    Partial Public Class ChartControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private Shared ReadOnly colores As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Teal}
        Public ReadOnly Property Series As New DXCollection(Of Series)
        Public ReadOnly Property Titles As New DXCollection(Of ChartTitle)
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property CrosshairOptions As New CrosshairOptions
        Public ReadOnly Property BorderOptions As New BorderOptions
        Public Property AnimationStartMode As ChartAnimationMode
        Public Property DataSource As Object
        Public Sub New()
            DoubleBuffered = True
            AddHandler Series.CollectionChanged, Sub()
                                                     For Each s In Series
                                                         RemoveHandler s.Points.CollectionChanged, AddressOf Repintar
                                                         AddHandler s.Points.CollectionChanged, AddressOf Repintar
                                                     Next
                                                     Invalidate()
                                                 End Sub
            AddHandler Titles.CollectionChanged, AddressOf Repintar
            Size = New Size(300, 200)
        End Sub
        Private Sub Repintar(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub
        Public Property SeriesSerializable As Series()
            Get
                Return Series.ToArray()
            End Get
            Set(value As Series())
                Series.Clear()
                Series.AddRange(value)
            End Set
        End Property
        ''' <summary>
        ''' Animate only repaints the control. It plays none of the animation that XtraCharts runs.
        ''' </summary>
        Public Sub Animate()
            Invalidate()
        End Sub
        ''' <summary>
        ''' RefreshData only repaints. Unlike XtraCharts, it does not reload points from DataSource.
        ''' </summary>
        Public Sub RefreshData()
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, y0 = 4
            ' Dock, Alignment and TextColor are ignored here. Every visible title is stacked
            ' centred at the top in the control's ForeColor, whereas XtraCharts places and colours
            ' titles by these settings.
            For Each t In Titles.Where(Function(x) x.Visibility <> DefaultBoolean.False)
                Dim f = If(t.Font, Font)
                TextRenderer.DrawText(g, t.Text, f, New Rectangle(0, y0, Width, f.Height), ForeColor, TextFormatFlags.HorizontalCenter)
                y0 += f.Height + 2
            Next
            Dim visibles = Series.Where(Function(s) s.Visible AndAlso s.CheckedInLegend).ToList()
            Dim args = visibles.SelectMany(Function(s) s.Points.Select(Function(p) p.Argument)).Distinct().ToList()
            If args.Count = 0 Then Return
            Dim vals = visibles.SelectMany(Function(s) s.Points.Select(Function(p) p.Value)).ToList()
            Dim vMax = Math.Max(0, vals.Max()), vMin = Math.Min(0, vals.Min()), rango = If(vMax - vMin = 0, 1, vMax - vMin)
            Dim area As New Rectangle(40, y0 + 4, Width - 50, Height - y0 - 28)
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            Dim yDe = Function(v As Double) CSng(area.Bottom - (v - vMin) / rango * area.Height)
            g.DrawLine(Pens.Gray, area.Left, yDe(0), area.Right, yDe(0))
            ' StackedBar and FullStackedBar series get side-by-side slots exactly like Bar, not
            ' stacked or scaled to 100% as XtraCharts draws them.
            Dim anchoArg = area.Width / args.Count, barras = visibles.Where(Function(s) s.View <= ViewType.FullStackedBar).ToList()
            For i = 0 To args.Count - 1
                TextRenderer.DrawText(g, args(i), Font, New Rectangle(CInt(area.Left + i * anchoArg), area.Bottom + 2, CInt(anchoArg), Font.Height), ForeColor, TextFormatFlags.HorizontalCenter)
            Next
            For n = 0 To visibles.Count - 1
                Dim s = visibles(n), c = colores(n Mod colores.Length)
                Dim pts = s.Points.Select(Function(p) New PointF(CSng(area.Left + (args.IndexOf(p.Argument) + 0.5) * anchoArg), yDe(p.Value))).ToArray()
                If barras.Contains(s) Then
                    Dim ancho = CSng(anchoArg * 0.8 / barras.Count), k = barras.IndexOf(s)
                    Using b As New SolidBrush(c)
                        For Each p In pts
                            Dim x = CSng(p.X - anchoArg * 0.4 + k * ancho)
                            g.FillRectangle(b, x, Math.Min(p.Y, yDe(0)), ancho, Math.Abs(yDe(0) - p.Y))
                        Next
                    End Using
                ElseIf pts.Length > 1 Then
                    ' Spline and SplineArea are joined with straight segments, and StepLine gets
                    ' no steps. Point, Pie and Doughnut fall through to the same polyline, while
                    ' XtraCharts draws curves, steps, markers and pie slices for these views.
                    If s.View >= ViewType.Area AndAlso s.View <= ViewType.SplineArea Then
                        Using b As New SolidBrush(Color.FromArgb(120, c))
                            g.FillPolygon(b, pts.Concat({New PointF(pts.Last().X, yDe(0)), New PointF(pts.First().X, yDe(0))}).ToArray())
                        End Using
                    End If
                    Using pen As New Pen(c, 2)
                        g.DrawLines(pen, pts)
                    End Using
                End If
                If s.LabelsVisibility = DefaultBoolean.True Then
                    For i = 0 To pts.Length - 1
                        g.DrawString(s.Points(i).Value.ToString("N2"), Font, Brushes.Black, pts(i).X, pts(i).Y - Font.Height)
                    Next
                End If
            Next
        End Sub
        ''' <summary>
        ''' BeginInit does nothing and EndInit only repaints. Changes made between them still
        ''' repaint at once through the collection handlers.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraCharts.UI
    Partial Public Class ChartBarController
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>
        ''' Control is only stored. This stub links no ribbon items to the chart, unlike the
        ''' XtraCharts.UI controller.
        ''' </summary>
        Public Property Control As ChartControl
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    ''' <summary>
    ''' The gallery items and groups below are plain gallery entries with no chart command. Choosing
    ''' one leaves the chart unchanged, unlike in XtraCharts.UI.
    ''' </summary>
    Public Class ChartCommandGalleryItem
        Inherits XtraBars.Ribbon.GalleryItem
    End Class
    Public Class ChartCommandGalleryItemGroup
        Inherits XtraBars.Ribbon.GalleryItemGroup
    End Class
    Public Class ChartControlCommandGalleryItemGroup2DArea : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DBar : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DColumn : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DLine : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DPie : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DArea : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DColumn : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DLine : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DPie : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupConeColumn : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupCylinderColumn : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupFinancial : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupFunnel : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupGantt : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupPoint : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupPolar : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupPyramidColumn : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupRadar : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupRange : Inherits ChartCommandGalleryItemGroup : End Class
    Public Class CreateArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateBubbleChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCandleStickChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateConeBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateConeFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateConeManhattanBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateConeSideBySideFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateConeSideBySideStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateConeStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCylinderBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCylinderFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCylinderManhattanBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCylinderSideBySideFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCylinderSideBySideStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateCylinderStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateDoughnut3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateDoughnutChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedStepAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedLine3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedSplineArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFullStackedSplineAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFunnel3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateFunnelChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateGanttChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateLine3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateManhattanBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateNestedDoughnutChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePie3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePieChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePointChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePolarAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePolarRangeAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePolarLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePolarPointChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePyramidBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePyramidFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePyramidManhattanBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePyramidSideBySideFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePyramidSideBySideStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreatePyramidStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRadarAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRadarRangeAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRadarLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRadarPointChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRangeArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRangeAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRangeBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRotatedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRotatedFullStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRotatedSideBySideFullStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRotatedSideBySideStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateRotatedStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateScatterLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateScatterPolarLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateScatterRadarLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSideBySideFullStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSideBySideFullStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSideBySideGanttChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSideBySideRangeBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSideBySideStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSideBySideStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSpline3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSplineArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSplineAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateSplineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedBar3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedBarChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedLine3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedStepAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedSplineArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStackedSplineAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStepArea3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStepAreaChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStepLine3DChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStepLineChartItem : Inherits ChartCommandGalleryItem : End Class
    Public Class CreateStockChartItem : Inherits ChartCommandGalleryItem : End Class
End Namespace
