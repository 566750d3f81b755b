' Remesa de pagarés: la misma remesa de clientes, sólo con los recibos de forma de pago pagaré,
' que además quedan en RemCliPagare por cliente.
Public Class frmRemPagare
    Inherits frmRemesasCli

    Public Sub New()
        bPagare = True
        Text = "REMESAS DE PAGARÉS"
    End Sub
End Class
