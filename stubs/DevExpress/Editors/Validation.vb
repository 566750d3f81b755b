' Stand-in for DevExpress (area Editors): DevExpress.XtraEditors.DXErrorProvider (validation rules shown through a Windows Forms ErrorProvider)
' and XtraEditors.XtraScrollableControl.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors
    Partial Public Class XtraScrollableControl
        Inherits Panel
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Sub New()
            AutoScroll = True
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ValidationMode
        None
        Auto
        Manual
    End Enum
    Public Enum ConditionOperator
        None
        Equals
        NotEquals
        IsBlank
        IsNotBlank
    End Enum
    Public Enum ErrorType
        [Default]
        Information
        Warning
        Critical
        User1
        None
    End Enum

    Partial Public Class ValidationRuleBase
        Public Property ErrorText As String = "Valor no válido"
        ''' <summary>
        ''' Not read when the error is shown, so every failed rule gets the ErrorProvider's single
        ''' icon, whereas DevExpress chooses the icon by ErrorType.
        ''' </summary>
        Public Property ErrorType As ErrorType
        Public Overridable Function Validate(ByVal ctl As Control, ByVal valor As Object) As Boolean
            Return True
        End Function
    End Class

    Partial Public Class ConditionValidationRule
        Inherits ValidationRuleBase
        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Overrides Function Validate(ByVal ctl As Control, ByVal valor As Object) As Boolean
            Dim bVacio = valor Is Nothing OrElse IsDBNull(valor) OrElse Convert.ToString(valor).Trim() = ""
            Select Case ConditionOperator
                Case ConditionOperator.IsNotBlank : Return Not bVacio
                Case ConditionOperator.IsBlank : Return bVacio
                Case ConditionOperator.Equals : Return Object.Equals(valor, Value1) OrElse Convert.ToString(valor) = Convert.ToString(Value1)
                Case ConditionOperator.NotEquals : Return Not (Object.Equals(valor, Value1) OrElse Convert.ToString(valor) = Convert.ToString(Value1))
            End Select
            Return True
        End Function
    End Class

    ' Reglas por control; Validate marca los controles que no las cumplen
    Partial Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly dicReglas As New Dictionary(Of Control, ValidationRuleBase)
        Private ReadOnly errores As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        ''' <summary>
        ''' Stored but never read: no control event starts validation, so rules are checked only
        ''' when Validate is called, even in Auto mode, whereas DevExpress validates Auto-mode
        ''' controls as they lose focus.
        ''' </summary>
        Public Property ValidationMode As ValidationMode
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub SetValidationRule(ByVal ctl As Control, ByVal regla As ValidationRuleBase)
            If regla Is Nothing Then dicReglas.Remove(ctl) Else dicReglas(ctl) = regla
        End Sub
        Public Function GetValidationRule(ByVal ctl As Control) As ValidationRuleBase
            Return If(dicReglas.ContainsKey(ctl), dicReglas(ctl), Nothing)
        End Function
        Private Shared Function Valor(ByVal ctl As Control) As Object
            Return If(TypeOf ctl Is BaseEdit, CType(ctl, BaseEdit).EditValue, CObj(ctl.Text))
        End Function
        Public Function Validate() As Boolean
            Dim bOk = True
            For Each par In dicReglas
                If Not Validate(par.Key) Then bOk = False
            Next
            Return bOk
        End Function
        Public Function Validate(ByVal ctl As Control) As Boolean
            If Not dicReglas.ContainsKey(ctl) Then Return True
            Dim bOk = dicReglas(ctl).Validate(ctl, Valor(ctl))
            errores.SetError(ctl, If(bOk, "", dicReglas(ctl).ErrorText))
            Return bOk
        End Function
        Public Sub RemoveControlError(ByVal ctl As Control)
            errores.SetError(ctl, "")
        End Sub
        Public Function GetInvalidControls() As List(Of Control)
            Return dicReglas.Keys.Where(Function(c) errores.GetError(c) <> "").ToList()
        End Function
    End Class
End Namespace
