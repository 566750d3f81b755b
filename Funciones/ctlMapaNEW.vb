Imports DevExpress.XtraMap

' Mapa con el panel de opciones (AccordionControl1).
Public Class ctlMapaNEW

    ' Imagen de fondo del mapa (dirección web); los diseñadores la dejan vacía.
    Public Property URLimagen As String

    ' Origen y destino como "latitud,longitud": el mapa se centra entre los dos.
    Public Sub CalcularDestino(ByVal sOrigen As String, ByVal sDestino As String)
        Dim o As GeoPoint = Punto(sOrigen), d As GeoPoint = Punto(sDestino)
        If o Is Nothing OrElse d Is Nothing Then Exit Sub
        MapControl.CenterPoint = New GeoPoint((o.Latitude + d.Latitude) / 2, (o.Longitude + d.Longitude) / 2)
    End Sub

    Private Function Punto(ByVal s As String) As GeoPoint
        Dim p() As String = objFun.QuitarNulo(s).Split(","c)
        Dim lat, lon As Double
        Dim inv = Globalization.CultureInfo.InvariantCulture
        If p.Length <> 2 OrElse Not Double.TryParse(p(0).Trim, Globalization.NumberStyles.Float, inv, lat) OrElse
           Not Double.TryParse(p(1).Trim, Globalization.NumberStyles.Float, inv, lon) Then Return Nothing
        Return New GeoPoint(lat, lon)
    End Function

End Class
