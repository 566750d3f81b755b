' Stand-in for DevExpress (area Office): DevExpress.XtraGauges. GaugeControl keeps its gauges and their scales, bars,
' labels and images; it draws a circular gauge as an arc with its value and labels, and a digital gauge as its text.
Imports System.ComponentModel
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Model

Namespace DevExpress.XtraGauges.Core.Base
    Public Structure PointF2D
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(ByVal px As Single, ByVal py As Single)
            X = px : Y = py
        End Sub
    End Structure
    <Flags> Public Enum TargetElement
        None = 0
        Background = 1
        Brushes = 2
        Text = 4
        ImageIndicator = 8
    End Enum
End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class BrushObject
        Public Property Color As Color
    End Class
    ' "Color:White", "Color:#484E5A" o "Color:#0FFF5000" (ARGB)
    Public Class SolidBrushObject
        Inherits BrushObject
        Public Sub New()
        End Sub
        Public Sub New(ByVal definicion As String)
            Dim v = definicion.Substring(definicion.IndexOf(":"c) + 1).Trim()
            If v.StartsWith("#") Then
                Dim n = Convert.ToUInt32(v.Substring(1), 16)
                Color = If(v.Length > 7, Color.FromArgb(CInt(n And &H7FFFFFFFUI) Or If(n > &H7FFFFFFFUI, &H80000000, 0)), Color.FromArgb(255, Color.FromArgb(CInt(n))))
            Else
                Color = Color.FromName(v)
            End If
        End Sub
    End Class
    Public Class BaseShapeAppearance
        Public Property ContentBrush As BrushObject
        Public Property BorderBrush As BrushObject
    End Class
    Public Class BaseTextAppearance
        Public Property Font As Font
        Public Property TextBrush As BrushObject
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Core.Model
    Public Enum TickmarkShapeType
        [Default]
        Circular1
        Circular2
        Circular3
        Circular4
        Circular5
        Circular6
        Circular7
        Circular8
    End Enum
    Public Enum LabelOrientation
        [Default]
        LeftToRight
        BottomToTop
        TopToBottom
        Radial
        Tangent
        TangentInward
    End Enum
    Public Enum DigitalBackgroundShapeSetType
        [Default]
        Style1
        Style2
        Style3
        Style4
        Style5
        HorizontalHexagon3D
    End Enum
    Public Class Tickmark
        Public Property FormatString As String = ""
        Public Property ShapeOffset As Single
        Public Property ShapeType As TickmarkShapeType
        Public Property TextOrientation As LabelOrientation
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
        Property Name As String
        Property Bounds As Rectangle
    End Interface
End Namespace

