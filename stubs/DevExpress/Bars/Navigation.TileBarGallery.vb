' Stand-in for DevExpress (area Bars): XtraBars.Navigation TileBar (a TileControl that redraws when its groups' items change),
' TileNavItem, and XtraBars.Ribbon.GalleryControl (checkable image buttons for the gallery's items).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation
    Public Enum TileBarItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum
    Public Class TileBarDropDownOptions
        Public Property BeakColor As Color
    End Class

    Partial Public Class TileBarItem
        Inherits XtraEditors.TileItem
        Public Shadows Property ItemSize As TileBarItemSize
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public ReadOnly Property DropDownOptions As New TileBarDropDownOptions
    End Class

    Partial Public Class TileBarGroup
        Inherits XtraEditors.TileGroup
    End Class

    Partial Public Class TileBar
        Inherits XtraEditors.TileControl
        Public ReadOnly Property DropDownOptions As New TileBarDropDownOptions
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Sub New()
            AddHandler Groups.CollectionChanged, Sub()
                                                     For Each g In Groups
                                                         RemoveHandler g.Items.CollectionChanged, AddressOf AlCambiar
                                                         AddHandler g.Items.CollectionChanged, AddressOf AlCambiar
                                                     Next
                                                 End Sub
        End Sub
        Private Sub AlCambiar(ByVal sender As Object, ByVal e As EventArgs)
            Mostrar()
        End Sub
    End Class

    ' Elemento de una categoría de TileNavPane: se despliega al pulsar la categoría
    Partial Public Class TileNavItem
        Inherits TileNavElement
        Public ReadOnly Property TileImageOptions As New NavElementImageOptions
    End Class
    Public Class TileNavItemCollection
        Inherits DXCollection(Of TileNavItem)
    End Class
    Partial Public Class TileNavCategory
        Public ReadOnly Property Items As New TileNavItemCollection
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Partial Public Class GalleryControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private ReadOnly flp As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Public ReadOnly Property Gallery As New GalleryControlGallery
        Public Sub New()
            Controls.Add(flp)
            AddHandler Gallery.Cambiado, Sub() Mostrar()
        End Sub
        Private ReadOnly Property Tamaño As Size
            Get
                Return If(Gallery.ImageSize.IsEmpty, New Size(64, 64), Gallery.ImageSize)
            End Get
        End Property
        Private Sub Mostrar()
            flp.SuspendLayout()
            flp.Controls.Clear()
            For Each g In Gallery.Groups.Where(Function(x) x.Visible)
                If Gallery.ShowGroupCaption AndAlso g.Caption <> "" Then flp.SetFlowBreak(AddLabel(g.Caption), True)
                For Each it In g.Items.Where(Function(x) x.Visible)
                    Dim i = it
                    ' Each item becomes a button-style CheckBox that shows only its Image and,
                    ' with ShowItemText, its Caption. Description, hover images and the Appearance
                    ' settings are not shown, unlike DevExpress.
                    Dim chk As New CheckBox With {.Appearance = System.Windows.Forms.Appearance.Button, .Size = Tamaño + New Size(8, If(Gallery.ShowItemText, 24, 8)),
                        .BackgroundImage = it.Image, .BackgroundImageLayout = ImageLayout.Zoom, .Checked = it.Checked, .AutoCheck = False,
                        .Text = If(Gallery.ShowItemText, it.Caption, ""), .TextAlign = ContentAlignment.BottomCenter}
                    AddHandler chk.Click, Sub() Pulsar(i)
                    flp.Controls.Add(chk)
                Next
            Next
            flp.ResumeLayout()
        End Sub
        Private Function AddLabel(ByVal texto As String) As Label
            Dim l As New Label With {.Text = texto, .AutoSize = True}
            flp.Controls.Add(l)
            Return l
        End Function
        Private Sub Pulsar(ByVal it As GalleryItem)
            Dim marcar = Not it.Checked OrElse Gallery.ItemCheckMode = Gallery.ItemCheckMode.SingleRadio OrElse Gallery.ItemCheckMode = Gallery.ItemCheckMode.SingleRadioInGroup
            If Gallery.ItemCheckMode <> Gallery.ItemCheckMode.None Then
                ' Every mode except Multiple clears the items in all groups, including
                ' SingleCheckInGroup and SingleRadioInGroup, whereas in DevExpress those two modes
                ' clear only the clicked item's group.
                If Gallery.ItemCheckMode <> Gallery.ItemCheckMode.Multiple Then
                    For Each o In Gallery.Groups.SelectMany(Function(g) g.Items)
                        o.Checked = False
                    Next
                End If
                it.Checked = marcar
            End If
            Mostrar()
            it.PerformClick()
        End Sub
        Public Function CalcBestSize() As Size
            Dim n = Math.Max(1, Gallery.Groups.Sum(Function(g) g.Items.Count))
            Dim cols = If(Gallery.ColumnCount > 0, Math.Min(Gallery.ColumnCount, n), n)
            Dim celda = Tamaño + New Size(14, If(Gallery.ShowItemText, 30, 14))
            Return New Size(cols * celda.Width + 20, CInt(Math.Ceiling(n / cols)) * celda.Height + 4)
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Mostrar()
        End Sub
    End Class
    Partial Public Class GalleryControlClient
        Inherits Global.DevExpress.Utils.ControlTransparente
        Public Property GalleryControl As GalleryControl
    End Class
End Namespace
