' Stand-in for DevExpress (area Bars): DevExpress.XtraBars.Ribbon (RibbonForm, RibbonControl with pages/groups, RibbonStatusBar,
' BackstageView*, GalleryDropDown). The ribbon is a TabControl: one tab per visible page, one GroupBox per group, one button per item.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon
    ' Parte de la cinta que avisa de sus cambios a quien la contiene
    Public Class RibbonElemento
        Inherits Component
        Private sText As String = "", bVisible As Boolean = True
        Public Property Name As String = ""
        Public Property Tag As Object
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Friend Event Cambiado As EventHandler
        Public Property Text As String
            Get
                Return sText
            End Get
            Set(value As String)
                sText = If(value, "") : OnCambio()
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
        Friend Sub OnCambio()
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub
        Friend Shared Sub Vigilar(Of T As RibbonElemento)(ByVal lista As DXCollection(Of T), ByVal aviso As EventHandler)
            AddHandler lista.CollectionChanged, Sub()
                                                    For Each el In lista
                                                        RemoveHandler el.Cambiado, aviso
                                                        AddHandler el.Cambiado, aviso
                                                    Next
                                                    aviso(lista, EventArgs.Empty)
                                                End Sub
        End Sub
    End Class

    Partial Public Class RibbonPageGroup
        Inherits RibbonElemento
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Sub New()
            AddHandler ItemLinks.CollectionChanged, Sub() OnCambio()
        End Sub
    End Class

    Partial Public Class RibbonPage
        Inherits RibbonElemento
        Public ReadOnly Property Groups As New DXCollection(Of RibbonPageGroup)
        Public Sub New()
            Vigilar(Groups, Sub() OnCambio())
        End Sub
    End Class

    Public Class RibbonBarItems
        Inherits BarItems
    End Class

    Partial Public Class RibbonControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private nBloqueo As Integer, bMinimizada As Boolean, bPendiente As Boolean
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly btnApp As New Button With {.Text = "Archivo", .Dock = DockStyle.Left, .Width = 70, .FlatStyle = FlatStyle.Flat}
        Public ReadOnly Property Items As New RibbonBarItems
        Public ReadOnly Property Pages As New DXCollection(Of RibbonPage)
        Public Property ApplicationButtonDropDownControl As Object
        ''' <summary>
        ''' AllowGlyphSkinning is only stored in this stub, and item images keep their own colors,
        ''' whereas DevExpress tints item glyphs to match the current skin when this is on.
        ''' </summary>
        Public Property AllowGlyphSkinning As Boolean
        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(tabs) : Controls.Add(btnApp)
            RibbonElemento.Vigilar(Pages, Sub() Reconstruir())
            AddHandler btnApp.Click, Sub() MostrarMenuAplicacion()
            ' A single click on the tab strip while minimized restores the full ribbon in this
            ' stub, whereas DevExpress shows the clicked page as a popup over the form and leaves
            ' the ribbon minimized.
            AddHandler tabs.MouseClick, Sub() If bMinimizada Then Minimized = False
            AddHandler tabs.MouseDoubleClick, Sub() Minimized = Not bMinimizada
            Ajustar()
        End Sub
        Public Property Minimized As Boolean
            Get
                Return bMinimizada
            End Get
            Set(value As Boolean)
                bMinimizada = value : Ajustar()
            End Set
        End Property
        Private Sub Ajustar()
            Height = If(bMinimizada, 26, 156)
        End Sub
        Public Property SelectedPage As RibbonPage
            Get
                Return If(tabs.SelectedTab Is Nothing, Nothing, CType(tabs.SelectedTab.Tag, RibbonPage))
            End Get
            Set(value As RibbonPage)
                For Each tp As TabPage In tabs.TabPages
                    If tp.Tag Is value Then tabs.SelectedTab = tp
                Next
            End Set
        End Property
        Private Sub MostrarMenuAplicacion()
            If TypeOf ApplicationButtonDropDownControl Is BackstageViewControl Then
                CType(ApplicationButtonDropDownControl, BackstageViewControl).ShowPopup()
            ElseIf TypeOf ApplicationButtonDropDownControl Is PopupMenu Then
                CType(ApplicationButtonDropDownControl, PopupMenu).ShowPopup(btnApp.PointToScreen(New Point(0, btnApp.Height)))
            End If
        End Sub
        ' Vuelve a crear pestañas, grupos y botones a partir de Pages
        Friend Sub Reconstruir()
            If nBloqueo > 0 OrElse Not IsHandleCreated Then bPendiente = True : Return
            bPendiente = False
            nBloqueo += 1
            Dim sel = SelectedPage
            tabs.SuspendLayout()
            For Each tp As TabPage In tabs.TabPages.Cast(Of TabPage).ToArray()
                tabs.TabPages.Remove(tp) : tp.Dispose()
            Next
            For Each p In Pages.Where(Function(x) x.Visible)
                Dim tp As New TabPage(p.Text) With {.Tag = p, .Name = p.Name}
                Dim flp As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                For Each g In p.Groups.Where(Function(x) x.Visible)
                    Dim gb As New GroupBox With {.Text = g.Text, .Name = g.Name, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Height = 96}
                    Dim fg As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = True, .Location = New Point(3, 16), .Size = New Size(60, 78)}
                    For Each l In g.ItemLinks
                        fg.Controls.Add(l.Item.CrearControl(l))
                    Next
                    AddHandler fg.Layout, Sub(s, e)
                                              Dim f = CType(s, FlowLayoutPanel)
                                              Dim w = f.Controls.Cast(Of Control).Where(Function(c) c.Visible).Select(Function(c) c.Right).DefaultIfEmpty(40).Max() + 4
                                              If f.Width <> w Then f.Width = w
                                          End Sub
                    gb.Controls.Add(fg)
                    flp.Controls.Add(gb)
                Next
                tp.Controls.Add(flp)
                tabs.TabPages.Add(tp)
            Next
            tabs.ResumeLayout()
            If sel IsNot Nothing Then SelectedPage = sel
            nBloqueo -= 1
        End Sub
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If bPendiente Then Reconstruir()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nBloqueo += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            nBloqueo = Math.Max(0, nBloqueo - 1)
            If bPendiente Then Reconstruir()
        End Sub
    End Class

    Partial Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    ' Barra de estado: los elementos enlazados en fila
    Partial Public Class RibbonStatusBar
        Inherits Global.DevExpress.Utils.ControlTransparente
        Private ReadOnly flp As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Sub New()
            Dock = DockStyle.Bottom : Height = 30
            Controls.Add(flp)
            AddHandler ItemLinks.CollectionChanged, Sub()
                                                        flp.Controls.Clear()
                                                        For Each l In ItemLinks
                                                            flp.Controls.Add(l.Item.CrearControl(l))
                                                        Next
                                                    End Sub
        End Sub
    End Class

    ' Vista "Archivo": lista de elementos a la izquierda y contenido de la pestaña elegida
    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BackstageViewItemBase
        Public Sub New(ByVal item As BackstageViewItemBase)
            Me.Item = item
        End Sub
    End Class
    Public Delegate Sub BackstageViewItemEventHandler(ByVal sender As Object, ByVal e As BackstageViewItemEventArgs)

    Partial Public Class BackstageViewItemBase
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Event ItemClick As BackstageViewItemEventHandler
        Public Overridable Sub PerformClick()
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(Me))
        End Sub
    End Class
    Partial Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase
    End Class
    Partial Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class
    Partial Public Class BackstageViewClientControl
        Inherits XtraEditors.XtraUserControl
    End Class
    Partial Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase
        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean
    End Class

    Partial Public Class BackstageViewControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Private ReadOnly pnlMenu As New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 180, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        Private ReadOnly pnlContenido As New Panel With {.Dock = DockStyle.Fill}
        Private oTab As BackstageViewTabItem
        Public ReadOnly Property Items As New DXCollection(Of BackstageViewItemBase)
        Public Property Ribbon As RibbonControl
        Public Event ItemClick As BackstageViewItemEventHandler
        Public Event SelectedTabChanged As EventHandler
        Public Sub New()
            Visible = False
            Controls.Add(pnlContenido) : Controls.Add(pnlMenu)
        End Sub
        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return oTab
            End Get
            Set(value As BackstageViewTabItem)
                oTab = value
                For Each t In Items.OfType(Of BackstageViewTabItem)()
                    t.Selected = t Is value
                    If t.ContentControl IsNot Nothing Then t.ContentControl.Visible = t Is value
                Next
                If value IsNot Nothing AndAlso value.ContentControl IsNot Nothing Then
                    pnlContenido.Controls.Add(value.ContentControl)
                    value.ContentControl.Dock = DockStyle.Fill
                End If
                RaiseEvent SelectedTabChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ' Muestra la vista sobre el formulario de la cinta
        Public Sub ShowPopup()
            Dim frm = If(Ribbon IsNot Nothing, Ribbon.FindForm(), Nothing)
            If frm Is Nothing Then Return
            If Parent IsNot frm Then frm.Controls.Add(Me)
            Dock = DockStyle.Fill
            pnlMenu.Controls.Clear()
            Dim atras As New Button With {.Text = "←", .Width = 170}
            AddHandler atras.Click, Sub() Close()
            pnlMenu.Controls.Add(atras)
            For Each it In Items.Where(Function(x) x.Visible)
                Dim i = it
                If TypeOf it Is BackstageViewItemSeparator Then
                    pnlMenu.Controls.Add(New Label With {.Height = 2, .Width = 170, .BorderStyle = BorderStyle.Fixed3D})
                    Continue For
                End If
                Dim b As New Button With {.Text = it.Caption, .Width = 170, .Enabled = it.Enabled, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .Name = it.Name}
                AddHandler b.Click, Sub() Pulsar(i)
                pnlMenu.Controls.Add(b)
            Next
            If oTab Is Nothing Then SelectedTab = Items.OfType(Of BackstageViewTabItem).FirstOrDefault() Else SelectedTab = oTab
            Visible = True
            BringToFront()
        End Sub
        Private Sub Pulsar(ByVal it As BackstageViewItemBase)
            If TypeOf it Is BackstageViewTabItem Then SelectedTab = CType(it, BackstageViewTabItem)
            it.PerformClick()
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(it))
            If TypeOf it Is BackstageViewButtonItem AndAlso Not IsDisposed Then Close()
        End Sub
        Public Sub Close()
            Visible = False
        End Sub
    End Class

    Partial Public Class GalleryDropDown
        Inherits PopupMenu
        Public ReadOnly Property Gallery As New GalleryControlGallery
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon.Internal
    Partial Public Class RepositoryItemRibbonSearchEdit
        Inherits XtraEditors.Repository.RepositoryItemButtonEdit
    End Class
End Namespace
