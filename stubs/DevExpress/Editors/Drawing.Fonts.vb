' Stand-in for DevExpress (area Editors): DevExpress.Drawing (fonts handed to charts).

Namespace DevExpress.Drawing
    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
        Underline = 4
        Strikeout = 8
    End Enum
    Public Enum DXGraphicsUnit
        World
        Display
        Pixel
        Point
        Inch
        Document
        Millimeter
    End Enum
    Public Class DXFontAdditionalProperty
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
        Public Sub New(ByVal sNombre As String, ByVal oValor As Object)
            Name = sNombre : Value = oValor
        End Sub
    End Class
    Public Class DXFont
        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle
        Public ReadOnly Property Unit As DXGraphicsUnit
        Public Sub New(ByVal sNombre As String, ByVal nTam As Single, Optional ByVal eEstilo As DXFontStyle = DXFontStyle.Regular, Optional ByVal eUnidad As DXGraphicsUnit = DXGraphicsUnit.Point,
                       Optional ByVal props As DXFontAdditionalProperty() = Nothing)
            Name = sNombre : Size = nTam : Style = eEstilo : Unit = eUnidad
        End Sub
        Public Function ToFont() As Font
            Return New Font(Name, Size, CType(CInt(Style), FontStyle), CType(CInt(Unit), GraphicsUnit))
        End Function
    End Class
End Namespace
