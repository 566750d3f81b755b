' Stand-in for DevExpress (area Editors): DevExpress.XtraEditors editors, forms, labels, panels, buttons and XtraMessageBox,
' built on real Windows Forms controls.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum
    Public Enum HotTrackSelectMode
        SelectItemOnHotTrack
        SelectItemOnClick
        SelectItemOnHotTrackEx
    End Enum
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Partial Public Class BaseControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property ToolTipIconType As ToolTipIconType
        Public Property MenuManager As Object
        ''' <summary>
        ''' BeginInit and EndInit are empty here, so property changes made between them take effect
        ''' at once instead of being held until EndInit. LookAndFeel is only stored and no skin is
        ''' applied, and ToolTip, ToolTipTitle, SuperTip and ToolTipIconType are only kept: the stub
        ''' shows no tooltip on hover, unlike DevExpress, which displays them.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Editor: guarda EditValue y lo muestra en un control interno de Windows Forms
    Partial Public MustInherit Class BaseEdit
        Inherits BaseControl
        Protected oValor As Object
        Protected ReadOnly oProps As RepositoryItem
        Protected ReadOnly Editor As Control
        Protected Cargando As Boolean
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Property EnterMoveNextControl As Boolean

        Public Sub New()
            oProps = CrearProperties()
            oProps.OwnerEdit = Me
            Editor = CrearEditor()
            If Editor IsNot Nothing Then
                Editor.Dock = DockStyle.Fill
                Controls.Add(Editor)
                AddHandler Editor.KeyDown, Sub(s, e) OnKeyDown(e)
                AddHandler Editor.KeyUp, Sub(s, e) OnKeyUp(e)
                AddHandler Editor.KeyPress, Sub(s, e) OnKeyPress(e)
                AddHandler Editor.Click, Sub(s, e) OnClick(e)
                AddHandler Editor.DoubleClick, Sub(s, e) OnDoubleClick(e)
                AddHandler Editor.MouseDown, Sub(s, e) OnMouseDown(e)
                AddHandler Editor.MouseUp, Sub(s, e) OnMouseUp(e)
                AddHandler Editor.GotFocus, Sub(s, e) OnGotFocus(e)
                AddHandler Editor.LostFocus, Sub(s, e) OnLostFocus(e)
                AddHandler Editor.TextChanged, Sub(s, e) OnTextoEditor()
            End If
            AddHandler oProps.PropertiesChanged, Sub() AplicarPropiedades()
            AddHandler oProps.Appearance.Changed, Sub() oProps.Appearance.AplicarA(Me)
            Size = New Size(100, 20)
        End Sub

        Protected MustOverride Function CrearProperties() As RepositoryItem
        Protected Overridable Function CrearEditor() As Control
            Return Nothing
        End Function
        Protected Overridable Sub AplicarPropiedades()
            MostrarValorCargando()
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return oProps
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return oValor
            End Get
            Set(value As Object)
                FijarValor(value, True)
            End Set
        End Property
        Public ReadOnly Property OldEditValue As Object

        Protected Sub FijarValor(ByVal v As Object, ByVal actualizarEditor As Boolean)
            If Object.Equals(v, oValor) Then
                If actualizarEditor Then MostrarValorCargando()
                Return
            End If
            Dim ev As New ChangingEventArgs(oValor, v)
            RaiseEvent EditValueChanging(Me, ev)
            If ev.Cancel Then
                MostrarValorCargando()
                Return
            End If
            _OldEditValue = oValor
            oValor = v
            If actualizarEditor Then MostrarValorCargando()
            ' Durante la inicialización (BeginInit/EndInit de Properties) no se avisa
            If Not oProps.IsLoading Then OnEditValueChanged()
        End Sub
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            oProps.AvisarEditValueChanged(Me)
        End Sub
        Protected Sub MostrarValorCargando()
            Cargando = True
            Try
                MostrarValor()
            Finally
                Cargando = False
            End Try
        End Sub
        Protected Overridable Sub MostrarValor()
            If Editor IsNot Nothing Then Editor.Text = oProps.GetDisplayText(oValor)
        End Sub
        Protected Overridable Function LeerTexto(ByVal s As String) As Object
            Return s
        End Function
        ' El usuario ha escrito en el control interno
        Protected Overridable Sub OnTextoEditor()
            If Not Cargando AndAlso ValidarAlEscribir Then FijarValor(LeerTexto(Editor.Text), False)
            OnTextChanged(EventArgs.Empty)
        End Sub
        Protected Overridable ReadOnly Property ValidarAlEscribir As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' DoValidate returns True in every case and raises no Validating or Validated event, so
        ''' handlers cannot reject a value. DevExpress raises those events and returns False when
        ''' validation fails.
        ''' </summary>
        Public Overridable Function DoValidate() As Boolean
            If Editor IsNot Nothing AndAlso Not ValidarAlEscribir Then FijarValor(LeerTexto(Editor.Text), True)
            Return True
        End Function
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            DoValidate()
            MyBase.OnLeave(e)
        End Sub

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return If(Editor IsNot Nothing, Editor.Text, oProps.GetDisplayText(oValor))
            End Get
            Set(value As String)
                EditValue = LeerTexto(value)
            End Set
        End Property
        Public ReadOnly Property IsModified As Boolean
            Get
                Return Not Object.Equals(oValor, OldEditValue)
            End Get
        End Property
        Public ReadOnly Property IsEditorActive As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return oProps.ReadOnly
            End Get
            Set(value As Boolean)
                oProps.ReadOnly = value
            End Set
        End Property
        Public Overloads Function Focus() As Boolean
            Return If(Editor IsNot Nothing, Editor.Focus(), MyBase.Focus())
        End Function
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If Editor IsNot Nothing AndAlso Not Editor.Focused Then Editor.Focus()
        End Sub
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                DoValidate()
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(Me, True, True, True, True)
                e.Handled = True : e.SuppressKeyPress = True
            End If
        End Sub
        Public Sub Reset()
            EditValue = Nothing
        End Sub
        Public Sub SendKey(ByVal e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
    End Class

    Partial Public Class TextEdit
        Inherits BaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(oProps, RepositoryItemTextEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        Protected Overrides Function CrearEditor() As Control
            Return New TextBox With {.BorderStyle = BorderStyle.FixedSingle}
        End Function
        Protected ReadOnly Property Caja As TextBox
            Get
                Return TryCast(Editor, TextBox)
            End Get
        End Property
        Protected Overrides Sub AplicarPropiedades()
            If Caja IsNot Nothing Then
                Caja.ReadOnly = Properties.ReadOnly
                ' A MaxLength of zero or less becomes 32767, the Windows Forms TextBox default, so
                ' longer text is cut off. In DevExpress a MaxLength of zero means the length is
                ' unlimited.
                Caja.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
                Caja.CharacterCasing = Properties.CharacterCasing
                If Properties.PasswordChar <> Nothing Then Caja.PasswordChar = Properties.PasswordChar
            End If
            MyBase.AplicarPropiedades()
        End Sub
        Protected Overrides Function LeerTexto(ByVal s As String) As Object
            If Not Properties.EsNumerico Then Return s
            Dim d As Decimal
            If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function
        Public Sub SelectAll()
            If Caja IsNot Nothing Then Caja.SelectAll()
        End Sub
        Public Property SelectionStart As Integer
            Get
                Return If(Caja Is Nothing, 0, Caja.SelectionStart)
            End Get
            Set(value As Integer)
                If Caja IsNot Nothing Then Caja.SelectionStart = value
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return If(Caja Is Nothing, 0, Caja.SelectionLength)
            End Get
            Set(value As Integer)
                If Caja IsNot Nothing Then Caja.SelectionLength = value
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return If(Caja Is Nothing, "", Caja.SelectedText)
            End Get
            Set(value As String)
                If Caja IsNot Nothing Then Caja.SelectedText = value
            End Set
        End Property
    End Class

    Partial Public Class MemoEdit
        Inherits TextEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(oProps, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        Protected Overrides Function CrearEditor() As Control
            Return New TextBox With {.BorderStyle = BorderStyle.FixedSingle, .Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical}
        End Function
        Public ReadOnly Property Lines As String()
            Get
                Return Caja.Lines
            End Get
        End Property
    End Class

    ' Editor con botones a la derecha
    Partial Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly lstBotones As New List(Of Control)
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(oProps, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        Public Sub New()
            AddHandler Properties.Buttons.CollectionChanged, Sub() CrearBotones()
        End Sub
        Protected Overridable Function MostrarBoton(ByVal b As EditorButton) As Boolean
            Return b.Visible
        End Function
        Private Sub CrearBotones()
            For Each c In lstBotones
                Controls.Remove(c) : c.Dispose()
            Next
            lstBotones.Clear()
            For Each b In Properties.Buttons
                If Not MostrarBoton(b) Then Continue For
                Dim eb = b
                ' Predefined button kinds are drawn as plain text on a flat Button, for example
                ' "v" for Combo or DropDown, "..." for Ellipsis and "x" for Clear. DevExpress
                ' draws skinned glyphs for these kinds.
                Dim sTexto = If(b.Caption <> "", b.Caption, If(b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown OrElse b.Kind = ButtonPredefines.Down, "v",
                    If(b.Kind = ButtonPredefines.Ellipsis, "...", If(b.Kind = ButtonPredefines.Clear OrElse b.Kind = ButtonPredefines.Delete OrElse b.Kind = ButtonPredefines.Close, "x", ""))))
                Dim btn As New Button With {.Text = sTexto, .Width = If(b.Width > 0, b.Width, 20), .Dock = If(b.IsLeft, DockStyle.Left, DockStyle.Right), .Enabled = b.Enabled,
                    .Image = b.ImageOptions.Image, .TabStop = False, .FlatStyle = FlatStyle.Flat}
                AddHandler btn.Click, Sub() PerformClick(eb)
                lstBotones.Add(btn) : Controls.Add(btn)
            Next
        End Sub
        Protected Sub AvisarPulsado(ByVal b As EditorButton)
            RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(b))
        End Sub
        ''' <summary>
        ''' ButtonPressed and ButtonClick are both raised here, one after the other, on the button's
        ''' Click. In DevExpress, ButtonPressed fires when the mouse goes down and ButtonClick fires
        ''' after the button is released.
        ''' </summary>
        Public Overridable Sub PerformClick(ByVal b As EditorButton)
            Dim e As New ButtonPressedEventArgs(b)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.AvisarButtonClick(Me, e)
        End Sub
    End Class

    Partial Public Class PopupBaseEdit
        Inherits ButtonEdit
        Public Event Popup As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As ClosedEventHandler
        Protected bAbierto As Boolean
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return bAbierto
            End Get
        End Property
        Public Overrides Sub PerformClick(ByVal b As EditorButton)
            If b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown Then ShowPopup() Else MyBase.PerformClick(b)
        End Sub
        Public Overridable Sub ShowPopup()
            AvisarPulsado(If(Properties.Buttons.FirstOrDefault(Function(x) x.Kind = ButtonPredefines.Combo OrElse x.Kind = ButtonPredefines.DropDown), New EditorButton(ButtonPredefines.Combo)))
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, e)
            If e.Cancel OrElse Properties.ReadOnly Then Return
            bAbierto = True
            RaiseEvent Popup(Me, EventArgs.Empty)
            AbrirLista()
        End Sub
        Protected Overridable Sub AbrirLista()
        End Sub
        Public Overridable Sub ClosePopup()
            CerrarLista()
        End Sub
        Protected Overridable Sub CerrarLista()
        End Sub
        ' Llamado por el control interno al cerrarse la lista
        Protected Sub AlCerrarse(ByVal valor As Object, ByVal aceptar As Boolean)
            If Not bAbierto Then Return
            Dim q As New CancelEventArgs
            ' The Cancel flag set by QueryCloseUp handlers is never read, so the popup still
            ' closes. In DevExpress, cancelling QueryCloseUp keeps the popup open.
            RaiseEvent QueryCloseUp(Me, q)
            bAbierto = False
            Dim e As New CloseUpEventArgs(valor) With {.AcceptValue = aceptar}
            RaiseEvent CloseUp(Me, e)
            If e.AcceptValue AndAlso aceptar Then FijarValor(e.Value, True)
            RaiseEvent Closed(Me, New ClosedEventArgs(If(aceptar, PopupCloseMode.Normal, PopupCloseMode.Cancel)))
        End Sub
    End Class

    Partial Public Class DateEdit
        Inherits PopupBaseEdit
        Private WithEvents calendario As MonthCalendar
        Private desplegable As ToolStripDropDown
        Public Event DateTimeChanged As EventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(oProps, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function
        Protected Overrides ReadOnly Property ValidarAlEscribir As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function LeerTexto(ByVal s As String) As Object
            Dim d As Date
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function
        Protected Overrides Sub MostrarValor()
            Editor.Text = If(TypeOf oValor Is Date, If(Properties.DisplayFormat.FormatString <> "", CDate(oValor).ToString(Properties.DisplayFormat.FormatString), CDate(oValor).ToShortDateString()), oProps.GetDisplayText(oValor))
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
        End Sub
        Public Property DateTime As Date
            Get
                Return If(TypeOf oValor Is Date, CDate(oValor), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub AbrirLista()
            calendario = New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf oValor Is Date Then calendario.SetDate(CDate(oValor))
            desplegable = New ToolStripDropDown
            desplegable.Items.Add(New ToolStripControlHost(calendario))
            AddHandler desplegable.Closed, Sub() AlCerrarse(oValor, False)
            desplegable.Show(Me, New Point(0, Height))
        End Sub
        Protected Overrides Sub CerrarLista()
            If desplegable IsNot Nothing Then desplegable.Close()
        End Sub
        Private Sub calendario_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles calendario.DateSelected
            AlCerrarse(e.Start.Date, True)
            desplegable.Close()
        End Sub
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then DoValidate()
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ' Combo sobre un ComboBox de Windows Forms
    Partial Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(oProps, RepositoryItemComboBox)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function
        Protected Overrides Function CrearEditor() As Control
            Dim c As New ComboBox With {.FlatStyle = FlatStyle.Flat}
            AddHandler c.SelectedIndexChanged, Sub() AlCambiarIndice()
            AddHandler c.DropDown, Sub() If Not bAbierto Then ShowPopup()
            AddHandler c.DropDownClosed, Sub() AlCerrarse(If(Combo.SelectedIndex >= 0, Combo.SelectedItem, oValor), True)
            Return c
        End Function
        Protected ReadOnly Property Combo As ComboBox
            Get
                Return CType(Editor, ComboBox)
            End Get
        End Property
        Protected Overrides Function MostrarBoton(ByVal b As EditorButton) As Boolean
            Return b.Visible AndAlso b.Kind <> ButtonPredefines.Combo AndAlso b.Kind <> ButtonPredefines.DropDown
        End Function
        Protected Overrides Sub AplicarPropiedades()
            Combo.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            Combo.Enabled = Not Properties.ReadOnly
            Cargando = True
            Combo.BeginUpdate()
            Combo.Items.Clear()
            For Each o In Properties.Items
                Combo.Items.Add(o)
            Next
            Combo.EndUpdate()
            Cargando = False
            MostrarValorCargando()
        End Sub
        Protected Overrides Sub MostrarValor()
            Dim i = Properties.Items.IndexOf(oValor)
            If i < 0 AndAlso oValor IsNot Nothing Then
                For j = 0 To Properties.Items.Count - 1
                    If Convert.ToString(Properties.Items(j)) = Convert.ToString(oValor) Then i = j : Exit For
                Next
            End If
            If i < Combo.Items.Count Then Combo.SelectedIndex = i
            If i < 0 AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDown Then Combo.Text = oProps.GetDisplayText(oValor)
        End Sub
        Private nIndice As Integer = -1
        Private Sub AlCambiarIndice()
            If Not Cargando AndAlso Combo.SelectedIndex >= 0 Then FijarValor(Combo.SelectedItem, False)
        End Sub
        Protected Overrides Sub OnTextoEditor()
            If Not Cargando AndAlso Combo.SelectedIndex < 0 AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDown Then FijarValor(Combo.Text, False)
            OnTextChanged(EventArgs.Empty)
        End Sub
        ' A new value that moves the selection (typed, picked or set by code) raises SelectedIndexChanged.
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If SelectedIndex <> nIndice Then
                nIndice = SelectedIndex
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            End If
        End Sub
        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(oValor)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Return If(SelectedIndex >= 0, Properties.Items(SelectedIndex), Nothing)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub AbrirLista()
            If Not Combo.DroppedDown Then Combo.DroppedDown = True
        End Sub
        Protected Overrides Sub CerrarLista()
            Combo.DroppedDown = False
        End Sub
    End Class

    ' Lookup: un ComboBox enlazado al BindingSource del repositorio (DataSource/DisplayMember/ValueMember)
    Partial Public Class LookUpEditBase
        Inherits PopupBaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(oProps, RepositoryItemLookUpEditBase)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function
        Protected Overrides Function CrearEditor() As Control
            Dim c As New ComboBox With {.FlatStyle = FlatStyle.Flat, .AutoCompleteMode = AutoCompleteMode.SuggestAppend, .AutoCompleteSource = AutoCompleteSource.ListItems}
            AddHandler c.SelectionChangeCommitted, Sub() If Not Cargando Then FijarValor(ValorDeFila(Combo.SelectedIndex), False)
            AddHandler c.DropDown, Sub() If Not bAbierto Then ShowPopup()
            AddHandler c.DropDownClosed, Sub() AlCerrarLista()
            Return c
        End Function
        ' La fila elegida pasa a ser la enfocada de la lista (la vista del desplegable la lee al cerrarse)
        Private Sub AlCerrarLista()
            If Not bAbierto Then Return
            If Combo.SelectedIndex >= 0 AndAlso Combo.SelectedIndex < Properties.Lista.Count Then Properties.Lista.Position = Combo.SelectedIndex : Foco(False)
            AlCerrarse(If(Combo.SelectedIndex >= 0, ValorDeFila(Combo.SelectedIndex), oValor), Combo.SelectedIndex >= 0)
        End Sub
        Protected ReadOnly Property Combo As ComboBox
            Get
                Return CType(Editor, ComboBox)
            End Get
        End Property
        Protected Overrides Function MostrarBoton(ByVal b As EditorButton) As Boolean
            Return b.Visible AndAlso b.Kind <> ButtonPredefines.Combo AndAlso b.Kind <> ButtonPredefines.DropDown
        End Function
        Private Function ValorDeFila(ByVal i As Integer) As Object
            If i < 0 OrElse i >= Properties.Lista.Count Then Return Nothing
            Return Properties.LeerCampo(Properties.Lista(i), Properties.ValueMember)
        End Function
        Protected Overrides Sub AplicarPropiedades()
            Cargando = True
            Combo.Enabled = Not Properties.ReadOnly
            If Properties.Lista.DataSource Is Nothing Then
                Combo.DataSource = Nothing
            Else
                If Combo.DataSource IsNot Properties.Lista Then Combo.DataSource = Properties.Lista
                Combo.DisplayMember = Properties.DisplayMember
            End If
            Cargando = False
            MostrarValorCargando()
        End Sub
        Protected Overrides Sub MostrarValor()
            Dim i = Properties.IndiceDeValor(oValor)
            If Combo.DataSource IsNot Nothing AndAlso i < Combo.Items.Count Then Combo.SelectedIndex = i
            ' Un valor que no está en la lista (los diseños ponen " " por "nada elegido") muestra NullText
            If i < 0 Then Combo.Text = Properties.NullText
            Foco(i < 0)
        End Sub
        ' La vista del desplegable enfoca la fila del valor, y ninguna si el valor no está en la lista
        Private Sub Foco(ByVal bSinFoco As Boolean)
            If TypeOf Properties Is RepositoryItemGridLookUpEditBase Then CType(Properties, RepositoryItemGridLookUpEditBase).PopupView.SinFoco = bSinFoco
        End Sub
        Protected Overrides Sub OnTextoEditor()
            OnTextChanged(EventArgs.Empty)
        End Sub
        Public Overrides Function DoValidate() As Boolean
            If Not Cargando AndAlso Combo.SelectedIndex >= 0 AndAlso Combo.Text = Combo.GetItemText(Combo.SelectedItem) Then FijarValor(ValorDeFila(Combo.SelectedIndex), False)
            Return True
        End Function
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetRowByKeyValue(oValor)
        End Function
        Public Function GetColumnValue(ByVal campo As String) As Object
            Return Properties.LeerCampo(GetSelectedDataRow(), campo)
        End Function
        Protected Overrides Sub AbrirLista()
            If Not Combo.DroppedDown Then Combo.DroppedDown = True
        End Sub
        Protected Overrides Sub CerrarLista()
            Combo.DroppedDown = False
            AlCerrarLista()
        End Sub
    End Class

    Partial Public Class LookUpEdit
        Inherits LookUpEditBase
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(oProps, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    Partial Public Class GridLookUpEditBase
        Inherits LookUpEditBase
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEditBase
            Get
                Return CType(oProps, RepositoryItemGridLookUpEditBase)
            End Get
        End Property
    End Class

    Partial Public Class SearchLookUpEdit
        Inherits GridLookUpEditBase
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return CType(oProps, RepositoryItemSearchLookUpEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit With {.PopupView = New XtraGrid.Views.Grid.GridView}
        End Function
    End Class

    Partial Public Class CheckEdit
        Inherits BaseEdit
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(oProps, RepositoryItemCheckEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function
        Protected Overrides Function CrearEditor() As Control
            Dim c As New CheckBox
            AddHandler c.CheckedChanged, Sub()
                                             If Not Cargando Then FijarValor(If(Caja.Checked, Properties.ValueChecked, Properties.ValueUnchecked), False)
                                         End Sub
            oValor = False
            Return c
        End Function
        Private ReadOnly Property Caja As CheckBox
            Get
                Return CType(Editor, CheckBox)
            End Get
        End Property
        Protected Overrides Sub AplicarPropiedades()
            Caja.Text = Properties.Caption
            Caja.AutoCheck = Not Properties.ReadOnly
            MyBase.AplicarPropiedades()
        End Sub
        Protected Overrides Sub MostrarValor()
            Caja.Checked = Checked
        End Sub
        Protected Overrides Sub OnTextoEditor()
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
        End Sub
        Public Property Checked As Boolean
            Get
                If Object.Equals(oValor, Properties.ValueChecked) Then Return True
                If oValor Is Nothing OrElse IsDBNull(oValor) OrElse Object.Equals(oValor, Properties.ValueUnchecked) Then Return False
                Dim b As Boolean
                Return If(TypeOf oValor Is String, Boolean.TryParse(CStr(oValor), b) AndAlso b, Convert.ToBoolean(oValor))
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property
        Public Property CheckState As CheckState
            Get
                ' Only Checked and Unchecked are produced, and setting Indeterminate stores
                ' ValueUnchecked. DevExpress CheckEdit supports a third, Indeterminate state when
                ' AllowGrayed is set.
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value = CheckState.Checked)
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
    End Class

    Partial Public Class RadioGroup
        Inherits BaseEdit
        Public Event SelectedIndexChanged As EventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(oProps, RepositoryItemRadioGroup)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function
        Protected Overrides Function CrearEditor() As Control
            Return New FlowLayoutPanel With {.AutoScroll = True}
        End Function
        Protected Overrides Sub AplicarPropiedades()
            Cargando = True
            Editor.Controls.Clear()
            For i = 0 To Properties.Items.Count - 1
                Dim n = i
                Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .AutoSize = True, .Enabled = Properties.Items(i).Enabled AndAlso Not Properties.ReadOnly}
                AddHandler rb.CheckedChanged, Sub() If rb.Checked AndAlso Not Cargando Then SelectedIndex = n
                AddHandler rb.Click, Sub() OnClick(EventArgs.Empty)
                Editor.Controls.Add(rb)
            Next
            Cargando = False
            MostrarValorCargando()
        End Sub
        Protected Overrides Sub MostrarValor()
            Dim i = SelectedIndex
            For j = 0 To Editor.Controls.Count - 1
                CType(Editor.Controls(j), RadioButton).Checked = (j = i)
            Next
        End Sub
        Protected Overrides Sub OnTextoEditor()
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
        ' El índice elegido se guarda aparte del valor (los elementos pueden tener todos Value = Nothing);
        ' vale mientras EditValue siga siendo el valor de ese elemento.
        Private nElegido As Integer = -1, oValorElegido As Object, bElegido As Boolean
        Public Property SelectedIndex As Integer
            Get
                If bElegido AndAlso Object.Equals(oValor, oValorElegido) AndAlso nElegido < Properties.Items.Count Then Return nElegido
                Return Properties.Items.GetItemIndexByValue(oValor)
            End Get
            Set(value As Integer)
                Dim n = If(value >= 0 AndAlso value < Properties.Items.Count, value, -1)
                Dim bCambia = (n <> SelectedIndex)
                nElegido = n : bElegido = True
                oValorElegido = If(n >= 0, Properties.Items(n).Value, Nothing)
                If Not Object.Equals(oValorElegido, oValor) Then
                    EditValue = oValorElegido
                ElseIf bCambia Then
                    MostrarValorCargando()
                    RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, Properties.Items(i).Description, "")
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class

    Partial Public Class PictureEdit
        Inherits BaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(oProps, RepositoryItemPictureEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function
        Protected Overrides Function CrearEditor() As Control
            Return New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}
        End Function
        Protected Overrides Sub MostrarValor()
            ' The SizeMode array maps Squeeze to Zoom, which also enlarges small images, while
            ' DevExpress Squeeze only shrinks images that do not fit. StretchHorizontal and
            ' StretchVertical both map to StretchImage, which stretches in both directions rather
            ' than just one.
            CType(Editor, PictureBox).SizeMode = {PictureBoxSizeMode.Normal, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.StretchImage}(Properties.SizeMode)
            CType(Editor, PictureBox).Image = Image
        End Sub
        Protected Overrides Sub OnTextoEditor()
        End Sub
        ' La captura del control tal como se ve: Mono pinta solo el control y no sus hijos, así que la pinta el editor con su imagen.
        Public Shadows Sub DrawToBitmap(bitmap As Bitmap, targetBounds As Rectangle)
            Editor.DrawToBitmap(bitmap, targetBounds)
        End Sub
        Public Property Image As Image
            Get
                If TypeOf oValor Is Image Then Return CType(oValor, Image)
                If TypeOf oValor Is Byte() Then
                    Using m As New IO.MemoryStream(CType(oValor, Byte()))
                        Return New Bitmap(Image.FromStream(m))
                    End Using
                End If
                Return Nothing
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
    End Class

    Partial Public Class HyperLinkEdit
        Inherits ButtonEdit
        Public Event OpenLink As EventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(oProps, RepositoryItemHyperLinkEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit
        End Function
        Protected Overrides Function CrearEditor() As Control
            Dim t As New TextBox With {.BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .Cursor = Cursors.Hand}
            AddHandler t.Click, Sub()
                                    ' OpenLink is raised with EventArgs.Empty, so a handler cannot
                                    ' mark the link as handled or change it. The text is then
                                    ' passed to Process.Start on every click. In DevExpress,
                                    ' OpenLinkEventArgs carries a Handled flag that stops the link
                                    ' from opening.
                                    RaiseEvent OpenLink(Me, EventArgs.Empty)
                                    If Text <> "" Then Process.Start(Text)
                                End Sub
            Return t
        End Function
    End Class

    ' Caja de búsqueda que filtra la vista de su Client (GridControl)
    Partial Public Class SearchControl
        Inherits ButtonEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchControl
            Get
                Return CType(oProps, RepositoryItemSearchControl)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemSearchControl
        End Function
        Public Property Client As Object
            Get
                Return Properties.Client
            End Get
            Set(value As Object)
                Properties.Client = value
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim g = TryCast(Properties.Client, XtraGrid.GridControl)
            If g IsNot Nothing AndAlso TypeOf g.MainView Is XtraGrid.Views.Base.ColumnView Then CType(g.MainView, XtraGrid.Views.Base.ColumnView).ApplyFindFilter(Text)
        End Sub
        Public Overrides Sub PerformClick(ByVal b As EditorButton)
            If b.Kind = ButtonPredefines.Clear Then EditValue = "" Else MyBase.PerformClick(b)
        End Sub
    End Class

    Partial Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property HotTrackItems As Boolean
        ''' <summary>
        ''' HotTrackItems and HotTrackSelectMode are only stored, so items are not highlighted or
        ''' selected on mouse hover as they are in the DevExpress list box.
        ''' </summary>
        Public Property HotTrackSelectMode As HotTrackSelectMode
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.AplicarA(Me)
        End Sub
    End Class

    Partial Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Private eBorde As BorderStyles
        ' Los elementos llevan su Value y su CheckState
        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
        Public Sub New()
            Items = New CheckedListBoxItemCollection(Me)
        End Sub
        Friend ReadOnly Property ItemsBase As ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return eBorde
            End Get
            Set(value As BorderStyles)
                eBorde = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property HotTrackItems As Boolean
        Public Property HotTrackSelectMode As HotTrackSelectMode
        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.AplicarA(Me)
        End Sub
    End Class

    Public Class CheckedListBoxItemCollection
        Private ReadOnly lista As CheckedListBoxControl
        Public Sub New(ByVal l As CheckedListBoxControl)
            lista = l
        End Sub
        Default Public ReadOnly Property Item(ByVal i As Integer) As CheckedListBoxItem
            Get
                Return CType(lista.ItemsBase(i), CheckedListBoxItem)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return lista.ItemsBase.Count
            End Get
        End Property
        Public Function Add(ByVal valor As Object) As Integer
            Return lista.ItemsBase.Add(New CheckedListBoxItem(valor) With {.Lista = lista})
        End Function
        Public Sub Clear()
            lista.ItemsBase.Clear()
        End Sub
    End Class

    Public Class CheckedListBoxItem
        Public Property Value As Object
        Public Property Description As String
        Friend Property Lista As CheckedListBoxControl
        Public Sub New(ByVal valor As Object)
            Value = valor
        End Sub
        Public Property CheckState As CheckState
            Get
                Return lista.GetItemCheckState(Lista.ItemsBase.IndexOf(Me))
            End Get
            Set(value As CheckState)
                Lista.SetItemCheckState(Lista.ItemsBase.IndexOf(Me), value)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), Convert.ToString(Value), Description)
        End Function
    End Class

    Public Class SimpleButtonImageOptions
        Inherits EditorButtonImageOptions
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property Location As ImageLocation
    End Class
    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum

    Partial Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' AllowFocus is stored but never applied, so the button still takes focus when it is
        ''' clicked or tabbed to. In DevExpress, setting AllowFocus to False keeps the button from
        ''' taking focus. AppearanceHovered, AppearancePressed, AppearanceDisabled,
        ''' ShowFocusRectangle, ButtonStyle and PaintStyle are likewise only stored.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property ShowFocusRectangle As DefaultBoolean
        Public Property ButtonStyle As BorderStyles
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Property SuperTip As SuperToolTip
        Public Property PaintStyle As PaintStyles
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.AplicarA(Me)
        End Sub
        Protected Overrides Sub OnCreateControl()
            If ImageOptions.Image IsNot Nothing AndAlso Image Is Nothing Then Image = ImageOptions.Image : TextImageRelation = TextImageRelation.ImageBeforeText
            MyBase.OnCreateControl()
        End Sub
    End Class

    Partial Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize
        ' Sin borde salvo que se pida uno (Default y NoBorder no lo dibujan)
        Private eBorde As BorderStyles
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return eBorde
            End Get
            Set(value As BorderStyles)
                eBorde = value
                MyBase.BorderStyle = If(value = BorderStyles.Default OrElse value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private eAuto As LabelAutoSizeMode = LabelAutoSizeMode.Horizontal
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property ImageOptions As New LabelControlImageOptions
        ''' <summary>
        ''' ImageAlignToText, the line properties and AllowHtmlString are only stored, so no
        ''' separator line is drawn and HTML tags show as literal text. DevExpress LabelControl uses
        ''' these properties to place the image, draw the line and format HTML.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation
        Public Property LineVisible As Boolean
        Public Property AllowHtmlString As Boolean
        Public Property ShowLineShadow As Boolean = True
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub() AplicarApariencia()
        End Sub
        Private Sub AplicarApariencia()
            Appearance.AplicarA(Me)
            If Appearance.Image IsNot Nothing Then Image = Appearance.Image
            Dim h = Appearance.TextOptions.HAlignment, v = Appearance.TextOptions.VAlignment
            Dim fila = If(v = VertAlignment.Center, 1, If(v = VertAlignment.Bottom, 2, 0)), col = If(h = HorzAlignment.Center, 1, If(h = HorzAlignment.Far, 2, 0))
            TextAlign = CType(CInt(Math.Pow(2, fila * 4 + col)), ContentAlignment)
        End Sub
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return eAuto
            End Get
            Set(value As LabelAutoSizeMode)
                eAuto = value
                ' With Vertical, AutoSize is simply turned off, so the label keeps its size. In
                ' DevExpress the Vertical mode keeps the width fixed, wraps the text and grows the
                ' label's height to fit it.
                AutoSize = (value = LabelAutoSizeMode.Horizontal OrElse value = LabelAutoSizeMode.Default)
            End Set
        End Property
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            AplicarApariencia()
        End Sub
    End Class

    Partial Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private eBorde As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' ContentImage and ContentImageAlignment are only stored and nothing paints them, unlike
        ''' the DevExpress PanelControl, which draws the image in the panel's background.
        ''' </summary>
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.AplicarA(Me)
        End Sub
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return eBorde
            End Get
            Set(value As BorderStyles)
                eBorde = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class GroupControl
        Inherits PanelControl
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property ShowCaption As Boolean = True
        Public Property CaptionLocation As Locations
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Sub New()
            Padding = New Padding(2, 22, 2, 2)
        End Sub
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ShowCaption Then Return
            ' The caption is always painted as a 20-pixel band across the top, and the top padding
            ' is fixed at 22 pixels. CaptionLocation and CustomHeaderButtonsLocation are ignored,
            ' whereas DevExpress can place the caption on any side.
            Dim r As New Rectangle(0, 0, Width, 20)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, r)
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.Options.UseFont, AppearanceCaption.Font, Font), r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

    Partial Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' FormBorderEffect, AllowFormGlass, ShowMdiChildCaptionInParentTitle and Appearance are
        ''' only stored, so the form keeps its standard Windows Forms border and title.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowFormGlass As DefaultBoolean
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
        Public ReadOnly Property IconOptions As New FormIconOptions(Me)
        ' Un formulario ya cerrado no se desactiva (Mono lo desactiva al cerrar el último hijo MDI)
        Private bCerrado As Boolean
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            bCerrado = False : MyBase.OnLoad(e)
        End Sub
        Protected Overrides Sub OnClosed(ByVal e As EventArgs)
            bCerrado = True : MyBase.OnClosed(e)
        End Sub
        Protected Overrides Sub OnDeactivate(ByVal e As EventArgs)
            If Not bCerrado Then MyBase.OnDeactivate(e)
        End Sub
    End Class

    Public Class FormIconOptions
        Private ReadOnly frm As Form
        Public Sub New(ByVal f As Form)
            frm = f
        End Sub
        ''' <summary>
        ''' Only Icon reaches the form. ShowIcon, SvgImage and Image are kept here but never
        ''' applied, while in DevExpress they show or hide the form's icon and supply its picture.
        ''' </summary>
        Public Property ShowIcon As Boolean = True
        Public Property SvgImage As Svg.SvgImage
        Public Property Image As Image
        Public Property Icon As Icon
            Get
                Return frm.Icon
            End Get
            Set(value As Icon)
                frm.Icon = value
            End Set
        End Property
    End Class

    Partial Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class XtraMessageBox
        ''' <summary>
        ''' AllowHtmlText is never read, and both overloads pass straight to the standard
        ''' MessageBox, so HTML tags appear as literal text. DevExpress XtraMessageBox formats such
        ''' tags when this option is on and draws a skinned dialog.
        ''' </summary>
        Public Shared Property AllowHtmlText As Boolean
        Public Shared Function Show(ByVal texto As String, Optional ByVal titulo As String = "", Optional ByVal botones As MessageBoxButtons = MessageBoxButtons.OK,
                                    Optional ByVal icono As MessageBoxIcon = MessageBoxIcon.None, Optional ByVal defecto As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
            Return MessageBox.Show(texto, titulo, botones, icono, defecto)
        End Function
        Public Shared Function Show(ByVal owner As IWin32Window, ByVal texto As String, Optional ByVal titulo As String = "", Optional ByVal botones As MessageBoxButtons = MessageBoxButtons.OK,
                                    Optional ByVal icono As MessageBoxIcon = MessageBoxIcon.None, Optional ByVal defecto As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
            Return MessageBox.Show(owner, texto, titulo, botones, icono, defecto)
        End Function
    End Class
End Namespace