Namespace DevExpress.XtraGauges.Win.Base
    ' Pieza de un indicador: al cambiar avisa al control para repintar
    Public Class GaugeElement
        Inherits Component
        Implements ISupportInitialize
        Friend Dueño As GaugeControl
        Public Property Name As String = ""
        Public Property ZOrder As Integer
        Protected Sub Repintar()
            Dueño?.Invalidate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class LabelComponent
        Inherits GaugeElement
        Private sTexto As String = ""
        Public Property Position As PointF2D
        Public Property Size As SizeF
        Public ReadOnly Property AppearanceText As New BaseTextAppearance
        Public Property Text As String
            Get
                Return sTexto
            End Get
            Set(value As String)
                sTexto = value : Repintar()
            End Set
        End Property
    End Class
    Public Class ImageIndicatorComponent
        Inherits GaugeElement
        ''' <summary>
        ''' Image indicators are kept but never painted in this stub, unlike DevExpress, which draws
        ''' each one at its Position.
        ''' </summary>
        Public Property Image As Image
        Public Property Position As PointF2D
    End Class
    Public Class GaugeElementCollection(Of T As GaugeElement)
        Inherits Utils.DXCollection(Of T)
    End Class
    Public MustInherit Class GaugeBase
        Inherits GaugeElement
        Implements XtraGauges.Base.IGauge
        Public Overloads Property Name As String Implements XtraGauges.Base.IGauge.Name
            Get
                Return MyBase.Name
            End Get
            Set(value As String)
                MyBase.Name = value
            End Set
        End Property
        Public Property Bounds As Rectangle Implements XtraGauges.Base.IGauge.Bounds
        Public ReadOnly Property Labels As New GaugeElementCollection(Of LabelComponent)
        Public ReadOnly Property Images As New GaugeElementCollection(Of ImageIndicatorComponent)
        Friend Overridable Iterator Function Elementos() As IEnumerable(Of GaugeElement)
            For Each l In Labels
                Yield l
            Next
            For Each i In Images
                Yield i
            Next
        End Function
        Friend MustOverride Sub Dibujar(ByVal g As Graphics, ByVal area As Rectangle, ByVal esquema As Win.ColorScheme)
        Protected Sub DibujarEtiquetas(ByVal g As Graphics, ByVal area As Rectangle)
            ' Every label is centred in the gauge's area and its Position and Size are ignored,
            ' unlike DevExpress, which places each label at its Position; the font size is also
            ' clamped between 6 and a third of the area's height.
            For Each l In Labels.Where(Function(x) x.Text <> "")
                Dim f = If(l.AppearanceText.Font, Control.DefaultFont)
                Dim tam = Math.Max(6, Math.Min(f.Size, area.Height / 3.0F))
                Using fe As New Font(f.FontFamily, tam, f.Style), b As New SolidBrush(If(l.AppearanceText.TextBrush?.Color, Color.Black))
                    g.DrawString(l.Text, fe, b, area, New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
                End Using
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class ArcScaleComponent
        Inherits Win.Base.GaugeElement
        Private nValor As Single
        ''' <summary>
        ''' Tickmark settings and appearances are kept but never drawn; unlike DevExpress, this stub
        ''' paints no ticks or tick labels.
        ''' </summary>
        Public ReadOnly Property AppearanceMajorTickmark As New BaseShapeAppearance
        Public ReadOnly Property AppearanceMinorTickmark As New BaseShapeAppearance
        Public ReadOnly Property AppearanceTickmarkText As New BaseTextAppearance
        Public ReadOnly Property MajorTickmark As New Tickmark
        Public ReadOnly Property MinorTickmark As New Tickmark
        Public Property Center As PointF2D
        Public Property StartAngle As Single = 225
        Public Property EndAngle As Single = -45
        Public Property MajorTickCount As Integer = 11
        Public Property MinorTickCount As Integer = 4
        Public Property MinValue As Single
        Public Property MaxValue As Single = 100
        Public Property Value As Single
            Get
                Return nValor
            End Get
            Set(value As Single)
                nValor = value : Repintar()
            End Set
        End Property
    End Class
    Public Class ArcScaleRangeBarComponent
        Inherits Win.Base.GaugeElement
        Private nValor As Single
        Public Property ArcScale As ArcScaleComponent
        Public Property RoundedCaps As Boolean
        Public Property ShowBackground As Boolean
        Public Property StartOffset As Single
        Public Property Value As Single
            Get
                Return nValor
            End Get
            Set(value As Single)
                nValor = value : Repintar()
            End Set
        End Property
    End Class
    Public Class CircularGauge
        Inherits Win.Base.GaugeBase
        Public ReadOnly Property Scales As New Win.Base.GaugeElementCollection(Of ArcScaleComponent)
        Public ReadOnly Property RangeBars As New Win.Base.GaugeElementCollection(Of ArcScaleRangeBarComponent)
        Friend Overrides Iterator Function Elementos() As IEnumerable(Of Win.Base.GaugeElement)
            For Each e In MyBase.Elementos().Concat(Scales).Concat(RangeBars)
                Yield e
            Next
        End Function
        ' Anillo con la parte del valor de cada barra sobre el máximo de su escala
        Friend Overrides Sub Dibujar(ByVal g As Graphics, ByVal area As Rectangle, ByVal esquema As Win.ColorScheme)
            Dim lado = Math.Min(area.Width, area.Height) - 6
            If lado <= 4 Then Return
            Dim r As New Rectangle(area.Left + (area.Width - lado) \ 2, area.Top + (area.Height - lado) \ 2, lado, lado)
            Dim grosor = Math.Max(2, lado \ 8)
            For Each b In RangeBars
                Dim esc = If(b.ArcScale, Scales.FirstOrDefault())
                Dim min = If(esc Is Nothing, 0, esc.MinValue), max = If(esc Is Nothing, 100, esc.MaxValue)
                Dim parte = If(max = min, 0, Math.Max(0, Math.Min(1, (b.Value - min) / (max - min))))
                If b.ShowBackground Then
                    Using p As New Pen(Color.Gainsboro, grosor)
                        g.DrawEllipse(p, r)
                    End Using
                End If
                If parte > 0 Then
                    Using p As New Pen(If(esquema.Color.IsEmpty, Color.DarkOrange, esquema.Color), grosor)
                        ' The arc always starts at the top (-90°) and sweeps clockwise by the
                        ' value's share of a full turn, e.g. value 25 on 0 to 100 gives 90°,
                        ' ignoring StartAngle and EndAngle, unlike DevExpress, which lays the
                        ' scale out between those angles.
                        g.DrawArc(p, r, -90, CSng(parte * 360))
                    End Using
                End If
            Next
            DibujarEtiquetas(g, r)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital
    Public Class DigitalBackgroundLayerComponent
        Inherits Win.Base.GaugeElement
        Public Property TopLeft As PointF2D
        Public Property BottomRight As PointF2D
        Public Property ShapeType As DigitalBackgroundShapeSetType
    End Class
    Public Class DigitalGauge
        Inherits Win.Base.GaugeBase
        Private sTexto As String = ""
        Public ReadOnly Property AppearanceOn As New BaseShapeAppearance
        Public ReadOnly Property AppearanceOff As New BaseShapeAppearance
        Public ReadOnly Property BackgroundLayers As New Win.Base.GaugeElementCollection(Of DigitalBackgroundLayerComponent)
        Public Property DigitCount As Integer = 5
        Public Property Text As String
            Get
                Return sTexto
            End Get
            Set(value As String)
                sTexto = value : Repintar()
            End Set
        End Property
        ' El texto alineado a la derecha en DigitCount posiciones, con el color de AppearanceOn
        Friend Overrides Sub Dibujar(ByVal g As Graphics, ByVal area As Rectangle, ByVal esquema As Win.ColorScheme)
            If area.Height < 4 Then Return
            ' The background is always plain black and BackgroundLayers are not drawn, unlike
            ' DevExpress, which paints the chosen background shape.
            g.FillRectangle(Brushes.Black, area)
            Using f As New Font(FontFamily.GenericMonospace, Math.Max(6, area.Height * 0.45F), FontStyle.Bold, GraphicsUnit.Pixel),
                  b As New SolidBrush(If(AppearanceOn.ContentBrush?.Color, Color.OrangeRed))
                ' The text is drawn in a monospace font, not as segments, and AppearanceOff is
                ' never used, so unlit digits don't show, unlike the DevExpress digital gauge.
                g.DrawString(sTexto.PadLeft(DigitCount), f, b, area, New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center})
            End Using
            DibujarEtiquetas(g, area)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win
    Public Class ColorScheme
        Public Property Color As Color
        Public Property TargetElements As TargetElement
    End Class
    Partial Public Class GaugeControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Public ReadOnly Property Gauges As New Utils.DXCollection(Of XtraGauges.Base.IGauge)
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public Property AutoLayout As Boolean = True
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            AddHandler Gauges.CollectionChanged, Sub()
                                                     For Each g In Gauges.OfType(Of Base.GaugeBase)()
                                                         g.Dueño = Me
                                                         For Each e In g.Elementos()
                                                             e.Dueño = Me
                                                         Next
                                                     Next
                                                     Invalidate()
                                                 End Sub
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each g In Gauges.OfType(Of Base.GaugeBase)()
                For Each el In g.Elementos()
                    el.Dueño = Me
                Next
                ' With AutoLayout on, or with a single gauge, each gauge fills the whole client
                ' area, so several gauges overlap here, whereas DevExpress arranges them side by
                ' side.
                g.Dibujar(e.Graphics, If(AutoLayout OrElse Gauges.Count = 1, ClientRectangle, g.Bounds), ColorScheme)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class
End Namespace
