' Stand-in for DevExpress (area Bars): DevExpress.XtraBars.Navigation (TileNavPane, NavButton, AccordionControl,
' NavigationFrame, TabPane and their pages), drawn with Windows Forms buttons and panels.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation
    Public Enum NavButtonAlignment
        [Default]
        Left
        Right
        Near
        Opposite
        Far
    End Enum
    Public Enum ExpandElementMode
        [Single]
        Multiple
    End Enum
    Public Enum AccordionControlState
        Normal
        Minimized
    End Enum
    Public Enum AccordionControlViewType
        Standard
        HamburgerMenu
    End Enum
    Public Enum ElementStyle
        Group
        Item
    End Enum
    Public Enum ItemShowMode
        [Default]
        Image
        Text
        ImageAndText
        InPopup
    End Enum
    Public Enum ScrollBarMode
        [Default]
        Touch
        Fluent
        Auto
        Hidden
        ScrollButtons
    End Enum

    Public Class NavElementImageOptions
        Inherits XtraEditors.Controls.EditorButtonImageOptions
        Public Property SvgImageColorizationMode As SvgImageColorizationMode
    End Class

    Public Class NavElementEventArgs
        Inherits EventArgs
        Public ReadOnly Property Element As NavElement
        Public Sub New(ByVal el As NavElement)
            Element = el
        End Sub
    End Class
    Public Delegate Sub NavElementClickEventHandler(ByVal sender As Object, ByVal e As NavElementEventArgs)

    ' Elemento pulsable (NavButton, categorías, elementos del acordeón); avisa de sus cambios al control que lo muestra
    Partial Public Class NavElement
        Inherits Component
        Implements ISupportInitialize
        Private sCaption As String = "", bVisible As Boolean = True, bEnabled As Boolean = True
        Public Property Name As String = ""
        Public Property Tag As Object
        ''' <summary>
        ''' SuperTip is only stored in this stub and no tooltip is ever shown for the element,
        ''' whereas DevExpress displays the super tooltip when the pointer rests on a navigation
        ''' element.
        ''' </summary>
        Public Property SuperTip As SuperToolTip
        Public Property Alignment As NavButtonAlignment
        Public ReadOnly Property ImageOptions As New NavElementImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' AppearanceHovered, AppearanceSelected and AppearanceDisabled are kept but never applied
        ''' in this stub, where only Appearance is copied onto the generated button; DevExpress
        ''' switches among these appearances as the element's state changes.
        ''' </summary>
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearanceSelected As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public Event ElementClick As NavElementClickEventHandler
        Public Event Click As EventHandler
        Friend Event Cambiado As EventHandler
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = If(value, "") : OnCambio()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(value As Boolean)
                bVisible = value : OnCambio()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return bEnabled
            End Get
            Set(value As Boolean)
                bEnabled = value : OnCambio()
            End Set
        End Property
        Protected Sub OnCambio()
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub
        Public Overridable Sub PerformClick()
            If Not bEnabled Then Return
            RaiseEvent Click(Me, EventArgs.Empty)
            RaiseEvent ElementClick(Me, New NavElementEventArgs(Me))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class NavButton
        Inherits NavElement
        Public Property IsMain As Boolean
        Public Property Padding As Padding
    End Class

    Public Class TileNavTile
        Inherits TileBarItem
    End Class
    Partial Public Class TileNavElement
        Inherits NavElement
        Public ReadOnly Property Tile As New TileNavTile
    End Class
    Partial Public Class TileNavCategory
        Inherits TileNavElement
    End Class

    Public Class NavElementCollection
        Inherits DXCollection(Of NavElement)
    End Class

    ' Barra de botones: un Button de Windows Forms por NavButton visible
    Partial Public Class TileNavPane
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private nBloqueo As Integer
        Public ReadOnly Property Buttons As New NavElementCollection
        Public ReadOnly Property DefaultCategory As New TileNavCategory
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearanceSelected As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public Property ButtonPadding As Padding
        Public Event ElementClick As NavElementClickEventHandler
        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub() Reconstruir()
            Size = New Size(300, 40)
        End Sub
        Protected Sub Reconstruir()
            If nBloqueo > 0 Then Return
            Controls.Clear()
            For Each el In Buttons.Reverse()
                Dim b = el
                If Not el.Visible Then Continue For
                Dim btn As New Button With {.Text = el.Caption, .AutoSize = True, .Enabled = el.Enabled, .Image = el.ImageOptions.Image, .FlatStyle = FlatStyle.Flat,
                    .TextImageRelation = TextImageRelation.ImageBeforeText, .Dock = If(el.Alignment = NavButtonAlignment.Right OrElse el.Alignment = NavButtonAlignment.Opposite, DockStyle.Right, DockStyle.Left)}
                el.Appearance.AplicarA(btn)
                btn.FlatAppearance.BorderSize = 0
                AddHandler btn.Click, Sub() Pulsar(b, btn)
                Controls.Add(btn)
            Next
            For Each el In Buttons
                RemoveHandler el.Cambiado, AddressOf AlCambiar
                AddHandler el.Cambiado, AddressOf AlCambiar
            Next
        End Sub
        ' Una categoría con elementos los despliega; cada elemento pulsado avisa como un botón
        Private Sub Pulsar(ByVal el As NavElement, ByVal btn As Control)
            el.PerformClick()
            RaiseEvent ElementClick(Me, New NavElementEventArgs(el))
            Dim cat = TryCast(el, TileNavCategory)
            If cat Is Nothing OrElse cat.Items.Count = 0 Then Return
            ' A category's visible items open here in a plain ContextMenuStrip under the button
            ' that was clicked, instead of the drop-down tile panel that DevExpress TileNavPane
            ' shows for a category.
            Dim cms As New ContextMenuStrip
            For Each it In cat.Items.Where(Function(x) x.Visible)
                Dim i = it
                Dim m = cms.Items.Add(it.Caption, it.ImageOptions.Image)
                m.Enabled = it.Enabled
                AddHandler m.Click, Sub() Pulsar(i, Nothing)
            Next
            cms.Show(btn, New Point(0, btn.Height))
        End Sub
        Private Sub AlCambiar(ByVal sender As Object, ByVal e As EventArgs)
            Reconstruir()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nBloqueo += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            nBloqueo = Math.Max(0, nBloqueo - 1)
            Reconstruir()
        End Sub
    End Class

    ' Acordeón: grupos y elementos en una lista vertical de botones
    Public Class AccordionControlElementCollection
        Inherits DXCollection(Of AccordionControlElement)
    End Class

    Partial Public Class AccordionControlElement
        Inherits NavElement
        Private bExpandido As Boolean
        Public Property Style As ElementStyle
        Public Property ContentContainer As AccordionContentContainer
        Public Property Hint As String = ""
        Public Shadows ReadOnly Property Appearance As New StateAppearances
        Public ReadOnly Property Elements As New AccordionControlElementCollection
        Public Sub New()
            AddHandler Elements.CollectionChanged, Sub() OnCambio()
        End Sub
        Public Property Text As String
            Get
                Return Caption
            End Get
            Set(value As String)
                Caption = value
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return bExpandido
            End Get
            Set(value As Boolean)
                bExpandido = value : OnCambio()
            End Set
        End Property
    End Class

    Partial Public Class AccordionContentContainer
        Inherits XtraEditors.XtraUserControl
    End Class

    Public Class AccordionOptionsMinimizing
        Public Property NormalWidth As Integer
        Public Property State As AccordionControlState
    End Class

    Partial Public Class AccordionControl
        Inherits XtraEditors.XtraUserControl
        Implements ISupportInitialize
        Private nBloqueo As Integer
        Private ReadOnly pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
        Public ReadOnly Property Elements As New AccordionControlElementCollection
        ''' <summary>
        ''' OptionsMinimizing and ViewType are only stored; this stub always draws a full-width
        ''' vertical list of buttons and never collapses to a narrow strip or switches to the
        ''' hamburger-menu layout that DevExpress AccordionControl offers.
        ''' </summary>
        Public ReadOnly Property OptionsMinimizing As New AccordionOptionsMinimizing
        Public Property ShowItemExpandButtons As Boolean = True
        Public Property ShowGroupExpandButtons As Boolean = True
        Public Property ExpandItemOnHeaderClick As Boolean = True
        Public Property ExpandGroupOnHeaderClick As Boolean = True
        Public Property ScrollBarMode As ScrollBarMode
        ''' <summary>
        ''' ExpandElementMode is only stored: the click handler toggles each element on its own, so
        ''' expanding one never collapses its siblings, unlike DevExpress, where Single mode keeps
        ''' just one element expanded at a time.
        ''' </summary>
        Public Property ExpandElementMode As ExpandElementMode
        Public Property ViewType As AccordionControlViewType
        Public Property SelectedElement As AccordionControlElement
        Public Event ElementClick As NavElementClickEventHandler
        Public Sub New()
            Controls.Add(pnl)
            AddHandler Elements.CollectionChanged, Sub() Reconstruir()
        End Sub
        Private Sub Reconstruir()
            If nBloqueo > 0 Then Return
            pnl.Controls.Clear()
            Añadir(Elements, 0)
        End Sub
        Private Sub Añadir(ByVal lista As IEnumerable(Of AccordionControlElement), ByVal nivel As Integer)
            For Each el In lista
                Dim e = el
                RemoveHandler el.Cambiado, AddressOf AlCambiar
                AddHandler el.Cambiado, AddressOf AlCambiar
                If Not el.Visible Then Continue For
                Dim btn As New Button With {.Text = el.Caption, .Width = Math.Max(60, pnl.ClientSize.Width - 8 - nivel * 12), .Height = 28, .Enabled = el.Enabled,
                    .Image = el.ImageOptions.Image, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .TextImageRelation = TextImageRelation.ImageBeforeText,
                    .Margin = New Padding(3 + nivel * 12, 1, 3, 1)}
                btn.FlatAppearance.BorderSize = 0
                el.Appearance.Normal.AplicarA(btn)
                AddHandler btn.Click, Sub()
                                          SelectedElement = e
                                          If e.Style = ElementStyle.Group OrElse e.Elements.Count > 0 Then e.Expanded = Not e.Expanded
                                          e.PerformClick()
                                          RaiseEvent ElementClick(Me, New NavElementEventArgs(e))
                                      End Sub
                pnl.Controls.Add(btn)
                If el.Expanded Then
                    Añadir(el.Elements, nivel + 1)
                    If el.ContentContainer IsNot Nothing Then pnl.Controls.Add(el.ContentContainer)
                End If
            Next
        End Sub
        Private Sub AlCambiar(ByVal sender As Object, ByVal e As EventArgs)
            Reconstruir()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nBloqueo += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            nBloqueo = Math.Max(0, nBloqueo - 1)
            Reconstruir()
        End Sub
    End Class

    ' Páginas de NavigationFrame/TabPane
    Public Class PageProperties
        Public Property ShowMode As ItemShowMode
        Public Property Caption As String
    End Class

    Partial Public Class NavigationPageBase
        Inherits XtraEditors.XtraUserControl
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private sCaption As String = ""
        Public Property PageText As String = ""
        Public ReadOnly Property ImageOptions As New NavElementImageOptions
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = If(value, "")
                If TypeOf Parent Is NavigationFrame Then CType(Parent, NavigationFrame).RefrescarCabecera()
            End Set
        End Property
    End Class
    Partial Public Class NavigationPage
        Inherits NavigationPageBase
    End Class
    Partial Public Class TabNavigationPage
        Inherits NavigationPageBase
        Public ReadOnly Property Properties As New PageProperties
        Public Property ItemShowMode As ItemShowMode
        Private bPageVisible As Boolean = True
        Public Property PageVisible As Boolean
            Get
                Return bPageVisible
            End Get
            Set(value As Boolean)
                bPageVisible = value
                If TypeOf Parent Is NavigationFrame Then CType(Parent, NavigationFrame).RefrescarCabecera()
            End Set
        End Property
    End Class

    Public Class NavigationPageCollection
        Inherits DXCollection(Of NavigationPageBase)
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As NavigationPageBase)
            If Not Contains(item) Then MyBase.InsertItem(Math.Min(index, Count), item)
        End Sub
        ' The designer's list gives the pages' order (SelectedPageIndex); pages added only as controls come after them.
        Public Shadows Sub AddRange(ByVal paginas As IEnumerable(Of NavigationPageBase))
            Dim i As Integer = 0
            For Each p In paginas
                Remove(p) : Insert(i, p) : i += 1
            Next
        End Sub
    End Class

    Public Class SelectedPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldPage As NavigationPageBase
        Public ReadOnly Property Page As NavigationPageBase
        Public Sub New(ByVal anterior As NavigationPageBase, ByVal nueva As NavigationPageBase)
            OldPage = anterior : Page = nueva
        End Sub
    End Class
    Public Delegate Sub SelectedPageChangedEventHandler(ByVal sender As Object, ByVal e As SelectedPageChangedEventArgs)

    Public Class TransitionAnimationProperties
        Public Property FrameCount As Integer
        Public Property FrameInterval As Integer
    End Class

    ' Marco de páginas: solo la página elegida queda visible
    Partial Public Class NavigationFrame
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private oPagina As NavigationPageBase
        Public ReadOnly Property Pages As New NavigationPageCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property RegularSize As Size
        ''' <summary>
        ''' AllowTransitionAnimation, TransitionType and TransitionAnimationProperties are stored
        ''' but ignored, since Mostrar swaps page visibility at once, whereas DevExpress
        ''' NavigationFrame can animate the change from one page to the next.
        ''' </summary>
        Public Property AllowTransitionAnimation As DefaultBoolean
        Public Property TransitionType As Utils.Animation.Transitions
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties
        Public Event SelectedPageChanged As SelectedPageChangedEventHandler
        Public Event SelectedPageIndexChanged As EventHandler
        Public Sub New()
            AddHandler Pages.CollectionChanged, Sub()
                                                    For Each p In Pages
                                                        If p.Parent IsNot Me Then Controls.Add(p)
                                                        p.Dock = DockStyle.Fill
                                                    Next
                                                    If oPagina Is Nothing AndAlso Pages.Count > 0 Then SelectedPage = Pages(0) Else Mostrar()
                                                End Sub
            Size = New Size(300, 200)
        End Sub
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is NavigationPageBase AndAlso Not Pages.Contains(CType(e.Control, NavigationPageBase)) Then Pages.Add(CType(e.Control, NavigationPageBase))
        End Sub
        Public Property SelectedPage As NavigationPageBase
            Get
                Return oPagina
            End Get
            Set(value As NavigationPageBase)
                If value Is oPagina Then Return
                Dim ant = oPagina
                oPagina = value
                If value IsNot Nothing AndAlso Not Pages.Contains(value) Then Pages.Add(value)
                Mostrar()
                RaiseEvent SelectedPageChanged(Me, New SelectedPageChangedEventArgs(ant, value))
                RaiseEvent SelectedPageIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SelectedPageIndex As Integer
            Get
                Return If(oPagina Is Nothing, -1, Pages.IndexOf(oPagina))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property
        Protected Overridable Sub Mostrar()
            For Each p In Pages
                p.Visible = p Is oPagina
            Next
            If oPagina IsNot Nothing Then oPagina.BringToFront()
            RefrescarCabecera()
        End Sub
        Friend Overridable Sub RefrescarCabecera()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Mostrar()
        End Sub
    End Class

    ' Pestañas: NavigationFrame con una fila de botones arriba
    Partial Public Class TabPane
        Inherits NavigationFrame
        Private ReadOnly cabecera As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .WrapContents = False}
        Public ReadOnly Property PageProperties As New PageProperties
        Public Sub New()
            Controls.Add(cabecera)
        End Sub
        Friend Overrides Sub RefrescarCabecera()
            cabecera.Controls.Clear()
            For Each p In Pages
                Dim pg = p
                If TypeOf p Is TabNavigationPage AndAlso Not CType(p, TabNavigationPage).PageVisible Then Continue For
                Dim b As New Button With {.Text = If(p.Caption <> "", p.Caption, p.Text), .AutoSize = True, .FlatStyle = FlatStyle.Flat, .Image = p.ImageOptions.Image,
                    .TextImageRelation = TextImageRelation.ImageBeforeText, .Font = New Font(Font, If(p Is SelectedPage, FontStyle.Bold, FontStyle.Regular))}
                AddHandler b.Click, Sub() SelectedPage = pg
                cabecera.Controls.Add(b)
            Next
            cabecera.SendToBack()
        End Sub
    End Class
End Namespace
