' Objeto común del programa (modInicio.objActuGridControl); no tiene miembros que se llamen.
Public Class clsActualizaGridControl
End Class
