' Stand-in for DevExpress (area Editors): the XtraEditors controls that the program adds (spin, time, color, font, rating,
' progress and zoom editors, split container, tiles, drop-down button, hyperlink label, bar code), on Windows Forms controls.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum
    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum
    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
    Public Enum LineLocation
        [Default]
        Left
        Top
        Right
        Bottom
        Center
        Far
    End Enum
    Public Enum TileControlScrollMode
        [Default]
        None
        ScrollBar
        ScrollButtons
        TouchScrollBar
        DragOnly
    End Enum
    Public Enum TileItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum
    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Stretch
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum
    Public Enum TileItemCheckMode
        None
        [Single]
        Multiple
    End Enum
    Public Enum FilterEditorViewMode
        Visual
        Text
        VisualAndText
        TextAndVisual
        Table
    End Enum

    ' Editor numérico: escribe un número; flechas arriba/abajo suman o restan Increment
    Partial Public Class SpinEdit
        Inherits PopupBaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(oProps, RepositoryItemSpinEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function
        Public Sub New()
            oValor = 0D
        End Sub
        Protected Overrides Function LeerTexto(ByVal s As String) As Object
            Dim d As Decimal
            Return Properties.Ajustar(If(Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d), d, 0D))
        End Function
        Public Property Value As Decimal
            Get
                Return If(oValor Is Nothing OrElse IsDBNull(oValor), 0D, Convert.ToDecimal(oValor))
            End Get
            Set(value As Decimal)
                EditValue = Properties.Ajustar(value)
            End Set
        End Property
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If Not Properties.ReadOnly AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                Value += If(e.KeyCode = Keys.Up, Properties.Increment, -Properties.Increment)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
        Public Overrides Sub PerformClick(ByVal b As EditorButton)
            If b.Kind = ButtonPredefines.SpinUp OrElse b.Kind = ButtonPredefines.SpinDown Then
                Value += If(b.Kind = ButtonPredefines.SpinUp, Properties.Increment, -Properties.Increment)
            Else
                MyBase.PerformClick(b)
            End If
        End Sub
    End Class

    ' Hora: EditValue es un Date; el texto se lee con la máscara o la hora corta
    Partial Public Class TimeEdit
        Inherits ButtonEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(oProps, RepositoryItemTimeEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemTimeEdit
        End Function
        Protected Overrides ReadOnly Property ValidarAlEscribir As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function LeerTexto(ByVal s As String) As Object
            Dim d As Date
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) Then Return d
            Return Nothing
        End Function
        Protected Overrides Sub MostrarValor()
            Editor.Text = Properties.GetDisplayText(oValor)
        End Sub
    End Class

    ' Color: el botón abre el ColorDialog de Windows Forms
    Partial Public Class ColorEdit
        Inherits PopupBaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return CType(oProps, RepositoryItemColorEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemColorEdit
        End Function
        Protected Overrides Function LeerTexto(ByVal s As String) As Object
            If s = "" Then Return Properties.NullColor
            Dim c = Color.FromName(s)
            If c.IsKnownColor Then Return c
            Dim n As Integer
            If Integer.TryParse(s, n) Then Return Color.FromArgb(n)
            Return Properties.NullColor
        End Function
        Protected Overrides Sub MostrarValor()
            MyBase.MostrarValor()
            Editor.BackColor = If(Color.IsEmpty, SystemColors.Window, Color)
        End Sub
        Public Property Color As Color
            Get
                If TypeOf oValor Is Color Then Return CType(oValor, Color)
                If TypeOf oValor Is Integer Then Return Color.FromArgb(CInt(oValor))
                Return Properties.NullColor
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property
        ''' <summary>
        ''' Opens the standard Windows Forms ColorDialog, with custom colours shown when
        ''' ShowCustomColors is set; DevExpress ColorEdit drops down its own palette popup instead.
        ''' </summary>
        Protected Overrides Sub AbrirLista()
            Using dlg As New ColorDialog With {.Color = Color, .FullOpen = Properties.ShowCustomColors}
                AlCerrarse(dlg.Color, dlg.ShowDialog(FindForm()) = DialogResult.OK)
            End Using
        End Sub
        Public Sub New()
            AddHandler Editor.DoubleClick, Sub() ShowPopup()
        End Sub
    End Class

    ' Fuente: combo con las familias instaladas; EditValue es el nombre
    Partial Public Class FontEdit
        Inherits ComboBoxEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemFontEdit
            Get
                Return CType(oProps, RepositoryItemFontEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Dim r As New RepositoryItemFontEdit
            r.Items.AddRange(FontFamily.Families.Select(Function(f) CObj(f.Name)))
            Return r
        End Function
    End Class

    ' Valoración por estrellas: un NumericUpDown entre 0 e ItemCount
    Partial Public Class RatingControl
        Inherits BaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemRatingControl
            Get
                Return CType(oProps, RepositoryItemRatingControl)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemRatingControl
        End Function
        ''' <summary>
        ''' The rating is a spin box limited to 0 through ItemCount (at least 1), unlike the row of
        ''' stars that DevExpress draws.
        ''' </summary>
        Protected Overrides Function CrearEditor() As Control
            Dim n As New NumericUpDown With {.Minimum = 0, .Maximum = 5}
            AddHandler n.ValueChanged, Sub() If Not Cargando Then FijarValor(n.Value, False)
            Return n
        End Function
        Protected Overrides Sub AplicarPropiedades()
            With CType(Editor, NumericUpDown)
                .Maximum = Math.Max(1, Properties.ItemCount) : .ReadOnly = Properties.ReadOnly : .Enabled = Not Properties.ReadOnly
            End With
            MyBase.AplicarPropiedades()
        End Sub
        Protected Overrides Sub MostrarValor()
            With CType(Editor, NumericUpDown)
                .Value = Math.Max(.Minimum, Math.Min(.Maximum, Rating))
            End With
        End Sub
        Protected Overrides Sub OnTextoEditor()
        End Sub
        Public Property Rating As Decimal
            Get
                Dim d As Decimal
                Return If(oValor IsNot Nothing AndAlso Not IsDBNull(oValor) AndAlso Decimal.TryParse(Convert.ToString(oValor), d), d, 0D)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class

    Partial Public Class ProgressBarControl
        Inherits BaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(oProps, RepositoryItemProgressBar)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function
        Protected Overrides Function CrearEditor() As Control
            Return New ProgressBar
        End Function
        Protected Overrides Sub MostrarValor()
            With CType(Editor, ProgressBar)
                .Minimum = Properties.Minimum : .Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
                .Value = Math.Max(.Minimum, Math.Min(.Maximum, Position))
            End With
        End Sub
        Protected Overrides Sub OnTextoEditor()
        End Sub
        Public Property Position As Integer
            Get
                Return If(oValor Is Nothing OrElse IsDBNull(oValor), 0, Convert.ToInt32(oValor))
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
        Public Sub PerformStep()
            Position = Math.Min(Properties.Maximum, Position + Properties.Step)
        End Sub
        Public Sub Increment(ByVal n As Integer)
            Position = Math.Min(Properties.Maximum, Position + n)
        End Sub
    End Class

    Partial Public Class ZoomTrackBarControl
        Inherits BaseEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemZoomTrackBar
            Get
                Return CType(oProps, RepositoryItemZoomTrackBar)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemZoomTrackBar
        End Function
        Protected Overrides Function CrearEditor() As Control
            Dim t As New TrackBar With {.TickStyle = TickStyle.None}
            AddHandler t.ValueChanged, Sub() If Not Cargando Then FijarValor(t.Value, False)
            Return t
        End Function
        Protected Overrides Sub MostrarValor()
            With CType(Editor, TrackBar)
                .Minimum = Properties.Minimum : .Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
                .Value = Math.Max(.Minimum, Math.Min(.Maximum, Value))
            End With
        End Sub
        Protected Overrides Sub OnTextoEditor()
        End Sub
        Public Property Value As Integer
            Get
                Return If(oValor Is Nothing OrElse IsDBNull(oValor), 0, Convert.ToInt32(oValor))
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
    End Class

    Partial Public Class GridLookUpEdit
        Inherits GridLookUpEditBase
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return CType(oProps, RepositoryItemGridLookUpEdit)
            End Get
        End Property
        Protected Overrides Function CrearProperties() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit With {.PopupView = New XtraGrid.Views.Grid.GridView}
        End Function
    End Class

    ' Dos paneles separados por un Splitter
    Partial Public Class SplitContainerControl
        Inherits PanelControl
        Private ReadOnly barra As New Splitter
        Private bHorizontal As Boolean = True, nPos As Integer = 100, eVisible As SplitPanelVisibility
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        ''' <summary>
        ''' FixedPanel is stored but Colocar never reads it: Panel1 always keeps its width or height
        ''' on resize and Panel2 fills the rest, whereas DevExpress keeps the size of whichever
        ''' panel FixedPanel names.
        ''' </summary>
        Public Property FixedPanel As SplitFixedPanel
        Public Sub New()
            Panel2.Dock = DockStyle.Fill
            Controls.Add(Panel2) : Controls.Add(barra) : Controls.Add(Panel1)
            AddHandler barra.SplitterMoved, Sub() nPos = If(bHorizontal, Panel1.Width, Panel1.Height)
            Colocar()
        End Sub
        Private Sub Colocar()
            Panel1.Dock = If(bHorizontal, DockStyle.Left, DockStyle.Top)
            barra.Dock = Panel1.Dock
            If bHorizontal Then Panel1.Width = nPos Else Panel1.Height = nPos
            Panel1.Visible = eVisible <> SplitPanelVisibility.Panel2
            Panel2.Visible = eVisible <> SplitPanelVisibility.Panel1
            barra.Visible = eVisible = SplitPanelVisibility.Both
            If eVisible = SplitPanelVisibility.Panel1 Then Panel1.Dock = DockStyle.Fill
        End Sub
        Public Property Horizontal As Boolean
            Get
                Return bHorizontal
            End Get
            Set(value As Boolean)
                bHorizontal = value : Colocar()
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return nPos
            End Get
            Set(value As Integer)
                nPos = value : Colocar()
            End Set
        End Property
        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return eVisible
            End Get
            Set(value As SplitPanelVisibility)
                eVisible = value : Colocar()
            End Set
        End Property
    End Class

    Partial Public Class SplitGroupPanel
        Inherits PanelControl
        Public Property ShowCaption As Boolean
    End Class

    Public Class DropDownButton
        Inherits SimpleButton
        Public Property DropDownControl As Object
        ' El menú enlazado se abre debajo del botón al pulsarlo
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If TypeOf DropDownControl Is ContextMenuStrip Then
                CType(DropDownControl, ContextMenuStrip).Show(Me, New Point(0, Height))
            ElseIf DropDownControl IsNot Nothing Then
                Dim m = DropDownControl.GetType().GetMethod("ShowPopup", {GetType(Point)})
                If m IsNot Nothing Then m.Invoke(DropDownControl, {PointToScreen(New Point(0, Height))})
            End If
        End Sub
    End Class

    Public Class LabelControlImageOptions
        Inherits EditorButtonImageOptions
        Public Shadows Property Alignment As ContentAlignment
    End Class

    Public Class HyperlinkLabelControl
        Inherits LabelControl
        Public Property ShowToolTips As Boolean = True
        Public Property ShowFocusRectangle As Boolean
        Public Property LinkBehavior As LinkBehavior
        Public Sub New()
            ' Only the colour and the hand cursor imitate a link here: the text is not parsed for
            ' href tags and no HyperlinkClick is raised, unlike DevExpress HyperlinkLabelControl.
            ForeColor = Color.Blue : Cursor = Cursors.Hand
        End Sub
    End Class

    Public Class BarCodeControl
        Inherits LabelControl
        ''' <summary>
        ''' No bar code is drawn here: Symbology, AutoModule and ShowText are only stored, while
        ''' DevExpress renders Text as a bar code in the chosen symbology.
        ''' </summary>
        Public Property Symbology As Object
        Public Property AutoModule As Boolean
        Public Property ShowText As Boolean = True
        Public Shadows Property BorderStyle As BorderStyles
    End Class

    ' Menú del botón derecho: cargar o quitar la imagen
    Partial Public Class PictureEdit
        Public Event PopupMenuShowing(ByVal sender As Object, ByVal e As Events.PopupMenuShowingEventArgs)
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            ' This menu offers only load and delete, while the DevExpress PictureEdit menu also
            ' has cut, copy, paste and save.
            If e.Button <> MouseButtons.Right OrElse Not Properties.ShowMenu Then Return
            Dim m As New ContextMenuStrip
            m.Items.Add("Cargar...", Nothing, Sub()
                                                 Using dlg As New OpenFileDialog With {.Filter = "Imágenes|*.bmp;*.gif;*.jpg;*.jpeg;*.png|Todos|*.*"}
                                                     If dlg.ShowDialog(FindForm()) = DialogResult.OK Then EditValue = ByteImageConverter.ToByteArray(Image.FromFile(dlg.FileName), Imaging.ImageFormat.Png)
                                                 End Using
                                             End Sub).Enabled = Not Properties.ReadOnly
            m.Items.Add("Borrar", Nothing, Sub() EditValue = Nothing).Enabled = Not Properties.ReadOnly
            Dim a As New Events.PopupMenuShowingEventArgs(m, e.Location)
            RaiseEvent PopupMenuShowing(Me, a)
            If Not a.Cancel AndAlso m.Items.Count > 0 Then m.Show(Me, e.Location)
        End Sub
    End Class

    ' Mosaico de botones: TileControl > TileGroup > TileItem
    Public Class TileItemElement
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public ReadOnly Property ImageOptions As New TileItemImageOptions
        Public ReadOnly Property Appearance As New StateAppearances
    End Class
    Public Class TileItemImageOptions
        Inherits EditorButtonImageOptions
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As TileItem
        Public Sub New(ByVal it As TileItem)
            Item = it
        End Sub
    End Class
    Public Delegate Sub TileItemClickEventHandler(ByVal sender As Object, ByVal e As TileItemEventArgs)

    Partial Public Class TileItem
        Inherits Component
        Public ReadOnly Property Elements As New DXCollection(Of TileItemElement)
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property ItemSize As TileItemSize
        Public Property Visible As Boolean = True
        Public Property Checked As Boolean
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Event ItemClick As TileItemClickEventHandler
        Public Event ItemPress As TileItemClickEventHandler
        Public Property Text As String
            Get
                Return If(Elements.Count > 0, Elements(0).Text, "")
            End Get
            Set(value As String)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement)
                Elements(0).Text = value
            End Set
        End Property
        Public Overridable Sub PerformItemClick()
            Dim e As New TileItemEventArgs(Me)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Partial Public Class TileGroup
        Inherits Component
        Public ReadOnly Property Items As New DXCollection(Of TileItem)
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Partial Public Class TileControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public ReadOnly Property Groups As New DXCollection(Of TileGroup)
        Public ReadOnly Property AppearanceGroupHighlighting As New TileGroupHighlighting
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public ReadOnly Property AppearanceText As New AppearanceObject
        Public Property ShowGroupText As Boolean
        Public Property SelectionColor As Color
        Public Property MaxId As Integer
        Public Property ItemCheckMode As TileItemCheckMode
        Public Property ScrollMode As TileControlScrollMode
        Public Property ItemSize As Integer = 64
        Public Property AllowDrag As Boolean
        Public Property AllowSelectedItem As Boolean
        Public Property SelectedItem As TileItem
        Public Event ItemClick As TileItemClickEventHandler
        Public Event ItemPress As TileItemClickEventHandler
        Public Sub New()
            AutoScroll = True
            AddHandler Groups.CollectionChanged, Sub()
                                                     For Each g In Groups
                                                         RemoveHandler g.Items.CollectionChanged, AddressOf AlCambiar
                                                         AddHandler g.Items.CollectionChanged, AddressOf AlCambiar
                                                     Next
                                                     Mostrar()
                                                 End Sub
        End Sub
        Private Sub AlCambiar(ByVal sender As Object, ByVal e As EventArgs)
            Mostrar()
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Mostrar()
        End Sub
        ' Un botón por elemento visible de cada grupo
        Public Sub Mostrar()
            SuspendLayout()
            Controls.Clear()
            For Each g In Groups.Where(Function(x) x.Visible)
                For Each it In g.Items.Where(Function(x) x.Visible)
                    Dim eIt = it
                    Dim b As New Button With {.Text = String.Join(vbCrLf, it.Elements.Select(Function(x) x.Text)), .Size = New Size(If(it.ItemSize = TileItemSize.Wide, ItemSize * 2, ItemSize) + 40, ItemSize),
                        .Image = it.Elements.Select(Function(x) x.ImageOptions.Image).FirstOrDefault(Function(x) x IsNot Nothing), .Enabled = it.Enabled, .TextImageRelation = TextImageRelation.ImageAboveText}
                    it.AppearanceItem.Normal.AplicarA(b)
                    AddHandler b.Click, Sub() PerformItemClick(eIt)
                    Controls.Add(b)
                Next
            Next
            ResumeLayout()
        End Sub
        ''' <summary>
        ''' SelectedItem is set on every click whatever AllowSelectedItem holds; in DevExpress an
        ''' item becomes selected only when AllowSelectedItem is true.
        ''' </summary>
        Public Sub PerformItemClick(ByVal it As TileItem)
            SelectedItem = it
            Dim e As New TileItemEventArgs(it)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
            it.PerformItemClick()
        End Sub
        ''' <summary>
        ''' BeginUpdate only suspends layout here, so each collection change still rebuilds the
        ''' buttons straight away, while DevExpress TileControl defers the update until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout() : Mostrar()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Mostrar()
        End Sub
    End Class
    Public Class TileGroupHighlighting
        Public Property MaskColor As Color
        Public Property HoveredMaskColor As Color
    End Class
End Namespace
