' Pantalla de presentación que Program.Main muestra con SplashScreenManager hasta que frmMain la cierra.
Public Class frmSplash

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblVersion.Text = "Versión " & Application.ProductVersion
    End Sub

End Class
