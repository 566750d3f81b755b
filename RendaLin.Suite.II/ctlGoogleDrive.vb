' Explorador de Google Drive: lista la carpeta abierta, entra en carpetas, las crea, sube, abre y borra archivos
' (sobre objGoogleDrive y stubs/Google).
Imports System.IO
Imports Google.Apis.Drive.v3
Imports DriveFile = Google.Apis.Drive.v3.Data.File

Public Class ctlGoogleDrive

    Private Const MIME_CARPETA As String = "application/vnd.google-apps.folder"

    ' Avisa de que han cambiado los documentos subidos o borrados desde el propio control.
    Public Event CargarDocumentosEvento()

    ' Id de la última carpeta creada con CreateFolder.
    Public sIdCarpeta As String = ""
    ' Carpeta destino de cada archivo de UploadsListBox, en el mismo orden.
    Public FolderToUploadFileList As New List(Of String)
    Private lstHistorial As New Stack(Of String)

    Private ReadOnly Property Archivos As FilesResource
        Get
            If objGoogleDrive.service Is Nothing Then objGoogleDrive.ConectarGoogleDrive()
            Return objGoogleDrive.service.Files
        End Get
    End Property

    Public Sub ConectarDrive(sIdCarpetaInicial As String)
        lstHistorial.Clear()
        EnterFolder(sIdCarpetaInicial, False)
    End Sub

    ' Con bHistorial la carpeta que se deja queda para volver con btnAtras.
    Public Sub EnterFolder(sIdCarpetaDestino As String, Optional bHistorial As Boolean = True)
        If bHistorial AndAlso objGoogleDrive.currentFolder <> "" AndAlso objGoogleDrive.currentFolder <> sIdCarpetaDestino Then lstHistorial.Push(objGoogleDrive.currentFolder)
        objGoogleDrive.currentFolder = sIdCarpetaDestino
        Dim lista = Archivos.List()
        lista.Q = "'" & sIdCarpetaDestino.Replace("\", "\\").Replace("'", "\'") & "' in parents and trashed = false"
        FilesListBox.Items.Clear()
        objGoogleDrive.FileListID.Clear()
        For Each fich As DriveFile In lista.Execute().Files
            FilesListBox.Items.Add(fich.Name)
            objGoogleDrive.FileListID.Add(fich.Id)
        Next
        btnAtras.Enabled = lstHistorial.Count > 0
    End Sub

    Public Sub CreateFolder(sNombre As String)
        sIdCarpeta = Archivos.Create(New DriveFile With {.Name = sNombre, .MimeType = MIME_CARPETA, .Parents = New List(Of String) From {objGoogleDrive.currentFolder}}).Execute().Id
        EnterFolder(objGoogleDrive.currentFolder, False)
    End Sub

    ' bPapelera lleva los elementos a la papelera (o los saca); bDefinitivo los borra del todo; bRefrescar vuelve a listar.
    Public Sub WorkWithTrash(lstElementos As IEnumerable, bPapelera As Boolean, bRefrescar As Boolean, bDefinitivo As Boolean)
        For Each sId As String In lstElementos.Cast(Of Object)().Select(Function(o) objGoogleDrive.FileListID(FilesListBox.Items.IndexOf(o))).ToList()
            If bDefinitivo Then
                Archivos.Delete(sId).Execute()
            Else
                Archivos.Update(New DriveFile With {.Trashed = bPapelera}, sId).Execute()
            End If
        Next
        If bRefrescar Then EnterFolder(objGoogleDrive.currentFolder, False)
    End Sub

    ' Sube cada archivo de UploadsListBox a su carpeta de FolderToUploadFileList y vacía ambas listas.
    Public Sub CheckBeforeStartingUpload()
        For nPos As Integer = 0 To UploadsListBox.Items.Count - 1
            Dim sRuta As String = CStr(UploadsListBox.Items(nPos))
            Using fs As New FileStream(sRuta, FileMode.Open, FileAccess.Read)
                Archivos.Create(New DriveFile With {.Name = Path.GetFileName(sRuta), .Parents = New List(Of String) From {FolderToUploadFileList(nPos)}}, fs, TipoMime(sRuta)).Execute()
            End Using
        Next
        UploadsListBox.Items.Clear()
        FolderToUploadFileList.Clear()
        EnterFolder(objGoogleDrive.currentFolder, False)
    End Sub

    Private Function TipoMime(sRuta As String) As String
        Select Case Path.GetExtension(sRuta).ToLower()
            Case ".pdf" : Return "application/pdf"
            Case ".jpg", ".jpeg" : Return "image/jpeg"
            Case ".png" : Return "image/png"
            Case ".txt" : Return "text/plain"
            Case Else : Return "application/octet-stream"
        End Select
    End Function

    ' Doble clic: entra en la carpeta o abre una copia del archivo.
    Private Sub FilesListBox_DoubleClick(sender As Object, e As EventArgs) Handles FilesListBox.DoubleClick
        If FilesListBox.SelectedIndex < 0 Then Exit Sub
        Dim peticion = Archivos.Get(objGoogleDrive.FileListID(FilesListBox.SelectedIndex))
        Dim fich As DriveFile = peticion.Execute()
        If fich.MimeType = MIME_CARPETA Then
            EnterFolder(fich.Id)
            Exit Sub
        End If
        Dim sCopia As String = Path.Combine(Path.GetTempPath(), fich.Name)
        Using fs As New FileStream(sCopia, FileMode.Create)
            peticion.Download(fs)
        End Using
        Process.Start(sCopia)
    End Sub

    Private Sub btnAtras_Click(sender As Object, e As EventArgs) Handles btnAtras.Click
        If lstHistorial.Count > 0 Then EnterFolder(lstHistorial.Pop(), False)
    End Sub

    Private Sub btnSubir_Click(sender As Object, e As EventArgs) Handles btnSubir.Click
        Using dlg As New OpenFileDialog With {.Multiselect = True}
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            UploadsListBox.Items.AddRange(dlg.FileNames)
            FolderToUploadFileList.AddRange(dlg.FileNames.Select(Function(s) objGoogleDrive.currentFolder))
        End Using
        CheckBeforeStartingUpload()
        RaiseEvent CargarDocumentosEvento()
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If FilesListBox.SelectedIndex < 0 Then Exit Sub
        WorkWithTrash(FilesListBox.SelectedItems, True, True, False)
        RaiseEvent CargarDocumentosEvento()
    End Sub

End Class
