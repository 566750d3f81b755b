Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_hyperlink() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_hyperlink", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Add_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Add_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property alignhorizontalbottom() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("alignhorizontalbottom", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AttachmentObject_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AttachmentObject_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BLANCO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BLANCO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_country_v92() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_country_v92", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_department() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_department", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_document() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_document", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_fileattachment() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_fileattachment", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_note() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_note", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_notifications() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_notifications", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_project() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_project", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_validation() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_validation", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_validation1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_validation1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bolocalization_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bolocalization_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cancel_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cancel_32x32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Chart_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Chart_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Completado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Completado", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property contabilizado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("contabilizado", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property copy() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("copy", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Copy_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Copy_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property crm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("crm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultBitmap_omega() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultBitmap_omega", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultBitmap_sigma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultBitmap_sigma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultCancel_omega() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultCancel_omega", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultCancel_sigma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultCancel_sigma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultOK_omega() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultOK_omega", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultOK_sigma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultOK_sigma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultRetry_alpha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultRetry_alpha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DefaultRetry_omega() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DefaultRetry_omega", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property delete() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DevolProv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DevolProv", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property differentoddevenpages() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("differentoddevenpages", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EditDataSource_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditDataSource_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property employeesummary() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("employeesummary", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property exportfile() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("exportfile", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GeoPoint_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GeoPoint_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GooglDrive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GooglDrive", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GooglDrive1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GooglDrive1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GooglDriveNegro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GooglDriveNegro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GoogleDriveGris() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoogleDriveGris", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GoogleDriveGrisNegro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoogleDriveGrisNegro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property greendatabarsolid() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("greendatabarsolid", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property greenyellowcolorscale() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("greenyellowcolorscale", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gris() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gris", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property high() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("high", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Image_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Info_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Info_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Insert_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Insert_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property insertgroupheader() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("insertgroupheader", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property insertgroupheader1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("insertgroupheader1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property insertgroupheader2() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("insertgroupheader2", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property insertgroupheader3() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("insertgroupheader3", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property insertlistbox() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("insertlistbox", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mail_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Martillo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Martillo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property monthview() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("monthview", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NoDisponibles() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NoDisponibles", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '''</summary>
        Friend ReadOnly Property notify() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("notify", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Presupuesto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Presupuesto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PrintDialog_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrintDialog_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Printer_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Printer_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property redo() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("redo", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property redo1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("redo1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property redwhitebluecolorscale() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("redwhitebluecolorscale", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property redwhitebluecolorscale1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("redwhitebluecolorscale1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property redwhitegreencolorscale() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("redwhitegreencolorscale", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sat", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property saveandclose21() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("saveandclose21", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property scatterchart() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("scatterchart", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property showlegend() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("showlegend", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sigma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sigma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sinfoto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sinfoto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property snapinsertheader() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("snapinsertheader", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property snapinsertheader1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("snapinsertheader1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property snapinsertheader2() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("snapinsertheader2", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property snapinsertheader3() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("snapinsertheader3", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Suggestion_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Suggestion_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property table() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("table", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property table1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("table1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property table2() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("table2", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Technology_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Technology_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property undo() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("undo", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property undo1() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("undo1", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Warning_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Warning_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WeekView_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WeekView_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property whatsapp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("whatsapp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property whitegreencolorscale() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("whitegreencolorscale", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property yellowgreencolorscale() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("yellowgreencolorscale", resourceCulture)
                Return CType(obj, DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property
    End Module
End Namespace
