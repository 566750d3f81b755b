' Medidas pensadas a 96 ppp, pasadas a los puntos por pulgada de la pantalla.
Module ScaleDPI

    Private ReadOnly nFactor As Single = FactorPantalla()

    Private Function FactorPantalla() As Single
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96.0F
        End Using
    End Function

    Public Function ScaleHorizontal(ByVal nValor As Integer) As Integer
        Return CInt(Math.Round(nValor * nFactor))
    End Function

    Public Function ScaleSize(ByVal tam As Size) As Size
        Return New Size(ScaleHorizontal(tam.Width), ScaleHorizontal(tam.Height))
    End Function

End Module
