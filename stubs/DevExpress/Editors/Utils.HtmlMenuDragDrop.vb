' Stand-in for DevExpress (area Editors): what the program adds from DevExpress.Utils (Html, VisualEffects, DragDrop, Behaviors,
' tool tips, svg collections, auto scroll), Data.Filtering, XtraTab, XtraWaitForm, XtraSplashScreen, DirectXForm and the demo bases.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.Utils.Html

Namespace DevExpress.Utils.Html
    Public Class CssStyle
        Public Property BackgroundColor As Color
        Public Property ForeColor As Color
        Public Property Marcado As String = ""
        Public Property Visibility As Internal.CssVisibility
        Public Sub SetVisibility(ByVal v As Internal.CssVisibility)
            Visibility = v
        End Sub
        Public Sub SetBackgroundColor(ByVal c As Color)
            BackgroundColor = c
        End Sub
        ''' <summary>
        ''' In this stub, the string overloads only keep the text in Marcado, which
        ''' SetForeColor(String) also writes, so the last call wins and neither color changes. In
        ''' DevExpress, these overloads apply the CSS color to the element.
        ''' </summary>
        Public Sub SetBackgroundColor(ByVal s As String)
            Marcado = s
        End Sub
        Public Sub SetForeColor(ByVal c As Color)
            ForeColor = c
        End Sub
        Public Sub SetForeColor(ByVal s As String)
            Marcado = s
        End Sub
    End Class

    ' Elemento de una plantilla: su id, el método que nombra su onclick, su texto (con sus ${campo}) y los elementos que contiene
    Public Class DxHtmlElement
        Friend ReadOnly Hijos As New List(Of DxHtmlElement)
        Friend Property IdPlantilla As String = ""
        Friend Property OnClick As String = ""
        Friend Property Texto As String = ""
        Public ReadOnly Property Id As String
        ''' <summary>
        ''' In this stub, setting Hidden has no visible effect, because Mostrar adds a label for
        ''' every element with an id or onclick whatever this value is. In DevExpress, a hidden
        ''' element is not drawn.
        ''' </summary>
        Public Property Hidden As Boolean
        Public ReadOnly Property Style As New CssStyle
        Public Sub New(ByVal sId As String)
            Id = sId
        End Sub
        ' El elemento de ese id dentro de este; Nothing si la plantilla no lo tiene
        Public Function FindElementById(ByVal sId As String) As DxHtmlElement
            Return Todos().FirstOrDefault(Function(h) h.Id = sId)
        End Function
        Friend Iterator Function Todos() As IEnumerable(Of DxHtmlElement)
            For Each h In Hijos
                Yield h
                For Each n In h.Todos()
                    Yield n
                Next
            Next
        End Function
    End Class

    Public Class HtmlTemplate
        Private sTemplate As String = ""
        Friend Event Cambiado As EventHandler
        Public Property Template As String
            Get
                Return sTemplate
            End Get
            Set(ByVal value As String)
                sTemplate = If(value, "")
                RaiseEvent Cambiado(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Styles As String = ""
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property PreviewType As Type
        Public Sub New()
        End Sub
        Public Sub New(ByVal sTemplate As String, ByVal sStyles As String)
            Template = sTemplate : Styles = sStyles
        End Sub
        Public Sub Assign(ByVal origen As HtmlTemplate)
            Styles = origen.Styles : Name = origen.Name : Tag = origen.Tag : Template = origen.Template
        End Sub
    End Class

    ' Lectura y muestra sencilla de una plantilla: sus etiquetas forman el árbol de elementos; cada elemento con id u onclick
    ' se muestra como una etiqueta que se puede pulsar; el onclick llama a ese método del control que guarda la plantilla.
    Friend Module PlantillaHtml
        Private ReadOnly rxEtiqueta As New Regex("<!--.*?-->|<(/?)([\w-]+)((?:[^>""']|""[^""]*""|'[^']*')*?)(/?)>", RegexOptions.Singleline)
        Private ReadOnly rxAtributo As New Regex("([\w-]+)\s*=\s*(?:""([^""]*)""|'([^']*)')")
        Private ReadOnly rxCampo As New Regex("\$\{(\w+)\}")
        Private ReadOnly sVacias As String() = {"img", "br", "input", "hr", "meta", "link"}

        ' Árbol de los elementos de la plantilla; los ${campo} de los id se toman de oDatos
        Function Analizar(ByVal sPlantilla As String, Optional ByVal oDatos As Object = Nothing) As DxHtmlElement
            Dim raiz As New DxHtmlElement("")
            Dim pila As New Stack(Of DxHtmlElement)
            pila.Push(raiz)
            Dim nPos As Integer = 0
            For Each m As Match In rxEtiqueta.Matches(sPlantilla)
                pila.Peek().Texto &= sPlantilla.Substring(nPos, m.Index - nPos).Trim()
                nPos = m.Index + m.Length
                If m.Value.StartsWith("<!--") Then Continue For
                If m.Groups(1).Value = "/" Then
                    If pila.Count > 1 Then pila.Pop()
                    Continue For
                End If
                Dim sId As String = "", sOnClick As String = ""
                For Each a As Match In rxAtributo.Matches(m.Groups(3).Value)
                    Dim sValor = a.Groups(2).Value & a.Groups(3).Value
                    If a.Groups(1).Value.ToLower() = "id" Then sId = sValor
                    If a.Groups(1).Value.ToLower() = "onclick" Then sOnClick = sValor.Replace("()", "").Trim()
                Next
                Dim el As New DxHtmlElement(Campos(sId, oDatos)) With {.IdPlantilla = sId, .OnClick = sOnClick}
                pila.Peek().Hijos.Add(el)
                If m.Groups(4).Value = "" AndAlso Not sVacias.Contains(m.Groups(2).Value.ToLower()) Then pila.Push(el)
            Next
            Return raiz
        End Function

        ' El texto con sus ${campo} tomados de oDatos (de su primer elemento si es una lista)
        Function Campos(ByVal s As String, ByVal oDatos As Object) As String
            Return rxCampo.Replace(s, Function(m) Valor(oDatos, m.Groups(1).Value))
        End Function
        Function Valor(ByVal oDatos As Object, ByVal sCampo As String) As String
            Dim lista = TryCast(oDatos, IList)
            If lista IsNot Nothing Then oDatos = If(lista.Count > 0, lista(0), Nothing)
            Dim pd = If(oDatos Is Nothing, Nothing, TypeDescriptor.GetProperties(oDatos).Find(sCampo, True))
            Return If(pd Is Nothing, "", Convert.ToString(pd.GetValue(oDatos)))
        End Function

        ' Una etiqueta por elemento con id u onclick, en el panel; pulsarla llama a alPulsar con su elemento
        Sub Mostrar(ByVal panel As Control, ByVal raiz As DxHtmlElement, ByVal oDatos As Object, ByVal alPulsar As Action(Of DxHtmlElement, MouseEventArgs))
            panel.Controls.Clear()
            For Each el In raiz.Todos().Where(Function(x) x.Id <> "" OrElse x.OnClick <> "")
                Dim elemento = el
                Dim sTexto = Campos(el.Texto, oDatos)
                Dim c As New Label With {.Name = If(el.Id <> "", el.Id, el.OnClick), .Text = If(sTexto <> "", sTexto, .Name), .AutoSize = True,
                    .BorderStyle = BorderStyle.FixedSingle, .Margin = New Padding(2), .Tag = el}
                AddHandler c.MouseClick, Sub(s, e) alPulsar(elemento, e)
                panel.Controls.Add(c)
            Next
        End Sub

        ' Llama al método que nombra el onclick en el primer control, de 'desde' hacia fuera, que lo tiene
        Sub LlamarOnClick(ByVal desde As Control, ByVal sMetodo As String, ByVal sender As Object, ByVal e As EventArgs)
            If sMetodo = "" Then Return
            Dim c As Control = desde
            Do While c IsNot Nothing
                Dim mi = c.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).FirstOrDefault(Function(m) m.Name = sMetodo AndAlso m.GetParameters().Length = 2)
                If mi IsNot Nothing Then
                    Try
                        mi.Invoke(c, {sender, e})
                    Catch ex As TargetInvocationException
                        Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
                    End Try
                    Return
                End If
                c = c.Parent
            Loop
        End Sub
    End Module
    Public Class HtmlTemplateCollection
        Inherits DXCollection(Of HtmlTemplate)
    End Class

    Public Class DxHtmlElementEventArgs
        Inherits EventArgs
        Public ReadOnly Property Element As DxHtmlElement
        Public ReadOnly Property ElementId As String
            Get
                Return If(Element Is Nothing, "", Element.Id)
            End Get
        End Property
        Public Sub New(ByVal el As DxHtmlElement)
            Element = el
        End Sub
    End Class
    Public Class DxHtmlElementMouseEventArgs
        Inherits DxHtmlElementEventArgs
        Public ReadOnly Property MouseArgs As MouseEventArgs
        Public Sub New(ByVal el As DxHtmlElement, ByVal m As MouseEventArgs)
            MyBase.New(el)
            MouseArgs = m
        End Sub
    End Class
    Public Delegate Sub DxHtmlElementEventHandler(ByVal sender As Object, ByVal e As DxHtmlElementEventArgs)
    Public Delegate Sub DxHtmlElementMouseEventHandler(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
End Namespace

Namespace DevExpress.Utils.Html.Internal
    Public Enum CssVisibility
        Visible
        Hidden
        Collapse
    End Enum
End Namespace

Namespace DevExpress.Utils.Menu
    Public Class DXMenuItem
        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property ImageOptions As New XtraEditors.Controls.EditorButtonImageOptions
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Tag As Object
        Public Event Click As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(ByVal sCaption As String, Optional ByVal click As EventHandler = Nothing, Optional ByVal img As Image = Nothing)
            Caption = sCaption : Image = img
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub
        Public Overridable Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
        ' Entrada de un ContextMenuStrip que lanza Click
        Public Overridable Function CrearEntrada() As ToolStripItem
            Dim t As New ToolStripMenuItem(Caption, If(Image, ImageOptions.Image)) With {.Enabled = Enabled, .Visible = Visible, .Tag = Me}
            AddHandler t.Click, Sub() OnClick()
            Return t
        End Function
    End Class
    Public Class DXMenuItemCollection
        Inherits DXCollection(Of DXMenuItem)
    End Class
    Public Class DXSubMenuItem
        Inherits DXMenuItem
        Public ReadOnly Property Items As New DXMenuItemCollection
        Public Sub New()
        End Sub
        Public Sub New(ByVal sCaption As String)
            MyBase.New(sCaption)
        End Sub
        Public Overrides Function CrearEntrada() As ToolStripItem
            Dim t = CType(MyBase.CrearEntrada(), ToolStripMenuItem)
            For Each it In Items
                If it.BeginGroup Then t.DropDownItems.Add(New ToolStripSeparator)
                t.DropDownItems.Add(it.CrearEntrada())
            Next
            Return t
        End Function
    End Class
    Public Class DXPopupMenu
        Inherits DXSubMenuItem
        Public Function CrearMenu() As ContextMenuStrip
            Dim m As New ContextMenuStrip
            For Each it In Items
                If it.BeginGroup AndAlso m.Items.Count > 0 Then m.Items.Add(New ToolStripSeparator)
                m.Items.Add(it.CrearEntrada())
            Next
            Return m
        End Function
        Public Sub ShowPopup(ByVal ctl As Control, ByVal p As Point)
            CrearMenu().Show(ctl, p)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Animation
    Public Enum Transitions
        Dissolve
        Fade
        Shape
        Clock
        SlideFade
        Cover
        Comb
        Push
        HorizontalSlide
        VerticalSlide
        Flip
        Zoom
    End Enum
End Namespace

Namespace DevExpress.Data
    ' Base de los datos de columnas no enlazadas; la vista la rellena y la lee
    Public Class UnboundColumnDataEventArgs
        Inherits EventArgs
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property Row As Object
        Public Property Value As Object
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
        Public Sub New(ByVal indice As Integer, ByVal fila As Object, ByVal valor As Object, ByVal bLeer As Boolean)
            ListSourceRowIndex = indice : Row = fila : Value = valor : IsGetData = bLeer
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data.Filtering
    Public Enum FindPanelParserKind
        [Default]
        [And]
        [Or]
        Exact
        Custom
    End Enum
End Namespace

Namespace DevExpress.Skins
    Public Class SkinManager
        Public Shared Property FormSkinsEnabled As Boolean
        ''' <summary>
        ''' In this stub, this only sets the flag. In DevExpress, it turns on skinning of form title
        ''' bars and borders.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
            FormSkinsEnabled = True
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
        Public Shared Property Registered As Boolean
        ''' <summary>
        ''' In this stub, this only sets the flag and makes no extra skins available. In DevExpress,
        ''' it registers the bonus skin library so those skins can be chosen.
        ''' </summary>
        Public Shared Sub Register()
            Registered = True
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class SkinStyle
        Public ReadOnly Property Name As String
        Public Sub New(ByVal sNombre As String)
            Name = sNombre
        End Sub
        Public Shared ReadOnly Property WXI As New SkinStyle("WXI")
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class
    Partial Public Class UserLookAndFeel
        Public Sub SetSkinStyle(ByVal estilo As SkinStyle, Optional ByVal paleta As String = Nothing)
            SetSkinStyle(estilo.Name, paleta)
        End Sub
    End Class
End Namespace

Namespace DevExpress.ExpressApp
    Public Enum FrameworkSettingsCompatibilityMode
        Latest
        v17_2
    End Enum
    Public Class FrameworkSettings
        Public Shared Property DefaultSettingsCompatibilityMode As FrameworkSettingsCompatibilityMode
    End Class
End Namespace

Namespace DevExpress.XtraEditors.TableLayout
    Public Enum TableDefinitionLengthType
        [Default]
        Pixel
        Star
        AutoSize
    End Enum
    Public Class TableDefinitionLength
        Public Property Value As Double
        Public Property Type As TableDefinitionLengthType
    End Class
    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class
    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Class DXMouseEventArgs
        Inherits MouseEventArgs
        Public Property Handled As Boolean
        Public Sub New(ByVal b As MouseButtons, ByVal clicks As Integer, ByVal x As Integer, ByVal y As Integer, ByVal delta As Integer)
            MyBase.New(b, clicks, x, y, delta)
        End Sub
        Public Shared Function GetMouseArgs(ByVal e As MouseEventArgs) As DXMouseEventArgs
            Return If(TryCast(e, DXMouseEventArgs), New DXMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
        End Function
    End Class

    Public Enum SvgImageColorizationMode
        [Default]
        None
        CommonPalette
        Full
    End Enum
    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        WindowsLogo
        [New]
    End Enum

    ' Imágenes svg por nombre; las de "image://..." se guardan como ruta
    Public Class SvgImageCollection
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly dic As New Dictionary(Of String, Svg.SvgImage)
        Public ReadOnly Property Rutas As New Dictionary(Of String, String)
        Public Property ImageSize As Size
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Sub Add(ByVal nombre As String, ByVal img As Svg.SvgImage)
            dic(nombre) = img
        End Sub
        ''' <summary>
        ''' In this stub, an entry added by path stores Nothing as its image, so the indexer returns
        ''' Nothing for it even though ContainsKey and Count include it. In DevExpress, the image is
        ''' loaded from that resource path.
        ''' </summary>
        Public Sub Add(ByVal nombre As String, ByVal ruta As String)
            Rutas(nombre) = ruta : dic(nombre) = Nothing
        End Sub
        Default Public ReadOnly Property Item(ByVal nombre As String) As Svg.SvgImage
            Get
                Return If(dic.ContainsKey(nombre), dic(nombre), Nothing)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return dic.Count
            End Get
        End Property
        Public Function ContainsKey(ByVal nombre As String) As Boolean
            Return dic.ContainsKey(nombre)
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ToolTipControlInfo
        Public Property [Object] As Object
        Public Property Text As String
        Public Property Title As String = ""
        Public Property SuperTip As SuperToolTip
        Public Property IconType As ToolTipIconType
        Public Sub New()
        End Sub
        Public Sub New(ByVal obj As Object, ByVal texto As String)
            [Object] = obj : Text = texto
        End Sub
        Public Sub New(ByVal obj As Object, ByVal texto As String, ByVal titulo As String)
            Me.New(obj, texto)
            Title = titulo
        End Sub
    End Class
    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs
        Public Property Info As ToolTipControlInfo
        Public ReadOnly Property SelectedControl As Control
        Public ReadOnly Property ControlMousePosition As Point
        Public Sub New(ByVal ctl As Control, ByVal pos As Point)
            SelectedControl = ctl : ControlMousePosition = pos
        End Sub
    End Class
    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)

    ' Pregunta GetActiveObjectInfo al mover el ratón sobre los controles asignados y muestra el texto que devuelve
    Public Class ToolTipController
        Inherits Component
        Private ReadOnly tip As New ToolTip
        Private oUltimo As Object
        Public Property AutoPopDelay As Integer = 5000
        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Sub AsignarA(ByVal ctl As Control)
            AddHandler ctl.MouseMove, Sub(s, e) Preguntar(ctl, e.Location)
            AddHandler ctl.MouseLeave, Sub() HideHint()
        End Sub
        Private Sub Preguntar(ByVal ctl As Control, ByVal pos As Point)
            Dim e As New ToolTipControllerGetActiveObjectInfoEventArgs(ctl, pos)
            RaiseEvent GetActiveObjectInfo(Me, e)
            If e.Info Is Nothing OrElse String.IsNullOrEmpty(e.Info.Text) Then
                If oUltimo IsNot Nothing Then HideHint()
            ElseIf Not Object.Equals(e.Info.Object, oUltimo) Then
                oUltimo = e.Info.Object
                tip.ToolTipTitle = e.Info.Title
                ' In this stub, only Text and Title are shown, and the SuperTip and IconType set
                ' on Info are ignored. In DevExpress, the controller shows the SuperToolTip when
                ' one is given and draws the chosen icon.
                tip.Show(e.Info.Text, ctl, pos.X + 12, pos.Y + 16, AutoPopDelay)
            End If
        End Sub
        Public Sub HideHint()
            tip.RemoveAll() : oUltimo = Nothing
        End Sub
    End Class

    ' Desplaza la vista cuando se arrastra cerca de su borde superior o inferior
    Public Class AutoScrollHelper
        Private ReadOnly vista As XtraGrid.Views.Grid.GridView
        Public Sub New(ByVal v As XtraGrid.Views.Grid.GridView)
            vista = v
        End Sub
        Public Sub ScrollIfNeeded()
            Dim g As Control = vista.GridControl
            Dim d = If(g Is Nothing, Nothing, g.Controls.OfType(Of DataGridView).FirstOrDefault())
            If d Is Nothing OrElse d.RowCount = 0 Then Return
            Dim p = d.PointToClient(Control.MousePosition), i = d.FirstDisplayedScrollingRowIndex
            If p.Y < 20 AndAlso i > 0 Then d.FirstDisplayedScrollingRowIndex = i - 1
            If p.Y > d.Height - 20 AndAlso i >= 0 AndAlso i < d.RowCount - 1 Then d.FirstDisplayedScrollingRowIndex = i + 1
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Animation
    Public Enum WaitingAnimatorType
        [Default]
        Auto
        Ring
        Bar
        Line
    End Enum
    Public Enum MotionType
        [Default]
        Uniform
        Liner
        Happy
        Forward
        Circular
    End Enum
