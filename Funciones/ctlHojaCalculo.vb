' Hoja de cálculo con el botón Guardar: guarda el libro en strRutaArchivoTemporal y, si viene de un
' archivo adjunto (IdLinea), lo devuelve a su línea de Docu_Fotos.
Public Class ctlHojaCalculo

    Public IdLinea As Object = 0
    Public strRutaArchivoTemporal As String = ""

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardar.Click
        If strRutaArchivoTemporal = "" Then
            Using dlg As New SaveFileDialog With {.Filter = "Excel|*.xlsx"}
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                strRutaArchivoTemporal = dlg.FileName
            End Using
        End If
        SpreadsheetControl1.SaveDocument(strRutaArchivoTemporal)
        If objFun.QuitarNuloN(IdLinea) <> 0 Then objFun.GuardarArchivo(IdLinea, strRutaArchivoTemporal)
    End Sub

End Class
