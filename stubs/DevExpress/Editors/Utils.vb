' Stand-in for DevExpress (area Editors): DevExpress.Utils, Utils.Drawing, Utils.Svg, Skins, LookAndFeel, Data.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
    Public Enum ToolTipAnchor
        [Default]
        Cursor
        [Object]
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        ''' <summary>
        ''' FormatType is not read, so a non-empty FormatString is applied even when FormatType is
        ''' None, whereas DevExpress leaves the value unformatted in that case.
        ''' </summary>
        Public Function GetDisplayText(ByVal valor As Object) As String
            If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
            If FormatString <> "" AndAlso TypeOf valor Is IFormattable Then
                Return If(FormatString.Contains("{"), String.Format(FormatString, valor), CType(valor, IFormattable).ToString(FormatString, Nothing))
            End If
            Return Convert.ToString(valor)
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
        Public Property UseImageAlign As Boolean
        Public Property UseLinkColor As Boolean
    End Class

    Partial Public Class AppearanceObject
        Implements ISupportInitialize
        Private oFont As Font, cBack As Color, cFore As Color, cBorder As Color
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor2 As Color
        Public Property GradientMode As LinearGradientMode
        Public Property Image As Image
        Public Property ImageAlign As HorzAlignment
        Public Property LinkColor As Color
        Public Property FontStyleDelta As FontStyle
        Public Property FontSizeDelta As Integer
        Public Shared Property DefaultFont As Font
        Public Event Changed As EventHandler
        Public Property Font As Font
            Get
                Return If(oFont, If(DefaultFont, Control.DefaultFont))
            End Get
            Set(value As Font)
                oFont = value : Options.UseFont = True : OnChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return cBack
            End Get
            Set(value As Color)
                cBack = value : Options.UseBackColor = True : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return cFore
            End Get
            Set(value As Color)
                cFore = value : Options.UseForeColor = True : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return cBorder
            End Get
            Set(value As Color)
                cBorder = value : Options.UseBorderColor = True : OnChanged()
            End Set
        End Property
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' Only the font, the three colors, BackColor2, GradientMode and Image are copied, and
        ''' Options, TextOptions and the other properties keep their values, whereas DevExpress's
        ''' Assign copies every appearance setting, options included.
        ''' </summary>
        Public Sub Assign(ByVal origen As AppearanceObject)
            oFont = origen.oFont : cBack = origen.cBack : cFore = origen.cFore : cBorder = origen.cBorder
            BackColor2 = origen.BackColor2 : GradientMode = origen.GradientMode : Image = origen.Image
            OnChanged()
        End Sub
        ' Pasa a un control lo que se ha marcado en Options
        Public Sub AplicarA(ByVal ctl As Control)
            If Options.UseFont AndAlso oFont IsNot Nothing Then ctl.Font = oFont
            If FontStyleDelta <> FontStyle.Regular OrElse FontSizeDelta <> 0 Then ctl.Font = New Font(ctl.Font.FontFamily, Math.Max(1, ctl.Font.Size + FontSizeDelta), ctl.Font.Style Or FontStyleDelta)
            Try
                If Options.UseBackColor AndAlso Not cBack.IsEmpty Then ctl.BackColor = cBack
            Catch ex As ArgumentException ' control sin fondo transparente
            End Try
            If Options.UseForeColor AndAlso Not cFore.IsEmpty Then ctl.ForeColor = cFore
        End Sub
        ''' <summary>
        ''' Fills with solid BackColor, or with SystemColors.Window when BackColor is empty, and
        ''' ignores BackColor2 and GradientMode, whereas DevExpress paints a gradient when a second
        ''' back color is set.
        ''' </summary>
        Public Sub FillRectangle(ByVal cache As Drawing.GraphicsCache, ByVal r As Rectangle)
            Using b As New SolidBrush(If(cBack.IsEmpty, SystemColors.Window, cBack))
                cache.Graphics.FillRectangle(b, r)
            End Using
        End Sub
        Public Function GetFont() As Font
            Return Font
        End Function
        ''' <summary>
        ''' Only HAlignment is read and the text is always centered vertically, so VAlignment,
        ''' WordWrap and Trimming have no effect here, whereas DevExpress lays the text out by all
        ''' of its TextOptions.
        ''' </summary>
        Public Sub DrawString(ByVal cache As Drawing.GraphicsCache, ByVal texto As String, ByVal bounds As Rectangle)
            Dim fmt As New StringFormat With {.LineAlignment = StringAlignment.Center,
                .Alignment = If(TextOptions.HAlignment = HorzAlignment.Center, StringAlignment.Center, If(TextOptions.HAlignment = HorzAlignment.Far, StringAlignment.Far, StringAlignment.Near))}
            Using b As New SolidBrush(If(cFore.IsEmpty, SystemColors.ControlText, cFore))
                cache.Graphics.DrawString(texto, Font, b, bounds, fmt)
            End Using
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
        Public ReadOnly Property Selected As New AppearanceObject
        Public ReadOnly Property [Default] As New AppearanceObject
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(ByVal k As Keys)
            Key = k
        End Sub
        Public Shared ReadOnly Empty As New KeyShortcut(Keys.None)
    End Class

    Public Class BaseToolTipItem
        Public Property Text As String
        Public Property Image As Image
        Public Property LeftIndent As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New XtraEditors.Controls.EditorButtonImageOptions
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipItemCollection
        Inherits List(Of BaseToolTipItem)
        Public Overloads Sub Add(ByVal texto As String)
            Add(New ToolTipItem With {.Text = texto})
        End Sub
    End Class
    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection
    End Class

    Public Class ImageUri
        Public Property Uri As String
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
    Public Class SvgImage
        Public ReadOnly Property Datos As Byte()
        ''' <summary>
        ''' The stream is only copied into Datos and never parsed as SVG, unlike DevExpress, whose
        ''' SvgImage loads the SVG document from the stream.
        ''' </summary>
        Public Sub New(ByVal s As IO.Stream)
            Using m As New IO.MemoryStream
                s.CopyTo(m) : Datos = m.ToArray()
            End Using
        End Sub
        Public Shared Function FromStream(ByVal s As IO.Stream) As SvgImage
            Return New SvgImage(s)
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        MiddleLeft
        MiddleCenter
        MiddleRight
        Stretch
        ZoomInside
    End Enum

    Public Class GraphicsCache
        Public ReadOnly Property Graphics As Graphics
        Public Sub New(ByVal g As Graphics)
            Graphics = g
        End Sub
        ''' <summary>
        ''' This method and GetSolidBrush create a new brush on every call, and the caller owns that
        ''' brush, whereas DevExpress's GraphicsCache keeps and reuses the brushes it hands out.
        ''' </summary>
        Public Function GetGradientBrush(ByVal r As Rectangle, ByVal c1 As Color, ByVal c2 As Color, ByVal modo As LinearGradientMode) As Brush
            If r.Width <= 0 OrElse r.Height <= 0 Then Return New SolidBrush(c1)
            Return New LinearGradientBrush(r, c1, c2, modo)
        End Function
        Public Function GetSolidBrush(ByVal c As Color) As Brush
            Return New SolidBrush(c)
        End Function
        Public Sub FillRectangle(ByVal b As Brush, ByVal r As Rectangle)
            Graphics.FillRectangle(b, r)
        End Sub
        Public Sub DrawImage(ByVal img As Image, ByVal x As Integer, ByVal y As Integer)
            If img IsNot Nothing Then Graphics.DrawImage(img, x, y, img.Width, img.Height)
        End Sub
        Public Sub DrawImage(ByVal img As Image, ByVal p As Point)
            DrawImage(img, p.X, p.Y)
        End Sub
        Public Sub DrawImage(ByVal img As Image, ByVal r As Rectangle)
            If img IsNot Nothing Then Graphics.DrawImage(img, r)
        End Sub
        Public ReadOnly Property Paint As New XPaint
    End Class

    ' Texto con un trozo resaltado (búsqueda)
    Public Class XPaint
        Public Sub DrawMultiColorString(ByVal cache As GraphicsCache, ByVal r As Rectangle, ByVal texto As String, ByVal resaltar As String, ByVal apariencia As AppearanceObject,
                                        ByVal cTexto As Color, ByVal cFondo As Color, ByVal bIgnorarMayus As Boolean, ByVal nDesde As Integer)
            Dim f = apariencia.Font, g = cache.Graphics, fmt = TextFormatFlags.NoPadding Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine
            Dim i = If(String.IsNullOrEmpty(resaltar) OrElse texto Is Nothing, -1, texto.IndexOf(resaltar, Math.Max(0, Math.Min(nDesde, texto.Length)), If(bIgnorarMayus, StringComparison.CurrentCultureIgnoreCase, StringComparison.CurrentCulture)))
            If i < 0 Then
                TextRenderer.DrawText(g, texto, f, r, cTexto, fmt) : Return
            End If
            Dim x = r.X
            For Each par In {(texto.Substring(0, i), False), (texto.Substring(i, resaltar.Length), True), (texto.Substring(i + resaltar.Length), False)}
                Dim w = TextRenderer.MeasureText(g, par.Item1, f, r.Size, fmt).Width
                If par.Item2 Then g.FillRectangle(New SolidBrush(cFondo), x, r.Y, w, r.Height)
                TextRenderer.DrawText(g, par.Item1, f, New Rectangle(x, r.Y, Math.Max(0, r.Right - x), r.Height), cTexto, fmt)
                x += w
            Next
        End Sub
    End Class

    Public Class ObjectInfoArgs
        Public Property Bounds As Rectangle
        Public Property Cache As GraphicsCache
    End Class

    Public Class ObjectPainter
        Public Overridable Sub DrawObject(ByVal info As ObjectInfoArgs)
        End Sub
        Public Shared Sub DrawObject(ByVal cache As GraphicsCache, ByVal painter As ObjectPainter, ByVal info As ObjectInfoArgs)
            If painter Is Nothing OrElse info Is Nothing Then Return
            info.Cache = cache
            painter.DrawObject(info)
        End Sub
    End Class

    ' Glyph de ordenación de una cabecera
    Public Class SortGlyphPainter
        Inherits ObjectPainter
        Public Property Ascendente As Boolean
        Public Overrides Sub DrawObject(ByVal info As ObjectInfoArgs)
            Dim r = info.Bounds, x = r.X + r.Width \ 2, y = r.Y + r.Height \ 2
            Dim pts = If(Ascendente, {New Point(x - 4, y + 2), New Point(x + 4, y + 2), New Point(x, y - 3)}, {New Point(x - 4, y - 2), New Point(x + 4, y - 2), New Point(x, y + 3)})
            info.Cache.Graphics.FillPolygon(Brushes.Gray, pts)
        End Sub
    End Class

    Public Class DrawElementInfo
        Public Property Visible As Boolean = True
        Public Property ElementPainter As ObjectPainter
        Public Property ElementInfo As ObjectInfoArgs
    End Class

    Public Class HeaderObjectInfoArgs
        Inherits ObjectInfoArgs
        Public Property Caption As String
        Public Property CaptionRect As Rectangle
        Public ReadOnly Property InnerElements As New List(Of DrawElementInfo)
    End Class
End Namespace

Namespace DevExpress.Skins
    Public Class SkinPaddingEdges
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        WindowsXP
        Skin
    End Enum
    Partial Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property ActiveSvgPaletteName As String = ""
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        ''' <summary>
        ''' Always returns SkinName, even while UseDefaultLookAndFeel is True, whereas DevExpress
        ''' then returns the skin of the default look and feel.
        ''' </summary>
        Public ReadOnly Property ActiveSkinName As String
            Get
                Return SkinName
            End Get
        End Property
        Public Sub SetSkinStyle(ByVal nombre As String, Optional ByVal paleta As String = Nothing)
            SkinName = nombre
            If paleta IsNot Nothing Then ActiveSvgPaletteName = paleta
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum
End Namespace

Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
End Namespace

Namespace DevExpress.Data.Mask.Internal
    Public Class MaskSettings(Of T)
        Inherits XtraEditors.Mask.MaskSettings
    End Class
End Namespace

Namespace DevExpress.Utils
    ' Base of the stand-in's own controls: like the controls it replaces, it takes a transparent background.
    Public Class ControlTransparente
        Inherits System.Windows.Forms.Control
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class
End Namespace
