' Visor de los otros pagos de todos los operarios de un evento (ver frmGruposPagosOperHR).
Public Class frmGruposPagosOperHR_Visor
    Inherits frmGruposPagosOperHR

    Public Sub New()
        bVisor = True
        Text = "OTROS PAGOS DE LOS OPERARIOS DEL EVENTO"
    End Sub
End Class
