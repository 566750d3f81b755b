' Stand-in for DevExpress (area Editors): the XtraEditors.Repository settings that the program adds (advanced mode, spin,
' time, font, rating, progress, zoom, grid lookup, picture and calendar options).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.Utils.AdvBaseEdit
    Public Class RepositoryTextEditLabelAppearanceOptions
        Inherits AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
        StretchHorizontal
        StretchVertical
    End Enum
    Public Enum PictureEditMaskType
        None
        Circle
        RoundedRect
        Custom
    End Enum
    Public Enum PictureEditMaskLayoutMode
        [Default]
        Stretch
        Center
        Zoom
    End Enum
    Public Enum PaintStyles
        [Default]
        Light
    End Enum

    Public Class ByteImageConverter
        Public Shared Function ToByteArray(ByVal img As Image, ByVal formato As Imaging.ImageFormat) As Byte()
            If img Is Nothing Then Return Nothing
            Using m As New IO.MemoryStream
                img.Save(m, formato)
                Return m.ToArray()
            End Using
        End Function
        Public Shared Function FromByteArray(ByVal datos As Byte()) As Image
            If datos Is Nothing OrElse datos.Length = 0 Then Return Nothing
            Using m As New IO.MemoryStream(datos)
                Return New Bitmap(Image.FromStream(m))
            End Using
        End Function
    End Class

    Public Class PictureEditOptionsMask
        Public Property MaskType As PictureEditMaskType
        Public Property MaskLayoutMode As PictureEditMaskLayoutMode
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Enum CalendarView
        [Default]
        Classic
        Vista
        TouchUI
        Fluent
    End Enum
    Public Enum TimeEditStyle
        SpinButtons
        TouchUI
    End Enum
    Public Enum ZoomingOperationMode
        [Default]
        MouseWheel
        ControlMouseWheel
        ImageSize
    End Enum

    Public Class TextEditAdvancedModeOptions
        Public Property Label As String = ""
        Public Property LabelAppearance As New AdvBaseEdit.RepositoryTextEditLabelAppearanceOptions
        Public Property AllowCaretAnimation As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSelectionAnimation As DefaultBoolean = DefaultBoolean.Default
    End Class

    Partial Public Class RepositoryItemTextEdit
        Public Property UseAdvancedMode As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property AdvancedModeOptions As New TextEditAdvancedModeOptions
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property UseMaskAsDisplayFormat As Boolean
        ' Con UseMaskAsDisplayFormat el valor se muestra con la máscara ("c", "n2", "d"...)
        Public Overrides Function GetDisplayText(ByVal valor As Object) As String
            Dim sMascara = If(Mask.EditMask <> "", Mask.EditMask, TryCast(MaskSettings.Get("mask"), String))
            If (UseMaskAsDisplayFormat OrElse Mask.UseMaskAsDisplayFormat) AndAlso Not String.IsNullOrEmpty(sMascara) AndAlso TypeOf valor Is IFormattable Then
                Try
                    Return CType(valor, IFormattable).ToString(sMascara, Nothing)
                Catch ex As FormatException ' máscara que no es formato de .NET
                End Try
            End If
            Return MyBase.GetDisplayText(valor)
        End Function
    End Class

    Partial Public Class RepositoryItem
        Public Property AllowFocused As Boolean = True
        Public Property AllowMouseWheel As Boolean = True
    End Class

    Partial Public Class RepositoryItemRadioGroup
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Partial Public Class RepositoryItemGridLookUpEditBase
        Public Property ShowFooter As Boolean
        Public Property PopupFormSize As Size
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
    End Class

    Partial Public Class RepositoryItemComboBox
        Public Property AutoComplete As Boolean = True
    End Class

    Partial Public Class RepositoryItemDateEdit
        Public Property CalendarView As CalendarView
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
    End Class

    Partial Public Class RepositoryItemCheckEdit
        Public Property GlyphAlignment As HorzAlignment
    End Class
    Public Class BaseRepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property AutoWidth As Boolean
    End Class

    Partial Public Class RepositoryItemColorEdit
        Public Property NullColor As Color = Color.Empty
    End Class

    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
    End Class
    Public Class MRUButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.DropDown)
        End Sub
    End Class

    Partial Public Class RepositoryItemSearchControl
        Public Property ShowMRUButton As Boolean
    End Class

    ' Límites y paso del SpinEdit
    Partial Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property Increment As Decimal = 1D
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        ''' <summary>
        ''' Clamping applies only when MaxValue exceeds MinValue. With both left at their default of
        ''' 0, any value passes unchanged, so 250 stays 250. With a range of 0 to 100, 250 becomes
        ''' 100 and -5 becomes 0.
        ''' </summary>
        Public Function Ajustar(ByVal d As Decimal) As Decimal
            If MaxValue > MinValue Then d = Math.Max(MinValue, Math.Min(MaxValue, d))
            Return d
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "SpinEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Property TimeEditStyle As TimeEditStyle
        Public Property EditMask As String
            Get
                Return Mask.EditMask
            End Get
            Set(value As String)
                Mask.EditMask = value
            End Set
        End Property
        Public Overrides Function GetDisplayText(ByVal valor As Object) As String
            If Not TypeOf valor Is Date Then Return MyBase.GetDisplayText(valor)
            Dim sFmt = If(Mask.EditMask <> "", Mask.EditMask, If(TryCast(MaskSettings.Get("mask"), String), If(DisplayFormat.FormatString <> "", DisplayFormat.FormatString, "t")))
            Return CDate(valor).ToString(sFmt)
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TimeEdit"
            End Get
        End Property
    End Class

    Public Class RepositoryItemCalendarTimeEdit
        Inherits RepositoryItemTimeEdit
    End Class

    Partial Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "FontEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemRatingControl
        Inherits RepositoryItem
        Private nItems As Integer = 5
        Public Property RatingOrientation As Orientation
        Public Property ItemCount As Integer
            Get
                Return nItems
            End Get
            Set(value As Integer)
                nItems = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "RatingControl"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Private nMin As Integer, nMax As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property Minimum As Integer
            Get
                Return nMin
            End Get
            Set(value As Integer)
                nMin = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return nMax
            End Get
            Set(value As Integer)
                nMax = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ProgressBarControl"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemProgressBar
        ''' <summary>
        ''' This stub derives the zoom track bar from the progress-bar settings, whereas in
        ''' DevExpress it derives from RepositoryItemTrackBar. Only Minimum, Maximum and Step carry
        ''' over here, with Maximum lowered to 10.
        ''' </summary>
        Public Sub New()
            Maximum = 10
        End Sub
    End Class

    Partial Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "GridLookUpEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemPictureEdit
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property PictureInterpolationMode As Drawing2D.InterpolationMode
        Public Property ZoomingOperationMode As ZoomingOperationMode
        Public Property ShowZoomSubMenu As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowEditMenuItem As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowScrollBars As Boolean
        Public Property InitialImage As Image
        Public ReadOnly Property InitialImageOptions As New EditorButtonImageOptions
        Public ReadOnly Property ErrorImageOptions As New EditorButtonImageOptions
        Public ReadOnly Property OptionsMask As New PictureEditOptionsMask
    End Class
End Namespace
