' Reloads the embedded CtlEstrategiaComercial1 control for the chosen year each time the year
' editor's text reaches four characters.
Imports DevExpress.XtraEditors

Public Class frmEstrategiaComercial

    Private Sub seAño_EditValueChanged(sender As Object, e As EventArgs) Handles seAño.EditValueChanged

        ' Partial input such as 202 is ignored, so the reloads run only once a fourth digit is
        ' typed.
        If Len(seAño.Text) = 4 Then
            CtlEstrategiaComercial1.sAñoElegido = CInt(seAño.EditValue)

            CtlEstrategiaComercial1.CargarResumen()
            CtlEstrategiaComercial1.CargarRejillaEstrategia()
            CtlEstrategiaComercial1.TabPanel()
            CtlEstrategiaComercial1.RefrescarRepre()

        End If
    End Sub


End Class
