' Todos los movimientos de facturación: las líneas de todos los documentos, con filtro por referencia.
Public Class frmTodosLosMoviFacturcion
    Inherits frmTodosLosDocFacturcion

    Public Sub New()
        bLineas = True
        Text = "TODOS LOS MOVIMIENTOS DE FACTURACIÓN"
    End Sub
End Class
