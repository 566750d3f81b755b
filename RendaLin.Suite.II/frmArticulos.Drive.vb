Partial Public Class frmArticulos

    ' La pestaña de Google Drive se ve con la carpeta de marca y modelo del artículo, si el usuario usa Drive y la
    ' configuración general la tiene activada.
    Private Sub ComprobarGoogleDrive()
        Dim sIdCarpeta As String = objFunciones.QuitarNulo(objFunciones.Vinculo("Articulos", "sIdCarpetaMarcaModelo", "strReferencia", txtReferencia.Text, NumTipoDato.Cadena, NumTipoDato.Texto, ""))
        TabNavigationGD.PageVisible = objConfiguracion.struConfiUsuarios.bGoogleDrive AndAlso objConfiguracion.struConfiGeneral.MarcaModeloGD AndAlso sIdCarpeta <> ""
        If TabNavigationGD.PageVisible Then CtlGoogleDrive1.ConectarDrive(sIdCarpeta)
    End Sub

End Class
