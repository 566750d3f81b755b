' Enlace con Google Drive: el servicio, la carpeta abierta y los Id de los archivos que lista ctlGoogleDrive
' (sobre stubs/Google, que los guarda en local).
Imports Google.Apis
Imports Google.Apis.Drive.v3
Imports Google.Apis.Services

Public Class clsGoogleDriveClass

    Public service As DriveService
    Public currentFolder As String = "root"
    ' Mismo orden que FilesListBox de ctlGoogleDrive.
    Public FileListID As New List(Of String)

    Public Sub ConectarGoogleDrive()
        If objConfiguracion.struConfiUsuarios.bGoogleDrive = False Then Exit Sub
        service = New DriveService(New BaseClientService.Initializer With {.HttpClientInitializer = AutorizarUsuarioLocal({"drive"}), .ApplicationName = Application.ProductName})
    End Sub

End Class
