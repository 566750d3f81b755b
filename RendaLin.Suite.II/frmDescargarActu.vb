' Descarga la nueva versión (y sus novedades) a C:\Temp. Si llega, frmMain oculta la cinta,
' muestra las novedades y su botón Actualizar lanza el instalador; si falla, DescargarActualizacion
' muestra el error al usuario y el programa sigue con la versión actual.
Public Class frmDescargarActu

    Private Const sFicheroActu As String = "C:\Temp\Actu_EXE_DLL_GPSII.exe"

    Public Sub DescargarActu()
        Show()
        lblInfo.Text = "Descargando la Actualización..."
        Application.DoEvents()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sFicheroActu))
        If IO.File.Exists(sFicheroActu) Then IO.File.Delete(sFicheroActu)
        DescargarActualizacion()
        If IO.File.Exists(sFicheroActu) Then
            lblInfo.Text = "Descargando las Novedades..."
            Application.DoEvents()
            DescargarNovedades()
            bCerrarSinPregunta = True
            frmPrincipal.bRibonNoVisible = True
        End If
        Close()
    End Sub

End Class
