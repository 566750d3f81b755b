' Stand-in for Google Drive v3 (not served here): file and folder entries kept in Drive.xml of the
' local folder (see AlmacenLocal), the content of each file in Drive/<id>. "root" is the top folder.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Google.Apis.Services
Imports DriveFile = Google.Apis.Drive.v3.Data.File

Namespace Google.Apis.Drive.v3.Data

    Public Class File
        Public Property Id As String
        Public Property Name As String
        Public Property MimeType As String
        Public Property Parents As List(Of String)
        Public Property Trashed As Boolean?
        Public Property Size As Long?
        Public Property ModifiedTime As Date?
    End Class

    Public Class FileList
        Public Property Files As IList(Of File)
    End Class

End Namespace

Namespace Google.Apis.Drive.v3

    Public Class ArchivosGuardados
        Public Property Archivos As New List(Of DriveFile)

        Friend Shared Function Cambiar(Of T)(fnCambio As Func(Of ArchivosGuardados, T)) As T
            Dim datos As ArchivosGuardados = Leer(Of ArchivosGuardados)("Drive.xml")
            Dim resultado As T = fnCambio(datos)
            Guardar("Drive.xml", datos)
            Return resultado
        End Function

        Friend Shared Function RutaContenido(sId As String) As String
            Return Path.Combine(Directory.CreateDirectory(Path.Combine(Carpeta, "Drive")).FullName, sId)
        End Function

        Friend Function Archivo(sId As String) As DriveFile
            Dim fich As DriveFile = Archivos.Find(Function(f) f.Id = sId)
            If fich Is Nothing Then Throw New FileNotFoundException("File not found: " & sId)
            Return fich
        End Function
    End Class

    Public Class DriveService
        Public ReadOnly Property ApplicationName As String
        Public ReadOnly Property Files As New FilesResource

        Public Sub New(initializer As BaseClientService.Initializer)
            ApplicationName = initializer.ApplicationName
        End Sub
    End Class

    Public Class FilesResource

        ' Q understands the terms "'<id>' in parents", "trashed = true|false" and "name = '<name>'", joined by "and".
        Public Class ListRequest
            Inherits PeticionLocal(Of Data.FileList)
            Public Property Q As String

            Protected Overrides Function Ejecutar() As Data.FileList
                Dim consulta As IEnumerable(Of DriveFile) = Leer(Of ArchivosGuardados)("Drive.xml").Archivos
                ' Only these three terms are read, and anything else in Q is skipped without
                ' error, while the Drive API rejects a query it cannot parse.
                For Each m As Match In Regex.Matches(If(Q, ""), "'((?:[^'\\]|\\.)*)'\s+in\s+parents|trashed\s*=\s*(true|false)|name\s*=\s*'((?:[^'\\]|\\.)*)'", RegexOptions.IgnoreCase)
                    Dim mt As Match = m
                    If mt.Groups(1).Success Then
                        consulta = consulta.Where(Function(f) f.Parents IsNot Nothing AndAlso f.Parents.Contains(Regex.Unescape(mt.Groups(1).Value)))
                    ElseIf mt.Groups(2).Success Then
                        consulta = consulta.Where(Function(f) f.Trashed.GetValueOrDefault() = (mt.Groups(2).Value.ToLower() = "true"))
                    Else
                        consulta = consulta.Where(Function(f) f.Name = Regex.Unescape(mt.Groups(3).Value))
                    End If
                Next
                Return New Data.FileList With {.Files = consulta.OrderBy(Function(f) f.Name).ToList()}
            End Function
        End Class

        Public Class GetRequest
            Inherits PeticionLocal(Of DriveFile)
            Private ReadOnly sId As String

            Public Sub New(sId As String)
                Me.sId = sId
            End Sub

            Protected Overrides Function Ejecutar() As DriveFile
                ' Every stored field comes back; the Drive v3 API returns only id, name, mimeType
                ' and kind unless Fields asks for more.
                Return Leer(Of ArchivosGuardados)("Drive.xml").Archivo(sId)
            End Function

            Public Sub Download(destino As Stream)
                Using fs As New FileStream(ArchivosGuardados.RutaContenido(Execute().Id), FileMode.Open, FileAccess.Read)
                    fs.CopyTo(destino)
                End Using
            End Sub
        End Class

        Public Function List() As ListRequest
            Return New ListRequest()
        End Function

        Public Function [Get](fileId As String) As GetRequest
            Return New GetRequest(fileId)
        End Function

        ' Without a stream the entry alone is made (a folder when MimeType says so).
        Public Function Create(body As DriveFile, Optional contenido As Stream = Nothing, Optional contentType As String = Nothing) As PeticionLocal(Of DriveFile)
            ' With content this is still a request run by Execute; the library's Create with a
            ' stream gives a media upload run by Upload instead.
            Return New PeticionLocal(Of DriveFile)(Function() ArchivosGuardados.Cambiar(
                Function(d)
                    body.Id = NuevoId()
                    If body.Parents Is Nothing OrElse body.Parents.Count = 0 Then body.Parents = New List(Of String) From {"root"}
                    If contentType IsNot Nothing Then body.MimeType = contentType
                    body.Trashed = False
                    body.ModifiedTime = Date.Now
                    If contenido IsNot Nothing Then
                        Using fs As New FileStream(ArchivosGuardados.RutaContenido(body.Id), FileMode.Create)
                            contenido.CopyTo(fs)
                            body.Size = fs.Length
                        End Using
                    End If
                    d.Archivos.Add(body)
                    Return body
                End Function))
        End Function

        ' Name, Parents and Trashed of body replace those of the entry where they are set.
        Public Function Update(body As DriveFile, fileId As String) As PeticionLocal(Of DriveFile)
            Return New PeticionLocal(Of DriveFile)(Function() ArchivosGuardados.Cambiar(
                Function(d)
                    Dim fich As DriveFile = d.Archivo(fileId)
                    If body.Name IsNot Nothing Then fich.Name = body.Name
                    ' Parents given in the body replace the entry's here; Drive v3 refuses parents
                    ' in an update body and takes addParents and removeParents instead.
                    If body.Parents IsNot Nothing Then fich.Parents = body.Parents
                    If body.Trashed.HasValue Then fich.Trashed = body.Trashed
                    fich.ModifiedTime = Date.Now
                    Return fich
                End Function))
        End Function

        ' A folder goes with everything inside it.
        Public Function Delete(fileId As String) As PeticionLocal(Of String)
            Return New PeticionLocal(Of String)(Function() ArchivosGuardados.Cambiar(
                Function(d)
                    Dim pendientes As New Queue(Of String)({d.Archivo(fileId).Id})
                    Do While pendientes.Count > 0
                        Dim sId As String = pendientes.Dequeue()
                        For Each hijo In d.Archivos.Where(Function(f) f.Parents IsNot Nothing AndAlso f.Parents.Contains(sId))
                            pendientes.Enqueue(hijo.Id)
                        Next
                        d.Archivos.RemoveAll(Function(f) f.Id = sId)
                        System.IO.File.Delete(ArchivosGuardados.RutaContenido(sId))
                    Loop
                    Return ""
                End Function))
        End Function
    End Class

End Namespace
