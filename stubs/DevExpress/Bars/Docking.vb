' Stand-in for DevExpress (area Bars): DevExpress.XtraBars.Docking2010 (DocumentManager; TabbedView shows the MDI children of its form
' as tabs above the MDI area, a tab click activates the form and the close button closes it), ToastNotifications and Utils.WorkspaceManager.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Docking2010
    Partial Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize
        Private frmPadre As Form, oVista As Views.BaseView
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Property MdiParent As Form
            Get
                Return frmPadre
            End Get
            Set(value As Form)
                If oVista IsNot Nothing Then oVista.Desenganchar()
                frmPadre = value
                If oVista IsNot Nothing AndAlso value IsNot Nothing Then oVista.Enganchar(value)
            End Set
        End Property
        Public Property View As Views.BaseView
            Get
                Return oVista
            End Get
            Set(value As Views.BaseView)
                If oVista IsNot Nothing Then oVista.Desenganchar()
                oVista = value
                If value IsNot Nothing AndAlso frmPadre IsNot Nothing Then value.Enganchar(frmPadre)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views
    Partial Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Protected frmPadre As Form
        Public ReadOnly Property Appearance As New AppearanceObject
        Friend Overridable Sub Enganchar(ByVal frm As Form)
            frmPadre = frm
        End Sub
        Friend Overridable Sub Desenganchar()
            frmPadre = Nothing
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.NoDocuments
    Partial Public Class NoDocumentsView
        Inherits BaseView
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Partial Public Class TabbedView
        Inherits BaseView
        Private ReadOnly pnl As New Panel With {.Dock = DockStyle.Top, .Height = 24, .Visible = False}
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly btnCerrar As New Button With {.Text = "×", .Dock = DockStyle.Right, .Width = 26, .FlatStyle = FlatStyle.Flat}
        Private bSincronizando As Boolean
        Public Sub New()
            pnl.Controls.Add(tabs) : pnl.Controls.Add(btnCerrar)
            AddHandler tabs.SelectedIndexChanged, Sub()
                                                      If bSincronizando OrElse tabs.SelectedTab Is Nothing Then Return
                                                      CType(tabs.SelectedTab.Tag, Form).Activate()
                                                  End Sub
            AddHandler tabs.MouseClick, Sub(s, e)
                                            If e.Button <> MouseButtons.Middle Then Return
                                            For i = 0 To tabs.TabCount - 1
                                                If tabs.GetTabRect(i).Contains(e.Location) Then CType(tabs.TabPages(i).Tag, Form).Close() : Exit For
                                            Next
                                        End Sub
            AddHandler btnCerrar.Click, Sub() If tabs.SelectedTab IsNot Nothing Then CType(tabs.SelectedTab.Tag, Form).Close()
        End Sub
        Friend Overrides Sub Enganchar(ByVal frm As Form)
            MyBase.Enganchar(frm)
            ' Las pestañas quedan bajo las demás barras de arriba (se acoplan después que ellas)
            frm.Controls.Add(pnl)
            Dim arriba = frm.Controls.Cast(Of Control).Where(Function(c) c IsNot pnl AndAlso c.Dock = DockStyle.Top).Select(Function(c) frm.Controls.GetChildIndex(c)).ToList()
            If arriba.Count > 0 Then frm.Controls.SetChildIndex(pnl, arriba.Min())
            AddHandler frm.MdiChildActivate, AddressOf Sincronizar
        End Sub
        Friend Overrides Sub Desenganchar()
            If frmPadre IsNot Nothing Then
                RemoveHandler frmPadre.MdiChildActivate, AddressOf Sincronizar
                frmPadre.Controls.Remove(pnl)
            End If
            MyBase.Desenganchar()
        End Sub
        Private Sub Sincronizar(ByVal sender As Object, ByVal e As EventArgs)
            If frmPadre Is Nothing Then Return
            bSincronizando = True
            Dim mdi = frmPadre.Controls.OfType(Of MdiClient).FirstOrDefault()
            ' The view's BackColor reaches the MDI client only while syncing, that is, when a
            ' child activates, not at the moment Appearance is changed.
            If mdi IsNot Nothing AndAlso Appearance.BackColor <> Color.Empty Then mdi.BackColor = Appearance.BackColor
            For Each tp In tabs.TabPages.Cast(Of TabPage).ToArray()
                Dim f = CType(tp.Tag, Form)
                If f.IsDisposed OrElse Not frmPadre.MdiChildren.Contains(f) Then tabs.TabPages.Remove(tp) : tp.Dispose()
            Next
            For Each f In frmPadre.MdiChildren
                If tabs.TabPages.Cast(Of TabPage).Any(Function(t) t.Tag Is f) Then Continue For
                Dim tp As New TabPage(f.Text) With {.Tag = f}
                Dim hijo = f
                AddHandler f.TextChanged, Sub() tp.Text = hijo.Text
                AddHandler f.FormClosed, Sub()
                                             If Not tp.IsDisposed Then tabs.TabPages.Remove(tp) : tp.Dispose()
                                             pnl.Visible = tabs.TabCount > 0
                                         End Sub
                tabs.TabPages.Add(tp)
                ' Documents are shown here as maximized MDI children under a TabControl strip,
                ' unlike DevExpress, which draws the tab headers itself.
                If f.WindowState <> FormWindowState.Maximized Then f.WindowState = FormWindowState.Maximized
            Next
            Dim act = frmPadre.ActiveMdiChild
            For Each tp As TabPage In tabs.TabPages
                If tp.Tag Is act Then tabs.SelectedTab = tp
            Next
            pnl.Visible = tabs.TabCount > 0
            bSincronizando = False
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.ToastNotifications
    Partial Public Class ToastNotificationsManager
        Inherits Component
        ''' <summary>
        ''' This is only a component shell in this stub: unlike DevExpress, it holds no
        ''' notifications and cannot show any.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils
    Partial Public Class WorkspaceManager
        Inherits Component
        ''' <summary>
        ''' TargetControl is only stored; this stub has none of the DevExpress methods that capture,
        ''' save or apply workspace layouts.
        ''' </summary>
        Public Property TargetControl As Control
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
    End Class
End Namespace
