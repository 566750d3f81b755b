' Stand-in for DevExpress (area Bars): DevExpress.XtraBars bar items (BarItem and kinds), links, PopupMenu and BarManager's item list.
' Each item keeps the Windows Forms controls/menu entries that show it and updates them when Caption, Enabled or Visibility change.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            Me.Item = item : Me.Link = link
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Inherits XtraEditors.Controls.EditorButtonImageOptions
        Public Property LargeImage As Image
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
    End Class

    Partial Public Class BarItem
        Inherits Component
        Private sCaption As String = "", eVisibilidad As BarItemVisibility, bEnabled As Boolean = True
        Private ReadOnly lstVistas As New List(Of Object)
        Public Property Name As String = ""
        Public Property Id As Integer
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New StateAppearances
        Public Event ItemClick As ItemClickEventHandler
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = If(value, "") : Refrescar()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return bEnabled
            End Get
            Set(value As Boolean)
                bEnabled = value : Refrescar()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return eVisibilidad
            End Get
            Set(value As BarItemVisibility)
                eVisibilidad = value : Refrescar()
            End Set
        End Property
        Friend ReadOnly Property EsVisible As Boolean
            Get
                Return eVisibilidad = BarItemVisibility.Always OrElse eVisibilidad = BarItemVisibility.OnlyInRuntime
            End Get
        End Property
        ' Pulsación de usuario: la vista llama aquí; también la usan las pruebas
        Public Sub PerformClick()
            Clic(Nothing)
        End Sub
        Friend Overridable Sub Clic(ByVal link As BarItemLink)
            If Not bEnabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub
        ' Vistas: un control para cinta/barra de estado y una entrada para menús
        Friend Function CrearControl(ByVal link As BarItemLink) As Control
            Dim c = NuevoControl(link)
            Registrar(c)
            Return c
        End Function
        Friend Function CrearMenuItem(ByVal link As BarItemLink) As ToolStripItem
            Dim m = NuevoMenuItem(link)
            Registrar(m)
            Return m
        End Function
        Protected Overridable Function NuevoControl(ByVal link As BarItemLink) As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlatStyle = FlatStyle.Flat, .Height = 24, .Margin = New Padding(1),
                .TextAlign = ContentAlignment.MiddleLeft, .TextImageRelation = TextImageRelation.ImageBeforeText, .Image = ImageOptions.Image, .Name = Name}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub() Clic(link)
            Return b
        End Function
        Protected Overridable Function NuevoMenuItem(ByVal link As BarItemLink) As ToolStripItem
            Dim m As New ToolStripMenuItem With {.Image = ImageOptions.Image, .Name = Name}
            AddHandler m.Click, Sub() Clic(link)
            Return m
        End Function
        Private Sub Registrar(ByVal vista As Object)
            lstVistas.RemoveAll(Function(v) If(TypeOf v Is Control, CType(v, Control).IsDisposed, CType(v, ToolStripItem).IsDisposed))
            lstVistas.Add(vista)
            AplicarA(vista)
        End Sub
        ''' <summary>
        ''' Only the caption, enabled state and visibility are pushed to views that already exist.
        ''' The image is copied once, when the view is created, so a later change to
        ''' ImageOptions.Image leaves existing buttons and menu entries unchanged, unlike
        ''' DevExpress, which updates its links.
        ''' </summary>
        Protected Overridable Sub AplicarA(ByVal vista As Object)
            If TypeOf vista Is Control Then
                Dim c = CType(vista, Control)
                c.Text = sCaption : c.Enabled = bEnabled : c.Visible = EsVisible
            Else
                Dim t = CType(vista, ToolStripItem)
                t.Text = sCaption : t.Enabled = bEnabled : t.Visible = EsVisible
            End If
        End Sub
        Protected Sub Refrescar()
            For Each v In lstVistas.ToArray()
                AplicarA(v)
            Next
        End Sub
    End Class

    Partial Public Class BarButtonItem
        Inherits BarItem
    End Class

    Partial Public Class BarCheckItem
        Inherits BarItem
        Private bChecked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler
        Public Property Checked As Boolean
            Get
                Return bChecked
            End Get
            Set(value As Boolean)
                If value = bChecked Then Return
                bChecked = value : Refrescar()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property
        Friend Overrides Sub Clic(ByVal link As BarItemLink)
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.Clic(link)
        End Sub
        Protected Overrides Function NuevoControl(ByVal link As BarItemLink) As Control
            Dim c As New CheckBox With {.AutoSize = True, .Appearance = System.Windows.Forms.Appearance.Button, .FlatStyle = FlatStyle.Flat, .AutoCheck = False, .Name = Name}
            AddHandler c.Click, Sub() Clic(link)
            Return c
        End Function
        Protected Overrides Sub AplicarA(ByVal vista As Object)
            MyBase.AplicarA(vista)
            If TypeOf vista Is CheckBox Then CType(vista, CheckBox).Checked = bChecked
            If TypeOf vista Is ToolStripMenuItem Then CType(vista, ToolStripMenuItem).Checked = bChecked
        End Sub
    End Class

    ' Elemento con editor: guarda EditValue; una barra de progreso si el editor es RepositoryItemProgressBar
    Partial Public Class BarEditItem
        Inherits BarItem
        Private oValor As Object
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property EditValue As Object
            Get
                Return oValor
            End Get
            Set(value As Object)
                If Equals(value, oValor) Then Return
                oValor = value : Refrescar()
            End Set
        End Property
        Private ReadOnly Property EsProgreso As Boolean
            Get
                ' Only an editor whose type name contains "ProgressBar" gets a progress bar. Every
                ' other editor is shown as a plain TextBox, unlike DevExpress, which uses the
                ' repository item's own editor.
                Return Edit IsNot Nothing AndAlso Edit.GetType().Name.Contains("ProgressBar")
            End Get
        End Property
        Protected Overrides Function NuevoControl(ByVal link As BarItemLink) As Control
            Dim pnl As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(1), .Name = Name}
            pnl.Controls.Add(New Label With {.AutoSize = True, .Margin = New Padding(3, 6, 3, 3)})
            If EsProgreso Then
                pnl.Controls.Add(New ProgressBar With {.Width = 150, .Height = 18})
            Else
                Dim t As New TextBox With {.Width = 150}
                AddHandler t.TextChanged, Sub() If t.Focused Then EditValue = t.Text
                pnl.Controls.Add(t)
            End If
            Return pnl
        End Function
        Protected Overrides Sub AplicarA(ByVal vista As Object)
            MyBase.AplicarA(vista)
            Dim pnl = TryCast(vista, FlowLayoutPanel)
            If pnl Is Nothing OrElse pnl.Controls.Count < 2 Then Return
            pnl.Controls(0).Text = Caption
            pnl.Text = ""
            If TypeOf pnl.Controls(1) Is ProgressBar Then
                Dim pb = CType(pnl.Controls(1), ProgressBar)
                Dim oEd As Object = Edit
                pb.Minimum = CInt(oEd.Minimum) : pb.Maximum = Math.Max(pb.Minimum, CInt(oEd.Maximum))
                Dim n As Integer = 0
                If oValor IsNot Nothing AndAlso IsNumeric(oValor) Then n = CInt(oValor)
                ' This clamps the value to the range, and a value that is not numeric counts as 0.
                ' With Minimum 0 and Maximum 100, EditValue 150 shows as 100, and "abc" shows as
                ' 0.
                pb.Value = Math.Min(pb.Maximum, Math.Max(pb.Minimum, n))
            ElseIf Not pnl.Controls(1).Focused Then
                pnl.Controls(1).Text = If(Edit IsNot Nothing, Edit.GetDisplayText(oValor), Convert.ToString(oValor))
            End If
        End Sub
    End Class

    Partial Public Class BarSubItem
        Inherits BarItem
    End Class
    Partial Public Class BarButtonGroup
        Inherits BarItem
    End Class

    ' Galerías de aspectos: botones que guardan lo elegido
    Partial Public Class RibbonGalleryBarItem
        Inherits BarItem
        ''' <summary>
        ''' The gallery is not displayed by this item, which appears as a plain button, unlike the
        ''' DevExpress ribbon gallery that shows its items in the ribbon.
        ''' </summary>
        Public ReadOnly Property Gallery As New Ribbon.GalleryControlGallery
    End Class
    Partial Public Class SkinRibbonGalleryBarItem
        Inherits RibbonGalleryBarItem
    End Class
    Partial Public Class SkinPaletteRibbonGalleryBarItem
        Inherits RibbonGalleryBarItem
    End Class
    Partial Public Class SkinDropDownButtonItem
        Inherits BarItem
    End Class

    Partial Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits DXCollection(Of BarItemLink)
        Public Overloads Function Add(ByVal item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(ByVal item As BarItem, ByVal beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item, beginGroup)
            Add(l)
            Return l
        End Function
    End Class

    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
    End Class
    Public Class LinksInfo
        Inherits DXCollection(Of LinkPersistInfo)
    End Class

    ' Lista de elementos del gestor/cinta; se buscan también por nombre
    Public Class BarItems
        Inherits DXCollection(Of BarItem)
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As BarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property
    End Class

    Partial Public Class BarManager
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property DockControls As New DXCollection(Of BarDockControl)
        Public Property MaxItemId As Integer
    End Class

    Partial Public Class BarDockControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Public Property Manager As BarManager
        Public Sub New()
            Size = New Size(0, 0)
        End Sub
    End Class

    ' Menú emergente: un ContextMenuStrip hecho con sus enlaces en el momento de mostrarse
    Partial Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        ''' <summary>
        ''' Manager is not consulted, whereas DevExpress needs it to display the menu. A new
        ''' ContextMenuStrip is built from the links each time the menu is shown and is disposed
        ''' after it closes, so any change to LinksPersistInfo takes effect on the next ShowPopup.
        ''' </summary>
        Public Sub ShowPopup(ByVal punto As Point)
            Dim cms As New ContextMenuStrip
            For Each i In LinksPersistInfo.Where(Function(x) x.Item IsNot Nothing)
                If i.BeginGroup AndAlso cms.Items.Count > 0 Then cms.Items.Add(New ToolStripSeparator)
                cms.Items.Add(i.Item.CrearMenuItem(New BarItemLink(i.Item, i.BeginGroup)))
            Next
            AddHandler cms.Closed, Sub() cms.BeginInvoke(New MethodInvoker(AddressOf cms.Dispose))
            cms.Show(punto)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
