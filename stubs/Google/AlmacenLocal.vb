' Stand-in for Google Calendar v3 and Drive v3 (not served here): the common part. Everything is kept
' as XML in a local folder: the appSettings key "CarpetaGoogleLocal" of the program's .config names it,
' otherwise <ApplicationData>/RendaLin/Google. Signing in answers for the local user without the network.
Imports System.IO
Imports System.Threading.Tasks
Imports System.Xml.Serialization
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Auth.OAuth2.Flows
Imports Google.Apis.Auth.OAuth2.Responses

Namespace Google.Apis

    Public Module AlmacenLocal

        Public ReadOnly Property Carpeta As String
            Get
                Dim sCarpeta As String = System.Configuration.ConfigurationManager.AppSettings("CarpetaGoogleLocal")
                If String.IsNullOrEmpty(sCarpeta) Then sCarpeta = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RendaLin", "Google")
                Directory.CreateDirectory(sCarpeta)
                Return sCarpeta
            End Get
        End Property

        Public Function Leer(Of T As New)(sArchivo As String) As T
            Dim sRuta As String = Path.Combine(Carpeta, sArchivo)
            If Not File.Exists(sRuta) Then Return New T()
            Using fs As New FileStream(sRuta, FileMode.Open, FileAccess.Read)
                Return CType(New XmlSerializer(GetType(T)).Deserialize(fs), T)
            End Using
        End Function

        Public Sub Guardar(Of T)(sArchivo As String, obj As T)
            Dim sRuta As String = Path.Combine(Carpeta, sArchivo)
            Using fs As New FileStream(sRuta & ".tmp", FileMode.Create)
                Call New XmlSerializer(GetType(T)).Serialize(fs, obj)
            End Using
            If File.Exists(sRuta) Then File.Delete(sRuta)
            File.Move(sRuta & ".tmp", sRuta)
        End Sub

        Public Function NuevoId() As String
            Return Guid.NewGuid().ToString("N")
        End Function

        ' The account is the local user: a real UserCredential whose token is issued here, not by a server.
        Public Function AutorizarUsuarioLocal(scopes As IEnumerable(Of String)) As UserCredential
            Dim flujo As New GoogleAuthorizationCodeFlow(New GoogleAuthorizationCodeFlow.Initializer With {
                .ClientSecrets = New ClientSecrets With {.ClientId = "local", .ClientSecret = "local"},
                .Scopes = scopes})
            Dim token As New TokenResponse With {.AccessToken = NuevoId(), .TokenType = "Bearer", .ExpiresInSeconds = 3600, .IssuedUtc = DateTime.UtcNow}
            Return New UserCredential(flujo, Environment.UserName, token)
        End Function

    End Module

    ' One call against the local store; Execute runs it, ExecuteAsync runs it on the thread pool.
    Public Class PeticionLocal(Of T)
        Private ReadOnly fnAccion As Func(Of T)

        Public Sub New(Optional fnAccion As Func(Of T) = Nothing)
            Me.fnAccion = fnAccion
        End Sub

        Protected Overridable Function Ejecutar() As T
            Return fnAccion()
        End Function

        Public Function Execute() As T
            SyncLock GetType(AlmacenLocal)
                Return Ejecutar()
            End SyncLock
        End Function

        Public Function ExecuteAsync() As Task(Of T)
            Return Task.Run(Function() Execute())
        End Function
    End Class

End Namespace
