Imports RendaLin.Suite.II

<Collection("Programa")>
Public Class TrabajosUtilidadesTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Eliminar clientes sin movimientos: the customer that no document names is listed, marked and deleted.
    <Fact>
    Public Sub EliminaUnClienteSinMovimientos()
        Using cn = p.Servidor.Abrir()
            Dim cmd As New SqlClient.SqlCommand("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9301, 'Sin movimientos')", cn)
            cmd.ExecuteNonQuery()
        End Using
        p.Cuando(Function(f)
                     If f.Name <> "frmEliminarClientes" Then Return False
                     Programa.Buscar(Of Button)(f, "btnBuscar").PerformClick()
                     Dim dt = Programa.Tabla(f, "GridDatos")
                     dt.Select("numCdCliente=9301")(0)("bolSelected") = True
                     Dim b = Programa.Buscar(Of Button)(f, "btnEliminar")
                     b.BeginInvoke(Sub() b.PerformClick())
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnEliminaCli").PerformClick())
            Assert.True(p.EsperarPasos())
            Dim n As Integer = 1
            For i = 1 To 50
                Using cn = p.Servidor.Abrir()
                    n = CInt(New SqlClient.SqlCommand("SELECT COUNT(*) FROM Clientes WHERE numCdCliente=9301", cn).ExecuteScalar())
                End Using
                If n = 0 Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.Equal(0, n)
        Finally
            p.Recoger()
        End Try
    End Sub

    ' Mailing: the mail goes to the marked customer through the user's SMTP server (the stand-in).
    <Fact>
    Public Sub ElMailingEnviaElCorreoAlClienteMarcado()
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smtp-" & Guid.NewGuid().ToString("N"))
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : Dim nPuerto As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        ' Built beside the tests (when the test project names it) or in its own folder.
        Dim sDll = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../SmtpServer/debug/SmtpServer.dll")
        If Not IO.File.Exists(sDll) Then sDll = IO.Path.Combine(p.Servidor.Raiz, "stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll")
        If Not IO.File.Exists(sDll) Then Process.Start("dotnet", $"build ""{p.Servidor.Raiz}/stubs/SmtpServer""").WaitForExit()
        Dim smtp = Process.Start(New ProcessStartInfo("dotnet", $"""{sDll}"" ""{sDir}"" {nPuerto}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Do
                Dim s = smtp.StandardOutput.ReadLine()
                If s Is Nothing Then Throw New InvalidOperationException("El servidor SMTP no arrancó")
                If s.Contains("listening") Then Exit Do
            Loop
            Using cn = p.Servidor.Abrir()
                Dim cmd As New SqlClient.SqlCommand("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (9302, 'Cliente Mailing', 'mailing@ejemplo.local')", cn)
                cmd.ExecuteNonQuery()
            End Using
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = nPuerto)
            p.Cuando(Function(f)
                         If f.Name <> "frmMailingNew" Then Return False
                         Dim dt = Programa.Tabla(f, "GridDestinatarios")
                         dt.Select("numCodigo=9302")(0)("bolSelected") = True
                         Programa.Buscar(Of Control)(f, "txtAsunto").Text = "Oferta de prueba"
                         Programa.Buscar(Of Control)(f, "memCuerpo").Text = "Texto del mailing"
                         Dim b = Programa.Buscar(Of Button)(f, "btnEnviar")
                         b.BeginInvoke(Sub() b.PerformClick())
                         Return True
                     End Function)
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnMailing").PerformClick())
            Assert.True(p.EsperarPasos())
            Dim sCorreo As String = Nothing
            For i = 1 To 100
                Dim a = If(IO.Directory.Exists(sDir), IO.Directory.GetFiles(sDir, "*.eml"), {})
                If a.Length > 0 Then sCorreo = IO.File.ReadAllText(a(0)) : Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.NotNull(sCorreo)
            Assert.Contains("mailing@ejemplo.local", sCorreo)
            Assert.Contains("Oferta de prueba", sCorreo)
        Finally
            If Not smtp.HasExited Then smtp.Kill()
            p.Recoger()
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = 2525)
        End Try
    End Sub
End Class
