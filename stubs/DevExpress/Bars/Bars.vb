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
        Public ReadOnly Property ImageOptions As New XtraEditors.Controls.EditorButtonImageOptions
        Public Event ItemClick As EventHandler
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
    End Class

    Partial Public Class GalleryControlGallery
        Public ReadOnly Property Groups As New DXCollection(Of GalleryItemGroup)
        Public ReadOnly Property Appearance As New GalleryAppearances
        Public Property AllowFilter As Boolean = True
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property ImageSize As Size
        Public Property ShowScrollBar As Gallery.ShowScrollBar
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property ItemImageLayout As Drawing.ImageLayoutMode
        Public Property ItemImageLocation As Locations
        Public Property ItemImagePadding As Skins.SkinPaddingEdges
        Public Property ItemTextPadding As Skins.SkinPaddingEdges
    End Class
End Namespace

Namespace DevExpress.XtraBars.Commands
    Partial Public Class CommandBarGalleryDropDown
        Inherits Component
        Implements ISupportInitialize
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
