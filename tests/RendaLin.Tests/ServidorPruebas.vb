' Runs a separate database server process for the tests and gives them its port, password and
' connection helpers. The constructor borrows a free loopback port, makes a fresh temporary data
' folder and starts the server with both and the schema file on its command line, then blocks
' until the server's output reports it is listening. Dispose stops the process and deletes the
' folder. The collection definition at the end makes xUnit create one instance for every class in
' the "BD" collection.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' Starts the SQL Server stand-in on a free port of 127.0.0.1, with a new database made from the
' program's schema (RendaLin.Suite.II/BD/EsquemaBD.sql), for the tests that need the database.
Public Class ServidorPruebas
    Implements IDisposable

    Public Const Clave As String = "RendaLin.1"
    Public ReadOnly Puerto As Integer
    Public ReadOnly Raiz As String
    Private ReadOnly proceso As Process
    Private ReadOnly strDirDatos As String

    Public Sub New()
        ' CallerFilePath supplies this source file's build-time path, so Raiz is two folders above
        ' its folder wherever the tests run.
        Raiz = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(FicheroFuente()), "../.."))
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        ' Port 0 asks the system for any free port; the listener is stopped at once so the server
        ' can bind that number.
        l.Start() : Puerto = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
        strDirDatos = Path.Combine(Path.GetTempPath(), "rendalin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strDirDatos)
        ' Built beside the tests (dotnet test --artifacts-path) or in its own folder.
        Dim sDll = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../SqlServer/debug/SqlServer.dll")
        If Not File.Exists(sDll) Then sDll = Path.Combine(Raiz, "stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll")
        Dim sEsquema = Path.Combine(Raiz, "RendaLin.Suite.II/BD/EsquemaBD.sql")
        Dim psi As New ProcessStartInfo("dotnet", $"""{sDll}"" --port {Puerto} --data ""{strDirDatos}"" --user sa --password {Clave} --create RendaLin=""{sEsquema}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        proceso = Process.Start(psi)
        proceso.BeginErrorReadLine()
        Dim sLinea As String
        Do
            sLinea = proceso.StandardOutput.ReadLine()
            ' A Nothing line means standard output closed before any line containing "listening",
            ' so the server ended without starting.
            If sLinea Is Nothing Then Throw New InvalidOperationException("El servidor SQL de pruebas no arrancó")
        Loop Until sLinea.Contains("listening")
        ' Standard output keeps being read in the background, as standard error is, so the server
        ' never blocks on a full pipe.
        Task.Run(Function() proceso.StandardOutput.ReadToEnd())
    End Sub

    Private Shared Function FicheroFuente(<Runtime.CompilerServices.CallerFilePath> Optional sRuta As String = "") As String
        Return sRuta
    End Function

    Public Function CadenaConexion(Optional sClave As String = Clave) As String
        Return $"data source=127.0.0.1,{Puerto};user id=sa;password={sClave};initial catalog=RendaLin"
    End Function

    Public Function Abrir() As SqlConnection
        Dim cn As New SqlConnection(CadenaConexion())
        cn.Open()
        Return cn
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not proceso.HasExited Then proceso.Kill()
            ' Waits up to 5 seconds for the process to end before its data folder is deleted; any
            ' error here is swallowed, so disposal never throws.
            proceso.WaitForExit(5000)
            Directory.Delete(strDirDatos, True)
        Catch
        End Try
    End Sub
End Class

' The test classes that use the database share one server.
<CollectionDefinition("BD")>
Public Class ColeccionBD
    Implements ICollectionFixture(Of ServidorPruebas)
End Class
