' Provides a RemoveDiacritics function that DevExpress filter expressions call by the name Name
' returns, so text can be compared with its accent marks removed. Evaluate does the stripping, and
' ResultType declares String.
Imports System.Globalization
Imports System.Text
Imports DevExpress.Data.Filtering

' Función de filtro RemoveDiacritics(texto): el texto sin tildes ni diéresis, para buscar sin acentos.
Public Class RemoveDiacriticsFunction
    Implements ICustomFunctionOperator

    Public ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return "RemoveDiacritics"
        End Get
    End Property

    Public Function Evaluate(ByVal ParamArray operands() As Object) As Object Implements ICustomFunctionOperator.Evaluate
        If operands.Length = 0 OrElse operands(0) Is Nothing OrElse IsDBNull(operands(0)) Then Return Nothing
        Dim sb As New StringBuilder
        ' FormD splits "á" into "a" plus a combining accent, which is a NonSpacingMark and is
        ' dropped; "ñ" becomes "n" the same way.
        For Each c As Char In operands(0).ToString.Normalize(NormalizationForm.FormD)
            If CharUnicodeInfo.GetUnicodeCategory(c) <> UnicodeCategory.NonSpacingMark Then sb.Append(c)
        Next
        Return sb.ToString.Normalize(NormalizationForm.FormC)
    End Function

    Public Function ResultType(ByVal ParamArray operands() As Type) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(String)
    End Function

End Class
