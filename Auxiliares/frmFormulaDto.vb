' Descuento por fórmula: descuentos en cascada separados por "+" (10+5 = 14,5 %)
Public Class frmFormulaDto

    Private Sub frmFormulaDto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        txtDtoReal.EditValue = 0
    End Sub

    Private Sub txtFormula_EditValueChanged(sender As Object, e As EventArgs) Handles txtFormula.EditValueChanged
        Dim nNeto As Double = 1
        For Each sDto As String In txtFormula.Text.Split("+"c)
            Dim nDto As Double
            ' Each term is read with Spanish culture after "." becomes ",", so "2.5" and "2,5"
            ' both give 2.5. Terms that don't parse, such as the empty one in "10+", are skipped.
            If Double.TryParse(sDto.Trim.Replace(".", ","), Globalization.NumberStyles.Float, New Globalization.CultureInfo("es-ES"), nDto) Then nNeto *= 1 - nDto / 100
        Next
        ' For "10+5", nNeto = 0.9 × 0.95 = 0.855, which is shown as 14.5.
        txtDtoReal.EditValue = Math.Round((1 - nNeto) * 100, 4)
    End Sub

    Private Sub txtFormula_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFormula.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
