' Stand-in for DevExpress (area Editors): DevExpress.XtraEditors.Repository (editor settings) and XtraEditors.Mask.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
    End Class
    Public Class MaskSettings
        Implements ISupportInitialize
        Private ReadOnly dic As New Dictionary(Of String, Object)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub [Set](ByVal nombre As String, ByVal valor As Object)
            dic(nombre) = valor
        End Sub
        Public Function [Get](ByVal nombre As String) As Object
            Dim v As Object = Nothing
            dic.TryGetValue(nombre, v)
            Return v
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Enum ShowDefaultButtonsMode
        [Default]
        Always
        AutoChangeSearchToClear
        AutoShowClear
        [False]
        Never
        InvisibleInEditor
        Inplace
        DeletePromptButton
        AutoHighlight
        AutoChangeEditValue
        AppearInEditor
        Smart
        SearchButton
        Inactive
        InSearchControl
        AutomaticDefaultGlyph
        AutoHide
        AlwaysShowDefaultButtons
        AlwaysShowClearButton
    End Enum

    ' Ajustes comunes de un editor; el editor escucha PropertiesChanged para refrescarse
    Partial Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private bReadOnly As Boolean, sNullText As String = ""
        Public Event PropertiesChanged As EventHandler
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        ''' <summary>
        ''' In this stub, setting this or any other auto-implemented property raises no
        ''' PropertiesChanged, so an editor listening for it is not refreshed. Only these notify:
        ''' ReadOnly, NullText, MaxLength, the check editor's Caption, the lookup's DataSource,
        ''' DisplayMember and ValueMember, and changes to the combo box and radio group Items. In
        ''' DevExpress, repository item setters notify the owning editor of their changes.
        ''' </summary>
        Public Property AutoHeight As Boolean = True
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property BorderStyle As BorderStyles
        Public Property UseReadOnlyAppearance As Boolean = True
        Public Property NullValuePrompt As String = ""
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public Property Name As String
        Public Property Tag As Object
        Public Property OwnerEdit As BaseEdit
        Public Property [ReadOnly] As Boolean
            Get
                Return bReadOnly
            End Get
            Set(value As Boolean)
                bReadOnly = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property NullText As String
            Get
                Return sNullText
            End Get
            Set(value As String)
                sNullText = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "BaseEdit"
            End Get
        End Property
        Public Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Friend Sub AvisarEditValueChanged(ByVal sender As Object)
            RaiseEvent EditValueChanged(sender, EventArgs.Empty)
        End Sub
        Public Overridable Function GetDisplayText(ByVal valor As Object) As String
            If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
            Return DisplayFormat.GetDisplayText(valor)
        End Function
        Private nCargando As Integer
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return nCargando > 0
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nCargando += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            nCargando = Math.Max(0, nCargando - 1)
            OnPropertiesChanged()
        End Sub
        ''' <summary>
        ''' BeginUpdate does nothing in this stub, so every setter that notifies still raises
        ''' PropertiesChanged between BeginUpdate and EndUpdate, and EndUpdate then raises it once
        ''' more. In DevExpress, BeginUpdate holds back change notifications until the matching
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            OnPropertiesChanged()
        End Sub
    End Class

    Partial Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private nMax As Integer
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property MaskSettings As Mask.MaskSettings = New Global.DevExpress.Data.Mask.Internal.MaskSettings(Of Mask.MaskType)
        Public Property CharacterCasing As CharacterCasing
        Public Property PasswordChar As Char
        Public Property ValidateOnEnterKey As Boolean
        Public Property AutoWidth As Boolean
        Public Property MaxLength As Integer
            Get
                Return nMax
            End Get
            Set(value As Integer)
                nMax = value : OnPropertiesChanged()
            End Set
        End Property
        Public ReadOnly Property EsNumerico As Boolean
            Get
                Return Mask.MaskType = XtraEditors.Mask.MaskType.Numeric OrElse MaskSettings.Get("MaskManagerType") Is GetType(Data.Mask.NumericMaskManager)
            End Get
        End Property
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public Event ButtonClick As ButtonPressedEventHandler
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ButtonEdit"
            End Get
        End Property
        Friend Sub AvisarButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
    End Class

    Partial Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property ShowDropDown As Integer
        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
    End Class

    Partial Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ComboBoxEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemCalendarTimeEdit
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "DateEdit"
            End Get
        End Property
    End Class

    ' Base de los lookups: la lista es un BindingSource sobre DataSource
    Partial Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
        Public Property ShowCustomColors As Boolean = True
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowWebColors As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ColorEdit"
            End Get
        End Property
        Public Overrides Function GetDisplayText(ByVal valor As Object) As String
            Return If(TypeOf valor Is Color, CType(valor, Color).Name, MyBase.GetDisplayText(valor))
        End Function
    End Class

    Partial Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private oDatos As Object, sDisplay As String = "", sValue As String = ""
        Public ReadOnly Property Lista As New BindingSource
        Public Property DataSource As Object
            Get
                Return oDatos
            End Get
            Set(value As Object)
                oDatos = value
                Lista.DataSource = If(TypeOf value Is DataTable, CType(value, DataTable).DefaultView, value)
                OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return sDisplay
            End Get
            Set(value As String)
                sDisplay = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return sValue
            End Get
            Set(value As String)
                sValue = value : OnPropertiesChanged()
            End Set
        End Property
        Public Function LeerCampo(ByVal fila As Object, ByVal campo As String) As Object
            If fila Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(campo) Then Return fila
            Dim pd = TypeDescriptor.GetProperties(fila).Find(campo, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(fila))
        End Function
        Public Function GetRowByKeyValue(ByVal clave As Object) As Object
            Dim i = IndiceDeValor(clave)
            Return If(i < 0, Nothing, Lista(i))
        End Function
        Public Function IndiceDeValor(ByVal clave As Object) As Integer
            If clave Is Nothing OrElse IsDBNull(clave) Then Return -1
            For i = 0 To Lista.Count - 1
                Dim v = LeerCampo(Lista(i), ValueMember)
                If Object.Equals(v, clave) OrElse (v IsNot Nothing AndAlso Convert.ToString(v) = Convert.ToString(clave)) Then Return i
            Next
            Return -1
        End Function
        Public Function GetDisplayValueByKeyValue(ByVal clave As Object) As Object
            Dim fila = GetRowByKeyValue(clave)
            Return If(fila Is Nothing, Nothing, LeerCampo(fila, DisplayMember))
        End Function
        Public Overrides Function GetDisplayText(ByVal valor As Object) As String
            Dim fila = GetRowByKeyValue(valor)
            Return If(fila Is Nothing, NullText, Convert.ToString(LeerCampo(fila, DisplayMember)))
        End Function
    End Class

    Partial Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemGridLookUpEditBase
        Inherits RepositoryItemLookUpEditBase
        Private oVista As XtraGrid.Views.Grid.GridView
        Public Property ShowClearButton As Boolean = True
        Public Property PopupView As XtraGrid.Views.Grid.GridView
            Get
                If oVista Is Nothing Then Me.PopupView = New XtraGrid.Views.Grid.GridView
                Return oVista
            End Get
            Set(value As XtraGrid.Views.Grid.GridView)
                oVista = value
                If value IsNot Nothing Then value.EnlazarLista(Lista)
            End Set
        End Property
        Public ReadOnly Property View As XtraGrid.Views.Grid.GridView
            Get
                Return PopupView
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "SearchLookUpEdit"
            End Get
        End Property
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
        Public Property SvgColorChecked As Color
        Public Property SvgColorUnchecked As Color
        Public Property SvgColorGrayed As Color
        Public Property SvgImageSize As Size
    End Class

    Partial Public Class RepositoryItemCheckEdit
        Inherits BaseRepositoryItemCheckEdit
        Private sCaption As String = ""
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property AllowGrayed As Boolean
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "RadioGroup"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property SizeMode As PictureSizeMode = PictureSizeMode.Zoom
        Public Property ShowMenu As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PictureEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property Caption As String
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "HyperLinkEdit"
            End Get
        End Property
    End Class

    Partial Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
        Public Property Client As Object
        Public Property ShowSearchButton As Boolean = True
        Public Property ShowDefaultButtonsMode As ShowDefaultButtonsMode
        Public Property FindDelay As Integer = 1000
    End Class

    Partial Public Class RepositoryItemSparklineEdit
        Inherits RepositoryItem
        Public Property View As New Sparkline.SparklineViewBase
    End Class
End Namespace

Namespace DevExpress.Sparkline
    Public Class SparklineViewBase
        Public Property HighlightStartPoint As Boolean
        Public Property HighlightEndPoint As Boolean
        Public Property HighlightMinPoint As Boolean
        Public Property HighlightMaxPoint As Boolean
    End Class
End Namespace
