' Stand-in for DevExpress (area Office): DevExpress.XtraReports.Configuration, the report designer's user options
' (plain settings that keep what is set).
Namespace DevExpress.XtraReports.Configuration

    Public Enum PromptBoolean
        Prompt
        [True]
        [False]
    End Enum

    Public Class UserDesignerOptions
        Public Property ConvertBindingsToExpressions As PromptBoolean = PromptBoolean.Prompt
    End Class

    Public Class Settings
        Public Shared ReadOnly Property [Default] As New Settings
        Public ReadOnly Property UserDesignerOptions As New UserDesignerOptions
    End Class

End Namespace
