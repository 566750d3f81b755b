' Stand-in for DevExpress (area Editors): DevExpress.XtraEditors.Controls (editor buttons, radio items, enums, popup event args)
' and the shared collection helper of the stand-in.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.Utils
    ' Colección con AddRange y aviso de cambios, base de las colecciones del stand-in
    Public Class DXCollection(Of T)
        Inherits ObjectModel.Collection(Of T)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(ByVal elementos As IEnumerable(Of T))
            For Each e In elementos
                Add(e)
            Next
        End Sub
        Protected Overridable Sub OnCambio()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item) : OnCambio()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index) : OnCambio()
        End Sub
        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            MyBase.SetItem(index, item) : OnCambio()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : OnCambio()
        End Sub
        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, so every Add in a batch still raises
        ''' CollectionChanged at once, whereas DevExpress collections hold change notifications from
        ''' BeginUpdate until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ok
        Plus
        Minus
        Ellipsis
        Redo
        Undo
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        Delete
        Separator
        DropDown
        Clear
        Search
        [Default]
        CloseLink1
        DateTimeToday
    End Enum
    Public Enum CheckBoxStyle
        [Default]
        Standard
        Radio
        SvgCheckBox1
        SvgToggle1
        SvgToggle2
        SvgToggle3
        SvgToggle4
        SvgToggleSwitch
        SvgToggleSwitch1
        SvgToggleSwitch2
        SwitchToggle
        SvgSwitch1
        DefaultStyle
        Custom
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
        Disabled
    End Enum
    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        CloseUpKey
        ButtonClick
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property ImageUri As New ImageUri
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
        Public Property Alignment As StringAlignment
        Public Property SvgImageColorizationMode As SvgImageColorizationMode
    End Class

    Partial Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut = KeyShortcut.Empty
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property Appearance As New AppearanceObject
        Public Property Index As Integer = -1
        Public Sub New()
        End Sub
        Public Sub New(ByVal k As ButtonPredefines)
            Kind = k
        End Sub
        Public Sub New(ByVal k As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean, ByVal visible As Boolean, ByVal isLeft As Boolean,
                       ByVal imageOptions As EditorButtonImageOptions, ByVal shortcut As KeyShortcut, ByVal a1 As AppearanceObject, ByVal a2 As AppearanceObject,
                       ByVal a3 As AppearanceObject, ByVal a4 As AppearanceObject, ByVal toolTip As String, ByVal tag As Object, ByVal superTip As SuperToolTip, ByVal anchor As ToolTipAnchor)
            ' The four appearance objects and the tooltip anchor are ignored here, so the button
            ' keeps its default Appearance; DevExpress applies them to the button's state
            ' appearances and uses the anchor to place the tooltip.
            Me.Kind = k : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions) : Me.Shortcut = shortcut : Me.ToolTip = toolTip : Me.Tag = tag : Me.SuperTip = superTip
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits DXCollection(Of EditorButton)
        Protected Overrides Sub OnCambio()
            For i = 0 To Count - 1
                Me(i).Index = i
            Next
            MyBase.OnCambio()
        End Sub
    End Class

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Sub New()
        End Sub
        Public Sub New(ByVal valor As Object, ByVal descripcion As String, Optional ByVal bEnabled As Boolean = True, Optional ByVal oTag As Object = Nothing)
            Value = valor : Description = descripcion : Enabled = bEnabled : Tag = oTag
        End Sub
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class RadioGroupItemCollection
        Inherits DXCollection(Of RadioGroupItem)
        Public Function GetItemIndexByValue(ByVal valor As Object) As Integer
            For i = 0 To Count - 1
                If Object.Equals(Me(i).Value, valor) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class ComboBoxItemCollection
        Inherits DXCollection(Of Object)
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(ByVal b As EditorButton)
            Button = b
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Property Value As Object
        Public Property AcceptValue As Boolean = True
        Public Property CloseMode As PopupCloseMode
        Public Sub New(ByVal valor As Object)
            Value = valor
        End Sub
    End Class
    Public Delegate Sub CloseUpEventHandler(ByVal sender As Object, ByVal e As CloseUpEventArgs)

    Public Class ClosedEventArgs
        Inherits EventArgs
        Public Property CloseMode As PopupCloseMode
        Public Sub New(ByVal modo As PopupCloseMode)
            CloseMode = modo
        End Sub
    End Class
    Public Delegate Sub ClosedEventHandler(ByVal sender As Object, ByVal e As ClosedEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Property OldValue As Object
        Public Property NewValue As Object
        Public Sub New(ByVal anterior As Object, ByVal nuevo As Object)
            OldValue = anterior : NewValue = nuevo
        End Sub
    End Class
    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)
End Namespace
