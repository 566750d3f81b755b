' Títulos de las columnas de las rejillas, por clave; una clave sin título se muestra tal cual.
Public Class clsTextoGrid

    Private ReadOnly dTextos As New Dictionary(Of String, String) From {
        {"gridEstrategiaAño", "Año"}, {"gridEstrategiaGrupo", "Grupo"}, {"gridEstrategiaDescripcion", "Descripción"},
        {"gridEstrategiaConcepto", "Concepto"}, {"gridEstrategiaNumeroVentas", "Nº Ventas"}, {"gridEstrategiaCoste", "Coste"},
        {"gridEstrategiaVenta", "Venta"}, {"gridEstrategiaMB", "M.B."}, {"gridEstrategiaTotalMB", "Total M.B."},
        {"gridEstrategiaFacturacion", "Facturación"}}

    Public Function Text(ByVal sClave As String) As String
        Dim sTexto As String = Nothing
        Return If(dTextos.TryGetValue(sClave, sTexto), sTexto, sClave)
    End Function

End Class

Partial Module modInicio
    Public objTextoGrid As New clsTextoGrid
End Module
