' Stand-in for DevExpress (area Bars): DevExpress.XtraBars (BarManager), XtraBars.Ribbon galleries and XtraBars.Commands gallery drop-downs.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Partial Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As Control
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, unlike DevExpress, where EndInit ends the
        ''' batch of designer changes that BeginInit started.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Partial Public Class GalleryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property Hint As String = ""
        Public Property Tag As Object
        Public Property Checked As Boolean
        Public Property Visible As Boolean = True
        Public Property ImageIndex As Integer = -1
        Public Property HoverImageIndex As Integer = -1
        Public Property HoverImage As Image
        Public ReadOnly Property ImageOptions As New XtraEditors.Controls.EditorButtonImageOptions
        Public Event ItemClick As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(ByVal imagen As Image, ByVal imagenHover As Image, ByVal caption As String, ByVal description As String, ByVal imageIndex As Integer,
                       ByVal hoverImageIndex As Integer, ByVal tag As Object, ByVal hint As String)
            ImageOptions.Image = imagen : HoverImage = imagenHover : Me.Caption = caption : Me.Description = description
            Me.ImageIndex = imageIndex : Me.HoverImageIndex = hoverImageIndex : Me.Tag = tag : Me.Hint = hint
        End Sub
        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Items As New DXCollection(Of GalleryItem)
    End Class

    Public Class GalleryAppearances
        Public ReadOnly Property ItemCaptionAppearance As New StateAppearances
        Public ReadOnly Property ItemDescriptionAppearance As New StateAppearances
    End Class

    Partial Public Class Gallery
        Public Enum ShowScrollBar
            Hide
            Show
            Auto
        End Enum
        Public Enum ItemCheckMode
            None
            SingleCheck
            SingleRadio
            Multiple
            SingleCheckInGroup
            SingleRadioInGroup
        End Enum
    End Class

    ' Galería: avisa cuando cambian sus grupos o los elementos de ellos
    Partial Public Class GalleryControlGallery
        Public ReadOnly Property Groups As New DXCollection(Of GalleryItemGroup)
        Public Property AllowHoverImages As Boolean
        Public Property ItemCheckMode As Gallery.ItemCheckMode
        Friend Event Cambiado As EventHandler
        Public Sub New()
            ' Cambiado fires when the group list changes and, through the handlers hooked here,
            ' when any group's item list changes; each handler is removed before it is added, so a
            ' group is not hooked twice. Changing an item's own properties raises nothing here,
            ' unlike DevExpress, which repaints the gallery when an item changes.
            AddHandler Groups.CollectionChanged, Sub()
                                                     For Each g In Groups
                                                         RemoveHandler g.Items.CollectionChanged, AddressOf AvisarCambio
                                                         AddHandler g.Items.CollectionChanged, AddressOf AvisarCambio
                                                     Next
                                                     AvisarCambio(Me, EventArgs.Empty)
                                                 End Sub
        End Sub
        Private Sub AvisarCambio(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub
        Public Function GetCheckedItem() As GalleryItem
            Return Groups.SelectMany(Function(g) g.Items).FirstOrDefault(Function(i) i.Checked)
        End Function
        Public ReadOnly Property Appearance As New GalleryAppearances
        Public Property AllowFilter As Boolean = True
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property ImageSize As Size
        Public Property ShowScrollBar As Gallery.ShowScrollBar
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property ItemImageLayout As Utils.Drawing.ImageLayoutMode
        Public Property ItemImageLocation As Locations
        Public Property ItemImagePadding As Skins.SkinPaddingEdges
        Public Property ItemTextPadding As Skins.SkinPaddingEdges
    End Class
End Namespace

Namespace DevExpress.XtraBars.Commands
    Partial Public Class CommandBarGalleryDropDown
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>
        ''' This drop-down cannot open in this stub, because there is no ShowPopup and Manager is
        ''' only stored, whereas DevExpress shows the gallery as a popup.
        ''' </summary>
        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property Gallery As New Ribbon.GalleryControlGallery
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
