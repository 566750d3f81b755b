' Stand-in for DevExpress (area Editors): DevExpress.XtraLayout (LayoutControl, groups and items placing their controls).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Structure Padding
        Public Left As Integer, Right As Integer, Top As Integer, Bottom As Integer
        Public Sub New(ByVal l As Integer, ByVal r As Integer, ByVal t As Integer, ByVal b As Integer)
            Left = l : Right = r : Top = t : Bottom = b
        End Sub
    End Structure
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Partial Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding
        Public Property Visibility As Utils.LayoutVisibility
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public Event Click As EventHandler
        Friend Sub AvisarClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Partial Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New DXCollection(Of BaseLayoutItem)
        Public Property ExpandButtonVisible As Boolean
        Public Property Expanded As Boolean = True
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ' Coloca cada control en el sitio de su LayoutControlItem, bajo la cabecera del grupo raíz
    Partial Public Class LayoutControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private oRaiz As LayoutControlGroup
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public Sub New()
            Size = New Size(300, 200)
        End Sub
        Public Property Root As LayoutControlGroup
            Get
                Return oRaiz
            End Get
            Set(value As LayoutControlGroup)
                oRaiz = value : PerformLayout()
            End Set
        End Property
        Private ReadOnly Property Cabecera As Integer
            Get
                Return If(oRaiz IsNot Nothing AndAlso oRaiz.TextVisible AndAlso oRaiz.GroupBordersVisible, 24, 0)
            End Get
        End Property
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If oRaiz Is Nothing Then Return
            ' Only the LayoutControlItems placed directly in Root get positioned, each at its
            ' stored Location pushed down by a fixed 24-pixel caption. Nested groups are skipped
            ' here, whereas DevExpress lays out the items of nested groups and works out positions
            ' itself.
            For Each it In oRaiz.Items.OfType(Of LayoutControlItem)
                If it.Control Is Nothing Then Continue For
                it.Control.Bounds = New Rectangle(it.Location.X, it.Location.Y + Cabecera, it.Size.Width, it.Size.Height)
                ' An item set to OnlyInCustomization still shows its control in this stub, while
                ' DevExpress hides such items at runtime.
                it.Control.Visible = oRaiz.Expanded AndAlso it.Visibility <> Utils.LayoutVisibility.Never
            Next
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Cabecera > 0 Then TextRenderer.DrawText(e.Graphics, oRaiz.Text, Font, New Rectangle(4, 0, Width - 8, Cabecera), ForeColor, TextFormatFlags.VerticalCenter)
        End Sub
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If oRaiz IsNot Nothing AndAlso e.Y < Cabecera Then oRaiz.AvisarClick() : Invalidate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class
End Namespace