End Namespace

Namespace DevExpress.Utils.VisualEffects
    Public Enum BadgePaintStyle
        [Default]
        Critical
        Information
        Question
        Success
        Warning
        Ellipse
    End Enum
    Public Enum TargetElementRegion
        [Default]
        Bounds
        Control
        Caption
        TopLeft
    End Enum
    Public Class BadgeProperties
        Public Property Text As String = ""
        Public Property Location As ContentAlignment? = ContentAlignment.TopRight
        Public Property PaintStyle As BadgePaintStyle? = BadgePaintStyle.Default
        Public Property TextMargin As Padding
    End Class
    Public Class AdornerElement
        Inherits Component
        Public Property Visible As Boolean = True
        Public Property TargetElement As Object
        Public Property TargetElementRegion As TargetElementRegion
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class
    Public Class Badge
        Inherits AdornerElement
        Public ReadOnly Property Properties As New BadgeProperties
    End Class
    Public Class AdornerUIManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Owner As Control
        Public ReadOnly Property Elements As New DXCollection(Of AdornerElement)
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
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class Behavior
    End Class
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly dic As New Dictionary(Of Object, Behavior())
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Sub SetBehaviors(ByVal destino As Object, ByVal comportamientos As Behavior())
            dic(destino) = comportamientos
            For Each b In comportamientos.OfType(Of DragDrop.DragDropBehavior)
                b.Enlazar(destino)
            Next
        End Sub
        Public Function GetBehaviors(ByVal destino As Object) As Behavior()
            Return If(dic.ContainsKey(destino), dic(destino), New Behavior() {})
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.DragDrop
    Public Enum DragDropActions
        None
        Move
        Copy
        All
    End Enum

    Public Class DragDropEventArgs
        Inherits EventArgs
        Public Property Source As Object
        Public Property Target As Object
        Public Property Data As Object
        Public Property Location As Point
        Public Property Action As DragDropActions = DragDropActions.Move
        Public Property Handled As Boolean
    End Class
    Public Class DragEnterEventArgs
        Inherits DragDropEventArgs
    End Class
    Public Class BeginDragDropEventArgs
        Inherits DragDropEventArgs
        Public Property Cancel As Boolean
    End Class
    Public Class EndDragDropEventArgs
        Inherits DragDropEventArgs
    End Class
    Public Delegate Sub DragDropEventHandler(ByVal sender As Object, ByVal e As DragDropEventArgs)
    Public Delegate Sub DragEnterEventHandler(ByVal sender As Object, ByVal e As DragEnterEventArgs)
    Public Delegate Sub BeginDragDropEventHandler(ByVal sender As Object, ByVal e As BeginDragDropEventArgs)
    Public Delegate Sub EndDragDropEventHandler(ByVal sender As Object, ByVal e As EndDragDropEventArgs)

    ' Eventos de arrastre de un control; DragDropBehavior los lanza con el arrastre de Windows Forms
    Public Class DragDropEvents
        Inherits Component
        Public Event BeginDragDrop As BeginDragDropEventHandler
        Public Event DragEnter As DragEnterEventHandler
        Public Event DragDrop As DragDropEventHandler
        Public Event EndDragDrop As EndDragDropEventHandler
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Friend Sub Avisar(ByVal fase As Integer, ByVal e As DragDropEventArgs)
            ' The DragOver phase (2) matches no case here, so Fase's DragOver calls raise nothing,
            ' and this stub has no DragOver or DragLeave event. In DevExpress, DragDropEvents
            ' raises DragOver while the pointer moves over the target and DragLeave when it
            ' leaves.
            Select Case fase
                Case 0 : RaiseEvent BeginDragDrop(Me, CType(e, BeginDragDropEventArgs))
                Case 1 : RaiseEvent DragEnter(Me, CType(e, DragEnterEventArgs))
                Case 4 : RaiseEvent DragDrop(Me, e)
                Case 5 : RaiseEvent EndDragDrop(Me, CType(e, EndDragDropEventArgs))
            End Select
        End Sub
    End Class

    Public Class DragDropBehavior
        Inherits Behaviors.Behavior
        Public ReadOnly Property TipoOrigen As Type
        Public ReadOnly Property Eventos As DragDropEvents
        Public Property AllowDrop As Boolean = True
        Public Property AllowDrag As Boolean = True
        Public Sub New(ByVal tipo As Type, ByVal eventos As DragDropEvents)
            TipoOrigen = tipo : Eventos = eventos
        End Sub
        ''' <summary>
        ''' In this stub, previewVisible and insertIndicatorVisible are ignored, so no drag preview
        ''' image or insert indicator is drawn. In DevExpress, these arguments control both.
        ''' </summary>
        Public Shared Function Create(ByVal tipo As Type, ByVal previewVisible As Boolean, ByVal insertIndicatorVisible As Boolean, ByVal allowDrop As Boolean,
                                      ByVal allowDrag As Boolean, ByVal eventos As DragDropEvents) As DragDropBehavior
            Return New DragDropBehavior(tipo, eventos) With {.AllowDrop = allowDrop, .AllowDrag = allowDrag}
        End Function
        ' Engancha el arrastre de Windows Forms del control de la vista (o del propio control)
        Friend Sub Enlazar(ByVal destino As Object)
            Dim ctl = TryCast(destino, Control)
            If ctl Is Nothing Then
                Dim p = destino.GetType().GetProperty("GridControl")
                If p IsNot Nothing Then ctl = TryCast(p.GetValue(destino), Control)
            End If
            If ctl Is Nothing OrElse Eventos Is Nothing Then Return
            ctl = If(ctl.Controls.OfType(Of DataGridView).FirstOrDefault(), ctl)
            ctl.AllowDrop = AllowDrop
            Dim pOrigen As Point? = Nothing
            AddHandler ctl.MouseDown, Sub(s, e) pOrigen = If(e.Button = MouseButtons.Left AndAlso AllowDrag, e.Location, CType(Nothing, Point?))
            AddHandler ctl.MouseMove, Sub(s, e)
                                          If pOrigen Is Nothing OrElse Math.Abs(e.X - pOrigen.Value.X) + Math.Abs(e.Y - pOrigen.Value.Y) < 6 Then Return
                                          Dim b As New BeginDragDropEventArgs With {.Source = destino, .Location = ctl.PointToScreen(pOrigen.Value)}
                                          pOrigen = Nothing
                                          Eventos.Avisar(0, b)
                                          If b.Cancel Then Return
                                          Dim r = ctl.DoDragDrop(New DataObject(GetType(DragDropBehavior).FullName, If(b.Data, destino)), DragDropEffects.Move Or DragDropEffects.Copy)
                                          Eventos.Avisar(5, New EndDragDropEventArgs With {.Source = destino, .Data = b.Data, .Action = If(r = DragDropEffects.None, DragDropActions.None, DragDropActions.Move)})
                                      End Sub
            AddHandler ctl.DragEnter, Sub(s, e) Fase(1, New DragEnterEventArgs, ctl, destino, e)
            AddHandler ctl.DragOver, Sub(s, e) Fase(2, New DragDropEventArgs, ctl, destino, e)
            AddHandler ctl.DragDrop, Sub(s, e) Fase(4, New DragDropEventArgs, ctl, destino, e)
        End Sub
        Private Sub Fase(ByVal n As Integer, ByVal a As DragDropEventArgs, ByVal ctl As Control, ByVal destino As Object, ByVal e As DragEventArgs)
            a.Target = destino : a.Location = New Point(e.X, e.Y)
            a.Data = e.Data.GetData(GetType(DragDropBehavior).FullName)
            Eventos.Avisar(n, a)
            e.Effect = If(a.Action = DragDropActions.None, DragDropEffects.None, If(a.Action = DragDropActions.Copy, DragDropEffects.Copy, DragDropEffects.Move))
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data.Filtering
    Public Interface ICustomFunctionOperator
        ReadOnly Property Name As String
        Function Evaluate(ByVal ParamArray operands() As Object) As Object
        Function ResultType(ByVal ParamArray operands() As Type) As Type
    End Interface
    Partial Public Class CriteriaOperator
        Private Shared ReadOnly dicFunciones As New Dictionary(Of String, ICustomFunctionOperator)(StringComparer.OrdinalIgnoreCase)
        Public Shared Sub RegisterCustomFunction(ByVal f As ICustomFunctionOperator)
            dicFunciones(f.Name) = f
        End Sub
        Public Shared Function GetCustomFunction(ByVal nombre As String) As ICustomFunctionOperator
            Return If(dicFunciones.ContainsKey(nombre), dicFunciones(nombre), Nothing)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ' Control que guarda una plantilla html y muestra sus elementos (una etiqueta por elemento con id u onclick); pulsar uno
    ' avisa ElementMouseClick con su id y llama al método de su onclick en el control que guarda la plantilla.
    Partial Public Class HtmlContentControl
        Inherits XtraScrollableControl
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private oRaiz As New DxHtmlElement("")
        Private oDatos As Object
        Private ReadOnly pnlElementos As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .Name = "pnlElementos"}
        Public ReadOnly Property HtmlTemplate As New HtmlTemplate
        Public Property HtmlImages As Object
        Public Property DataContext As Object
            Get
                Return oDatos
            End Get
            Set(ByVal value As Object)
                oDatos = value
                Pintar()
            End Set
        End Property
        Public Event ElementMouseClick As DxHtmlElementMouseEventHandler
        Public Event ElementLoad As DxHtmlElementEventHandler
        Public Sub New()
            Controls.Add(pnlElementos)
            AddHandler HtmlTemplate.Cambiado, Sub()
                                                  oRaiz = Analizar(HtmlTemplate.Template)
                                                  Pintar()
                                              End Sub
        End Sub
        Private Sub Pintar()
            Mostrar(pnlElementos, oRaiz, oDatos, AddressOf Pulsar)
            pnlElementos.SendToBack()
        End Sub
        Private Sub Pulsar(ByVal el As DxHtmlElement, ByVal e As MouseEventArgs)
            Dim args As New DxHtmlElementMouseEventArgs(el, DXMouseEventArgs.GetMouseArgs(e))
            RaiseEvent ElementMouseClick(Me, args)
            LlamarOnClick(Parent, el.OnClick, Me, args)
        End Sub
        Public Function FindElementById(ByVal sId As String) As DxHtmlElement
            Return oRaiz.FindElementById(sId)
        End Function
        Public Sub Refresh(ByVal bTodo As Boolean)
            Invalidate()
        End Sub
    End Class

    ' Ventana emergente con los elementos de su plantilla, mostrada junto al control que la abre
    Partial Public Class HtmlContentPopup
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private oRaiz As New DxHtmlElement("")
        Private frmVentana As Form
        Private ctlDueño As Control
        Public ReadOnly Property HtmlTemplate As New HtmlTemplate
        Public Property HtmlImages As Object
        Public Property DataContext As Object
        Public Property HideOnElementClick As DefaultBoolean = DefaultBoolean.Default
        Public Property Bounds As Rectangle
        Public Event ElementMouseClick As DxHtmlElementMouseEventHandler
        Public Event ElementLoad As DxHtmlElementEventHandler
        Public Event Hidden As EventHandler
        Public Sub New()
            AddHandler HtmlTemplate.Cambiado, Sub() oRaiz = Analizar(HtmlTemplate.Template)
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            Me.New()
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Sub Show(ByVal owner As Control, ByVal r As Rectangle)
            Hide()
            Bounds = r : ctlDueño = owner
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
            frmVentana = New Form With {.Name = "HtmlContentPopup", .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False,
                .StartPosition = FormStartPosition.Manual, .Bounds = New Rectangle(r.Location, New Size(Math.Max(r.Width, 200), Math.Max(r.Height, 100)))}
            frmVentana.Controls.Add(pnl)
            Mostrar(pnl, oRaiz, DataContext, AddressOf Pulsar)
            AddHandler frmVentana.FormClosed, Sub() Hide()
            RaiseEvent ElementLoad(Me, New DxHtmlElementEventArgs(oRaiz))
            frmVentana.Show(owner?.FindForm())
        End Sub
        Public Sub Show(ByVal owner As Control, ByVal p As Point)
            Show(owner, New Rectangle(p, Size.Empty))
        End Sub
        Private Sub Pulsar(ByVal el As DxHtmlElement, ByVal e As MouseEventArgs)
            Dim args As New DxHtmlElementMouseEventArgs(el, DXMouseEventArgs.GetMouseArgs(e))
            RaiseEvent ElementMouseClick(Me, args)
            LlamarOnClick(ctlDueño, el.OnClick, Me, args)
            If HideOnElementClick = DefaultBoolean.True Then Hide()
        End Sub
        Public Sub Hide()
            If frmVentana Is Nothing Then Return
            Dim f = frmVentana
            frmVentana = Nothing
            If Not f.IsDisposed Then f.Close()
            RaiseEvent Hidden(Me, EventArgs.Empty)
        End Sub
        Public Function FindElementById(ByVal sId As String) As DxHtmlElement
            Return oRaiz.FindElementById(sId)
        End Function
    End Class

    ' Ventana que muestra los controles que se le añaden y, arriba, los elementos de su plantilla html
    Partial Public Class DirectXForm
        Inherits XtraForm
        Private oRaiz As New DxHtmlElement("")
        Private ReadOnly pnlElementos As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Name = "pnlElementos"}
        Public ReadOnly Property HtmlTemplate As New HtmlTemplate
        Public Property HtmlImages As Object
        Public Event HtmlElementMouseClick As DxHtmlElementMouseEventHandler
        Public Sub New()
            Controls.Add(pnlElementos)
            AddHandler HtmlTemplate.Cambiado, Sub()
                                                  oRaiz = Analizar(HtmlTemplate.Template)
                                                  Mostrar(pnlElementos, oRaiz, Nothing, AddressOf Pulsar)
                                              End Sub
        End Sub
        Private Sub Pulsar(ByVal el As DxHtmlElement, ByVal e As MouseEventArgs)
            Dim args As New DxHtmlElementMouseEventArgs(el, DXMouseEventArgs.GetMouseArgs(e))
            RaiseEvent HtmlElementMouseClick(Me, args)
            LlamarOnClick(Me, el.OnClick, Me, args)
        End Sub
        Public Function FindElementById(ByVal sId As String) As DxHtmlElement
            Return oRaiz.FindElementById(sId)
        End Function
    End Class

    Public Class DemoDirectXForm
        Inherits DirectXForm
    End Class

    Public Class ListBoxHtmlElementMouseEventArgs
        Inherits DxHtmlElementMouseEventArgs
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Item As Object
        Public ReadOnly Property Bounds As Rectangle
        Public Sub New(ByVal el As DxHtmlElement, ByVal m As MouseEventArgs, ByVal i As Integer, ByVal it As Object, ByVal r As Rectangle)
            MyBase.New(el, m)
            Index = i : Item = it : Bounds = r
        End Sub
    End Class
    Public Class CustomizeTemplatedItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property HtmlElement As DxHtmlElement
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Value As Object
        Public Sub New(ByVal el As DxHtmlElement, ByVal i As Integer, ByVal v As Object)
            HtmlElement = el : Index = i : Value = v
        End Sub
    End Class

    ' La lista muestra los campos ${...} de su plantilla y avisa del clic; el elemento pulsado es el de id="${campo}", con el id
    ' de su elemento, y guarda los elementos que la plantilla pone dentro de él
    Partial Public Class ListBoxControl
        Private ReadOnly dicElementos As New Dictionary(Of Integer, DxHtmlElement)
        Public ReadOnly Property HtmlTemplates As New HtmlTemplateCollection
        Public ReadOnly Property ItemTemplate As New HtmlTemplate
        Public Property HtmlImages As Object
        Public Event HtmlElementMouseClick(ByVal sender As Object, ByVal e As ListBoxHtmlElementMouseEventArgs)
        Public Event CustomizeItem(ByVal sender As Object, ByVal e As CustomizeTemplatedItemEventArgs)
        Public Sub New()
            FormattingEnabled = True
        End Sub
        Private ReadOnly Property Plantilla As String
            Get
                Return If(ItemTemplate.Template <> "", ItemTemplate.Template, If(HtmlTemplates.Count > 0, HtmlTemplates(0).Template, ""))
            End Get
        End Property
        Private Function Elemento(ByVal i As Integer) As DxHtmlElement
            If Not dicElementos.ContainsKey(i) Then
                Dim el = Analizar(Plantilla, Items(i)).Todos().FirstOrDefault(Function(x) x.IdPlantilla.Contains("${"))
                dicElementos(i) = If(el, New DxHtmlElement(""))
            End If
            Return dicElementos(i)
        End Function
        Protected Overrides Sub OnFormat(ByVal e As ListControlConvertEventArgs)
            MyBase.OnFormat(e)
            Dim campos = Regex.Matches(Plantilla, "\$\{(\w+)\}").Cast(Of Match).Select(Function(x) x.Groups(1).Value).Distinct()
            If DisplayMember = "" AndAlso campos.Any() Then e.Value = String.Join("  ", campos.Select(Function(c) Valor(e.ListItem, c)).Where(Function(x) x <> ""))
        End Sub
        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            dicElementos.Clear()
            MyBase.OnDataSourceChanged(e)
        End Sub
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim i = IndexFromPoint(e.Location)
            If i < 0 Then Return
            RaiseEvent CustomizeItem(Me, New CustomizeTemplatedItemEventArgs(Elemento(i), i, Items(i)))
            RaiseEvent HtmlElementMouseClick(Me, New ListBoxHtmlElementMouseEventArgs(Elemento(i), DXMouseEventArgs.GetMouseArgs(e), i, Items(i), GetItemRectangle(i)))
        End Sub
    End Class

    Partial Public Class TextEdit
        Public Class QueryAdvancedModeEventArgs
            Inherits EventArgs
            Public Property UseAdvancedMode As Boolean
        End Class
        Public Event QueryAdvancedMode(ByVal sender As Object, ByVal e As QueryAdvancedModeEventArgs)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Events
    Public Class PopupMenuShowingEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Menu As ContextMenuStrip
        Public ReadOnly Property Point As Point
        Public Sub New(ByVal m As ContextMenuStrip, ByVal p As Point)
            Menu = m : Point = p
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
        Public Sub New(ByVal anterior As XtraTabPage, ByVal pagina As XtraTabPage)
            PrevPage = anterior : Page = pagina
        End Sub
    End Class
    Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

    Partial Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New XtraEditors.Controls.PageAppearance
        ''' <summary>
        ''' In this stub, setting PageVisible to False leaves the tab shown and selectable, because
        ''' nothing reads this property. In DevExpress, it hides the page's tab.
        ''' </summary>
        Public Property PageVisible As Boolean = True
        Public Property ImageOptions As New XtraEditors.Controls.EditorButtonImageOptions
    End Class

    Partial Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private oAnterior As XtraTabPage
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property BorderStylePage As XtraEditors.Controls.BorderStyles
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(oAnterior, SelectedTabPage))
            oAnterior = SelectedTabPage
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            oAnterior = SelectedTabPage
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraWaitForm
    ' Panel de espera: un rótulo con Caption y Description
    Public Class ProgressPanel
        Inherits XtraEditors.PanelControl
        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private sCaption As String = "Espere por favor", sDescripcion As String = "Cargando ...", bCaption As Boolean = True, bDescripcion As Boolean = True
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property AppearanceDescription As New AppearanceObject
        ''' <summary>
        ''' In this stub, this and the animation settings below are only stored, and the panel shows
        ''' just the text label. In DevExpress, ProgressPanel draws the chosen wait animation next
        ''' to the caption and description.
        ''' </summary>
        Public Property WaitAnimationType As Utils.Animation.WaitingAnimatorType
        Public Property BarAnimationMotionType As Utils.Animation.MotionType
        Public Property ShowToolTips As Boolean
        Public Property RingAnimationDiameter As Integer
        Public Property LineAnimationElementHeight As Integer
        Public Property FrameInterval As Integer
        Public Property FrameCount As Integer
        Public Property BarAnimationElementThickness As Integer
        Public Property BarAnimationElementLength As Integer
        Public Property AnimationToTextDistance As Integer
        Public Property AnimationSpeed As Single
        Public Property AnimationElementCount As Integer
        Public Property AnimationAcceleration As Single
        Public Sub New()
            Controls.Add(lbl) : Mostrar()
        End Sub
        Private Sub Mostrar()
            lbl.Text = If(bCaption, sCaption, "") & If(bDescripcion AndAlso sDescripcion <> "", vbCrLf & sDescripcion, "")
        End Sub
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = value : Mostrar()
            End Set
        End Property
        Public Property Description As String
            Get
                Return sDescripcion
            End Get
            Set(value As String)
                sDescripcion = value : Mostrar()
            End Set
        End Property
        Public Property ShowCaption As Boolean
            Get
                Return bCaption
            End Get
            Set(value As Boolean)
                bCaption = value : Mostrar()
            End Set
        End Property
        Public Property ShowDescription As Boolean
            Get
                Return bDescripcion
            End Get
            Set(value As Boolean)
                bDescripcion = value : Mostrar()
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreen
        Inherits XtraEditors.XtraForm
        Public Sub New()
            FormBorderStyle = FormBorderStyle.None : StartPosition = FormStartPosition.CenterScreen : ShowInTaskbar = False
        End Sub
    End Class

    Public Class OverlayWindowOptions
        Public ReadOnly Property Opacity As Double
        Public ReadOnly Property Image As Image
        Public ReadOnly Property BackColor As Color
        ''' <summary>
        ''' In this stub, startupDelay, fadeIn and fadeOut are ignored, so the overlay appears at
        ''' once. Opacity is stored but never applied, because CapaEspera paints a fully opaque
        ''' panel. In DevExpress, the overlay waits for the startup delay, can fade, and is drawn
        ''' semi-transparent over the control.
        ''' </summary>
        Public Sub New(Optional ByVal startupDelay As Integer = 0, Optional ByVal backColor As Color = Nothing, Optional ByVal opacity As Double = 0.5,
                       Optional ByVal fadeIn As Boolean = False, Optional ByVal fadeOut As Boolean = False, Optional ByVal image As Image = Nothing)
            Me.Opacity = opacity : Me.Image = image : Me.BackColor = If(backColor.IsEmpty, Color.White, backColor)
        End Sub
    End Class

    Public Interface IOverlaySplashScreenHandle
        Inherits IDisposable
        Sub Close()
    End Interface

    ' Capa de espera: un panel encima del control mientras el handle está abierto
    Friend Class CapaEspera
        Implements IOverlaySplashScreenHandle
        Private capa As Control
        Public Sub New(ByVal ctl As Control, ByVal op As OverlayWindowOptions)
            If ctl Is Nothing OrElse ctl.IsDisposed Then Return
            capa = New PictureBox With {.Dock = DockStyle.Fill, .BackColor = op.BackColor, .Image = op.Image, .SizeMode = PictureBoxSizeMode.CenterImage, .Cursor = Cursors.WaitCursor}
            ctl.Controls.Add(capa) : capa.BringToFront() : capa.Refresh()
        End Sub
        Public Sub Close() Implements IOverlaySplashScreenHandle.Close
            If capa Is Nothing Then Return
            If capa.Parent IsNot Nothing Then capa.Parent.Controls.Remove(capa)
            capa.Dispose() : capa = Nothing
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class SplashScreenManager
        Inherits Component
        Private Shared frmAbierto As Form
        ''' <summary>
        ''' In this stub, useFadeIn, useFadeOut and bWait are ignored, and the form is created and
        ''' shown on the calling thread, so it only repaints while that thread handles messages. In
        ''' DevExpress, the splash form runs on its own thread and keeps animating while the caller
        ''' works.
        ''' </summary>
        Public Shared Sub ShowForm(ByVal parent As Form, ByVal tipo As Type, Optional ByVal useFadeIn As Boolean = False, Optional ByVal useFadeOut As Boolean = False,
                                   Optional ByVal throwIfOpen As Boolean = False, Optional ByVal bWait As Boolean = True)
            If frmAbierto IsNot Nothing AndAlso Not frmAbierto.IsDisposed Then
                If throwIfOpen Then Throw New InvalidOperationException("Splash form already shown")
                Return
            End If
            frmAbierto = CType(Activator.CreateInstance(tipo), Form)
            frmAbierto.Show(parent)
            frmAbierto.Refresh()
        End Sub
        Public Shared Sub CloseForm(Optional ByVal throwIfNotOpen As Boolean = False)
            If frmAbierto Is Nothing OrElse frmAbierto.IsDisposed Then
                If throwIfNotOpen Then Throw New InvalidOperationException("Splash form not shown")
                Return
            End If
            frmAbierto.Close() : frmAbierto.Dispose() : frmAbierto = Nothing
        End Sub
        Public Shared Function ShowOverlayForm(ByVal ctl As Control, Optional ByVal opciones As OverlayWindowOptions = Nothing) As IOverlaySplashScreenHandle
            Return New CapaEspera(ctl, If(opciones, New OverlayWindowOptions()))
        End Function
        Public Shared Sub CloseOverlayForm(ByVal handle As IOverlaySplashScreenHandle)
            If handle IsNot Nothing Then handle.Close()
        End Sub
    End Class
End Namespace

Namespace DevExpress.DXperience.Demos
    Partial Public Class TutorialControlBase
        Inherits XtraEditors.XtraUserControl
    End Class
End Namespace

Namespace DevExpress.Tutorials
    ' Imagen de fondo de una vista: se pinta en la esquina indicada del GridControl
    Public Class BackgroundImageHelper
        Private ReadOnly vista As XtraGrid.Views.Grid.GridView
        Private img As Image, eAlin As ContentAlignment
        Public Sub New(ByVal v As XtraGrid.Views.Grid.GridView, ByVal imagen As Image, ByVal alineacion As ContentAlignment)
            vista = v : img = imagen : eAlin = alineacion
            If v.GridControl IsNot Nothing Then AddHandler v.GridControl.Paint, AddressOf Pintar
        End Sub
        Public Property Image As Image
            Get
                Return img
            End Get
            Set(value As Image)
                img = value : Refrescar()
            End Set
        End Property
        Public Property PictureAlignment As ContentAlignment
            Get
                Return eAlin
            End Get
            Set(value As ContentAlignment)
                eAlin = value : Refrescar()
            End Set
        End Property
        Private Sub Refrescar()
            If vista.GridControl IsNot Nothing Then vista.GridControl.Invalidate()
        End Sub
        Private Sub Pintar(ByVal sender As Object, ByVal e As PaintEventArgs)
            If img Is Nothing Then Return
            Dim r = CType(sender, Control).ClientRectangle, n = CInt(Math.Log(CInt(eAlin), 2))
            Dim x = r.X + (r.Width - img.Width) * (n Mod 4) \ 2, y = r.Y + (r.Height - img.Height) * (n \ 4) \ 2
            e.Graphics.DrawImage(img, x, y, img.Width, img.Height)
        End Sub
    End Class

    ' Cursor de arrastre con el texto de la fila
    Public Class DragImageHelper
        Private ReadOnly vista As XtraGrid.Views.Grid.GridView
        Public Sub New(ByVal v As XtraGrid.Views.Grid.GridView)
            vista = v
        End Sub
        Public Function GetDragCursor(ByVal rowHandle As Integer, ByVal p As Point) As Cursor
            Dim sTexto = String.Join("  ", vista.Columns.Cast(Of XtraGrid.Columns.GridColumn).Where(Function(c) c.Visible).Take(4).Select(Function(c) Convert.ToString(vista.GetRowCellDisplayText(rowHandle, c))))
            Dim tam = TextRenderer.MeasureText(sTexto, Control.DefaultFont)
            Using bmp As New Bitmap(Math.Max(16, Math.Min(400, tam.Width + 4)), tam.Height + 4)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.LightYellow)
                    TextRenderer.DrawText(g, sTexto, Control.DefaultFont, New Point(2, 2), Color.Black)
                End Using
                Try
                    Return New Cursor(bmp.GetHicon())
                Catch ex As Exception ' sin iconos de color en este sistema
                    Return Cursors.Hand
                End Try
            End Using
        End Function
    End Class
End Namespace
