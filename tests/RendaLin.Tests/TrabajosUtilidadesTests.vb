' Drives three utility jobs of the running program from its ribbon, through their own windows:
' deleting customers that have no movements, sending a mailing to a marked customer, and saving
' and reopening a file from the word processor and the spreadsheet. Each test queues window steps
' with Cuando, starts the job with Ejecutar, and asserts that EsperarPasos returned True. It then
' checks the database or the files on disk, and calls Recoger in a Finally. A step returns False
' for any window it does not handle.
Imports RendaLin.Suite.II

<Collection("Programa")>
Public Class TrabajosUtilidadesTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Logs in with "1" only while Principal is Nothing, so a session already open on the
        ' shared Programa is reused.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Eliminar clientes sin movimientos: the customer that no document names is listed, marked and deleted.
    <Fact>
    Public Sub EliminaUnClienteSinMovimientos()
        Using cn = p.Servidor.Abrir()
            ' Customer 9301 is inserted with no document that names it, so the search should list
            ' it as deletable.
            Dim cmd As New SqlClient.SqlCommand("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9301, 'Sin movimientos')", cn)
            cmd.ExecuteNonQuery()
        End Using
        p.Cuando(Function(f)
                     If f.Name <> "frmEliminarClientes" Then Return False
                     Programa.Buscar(Of Button)(f, "btnBuscar").PerformClick()
                     Dim dt = Programa.Tabla(f, "GridDatos")
                     ' The row is marked in the grid's DataTable by its key. If the search did not
                     ' list 9301, indexing (0) throws and the step fails there.
                     dt.Select("numCdCliente=9301")(0)("bolSelected") = True
                     Dim b = Programa.Buscar(Of Button)(f, "btnEliminar")
                     ' BeginInvoke posts the click to the UI thread, so the step returns True
                     ' first and the deletion runs after it.
                     b.BeginInvoke(Sub() b.PerformClick())
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnEliminaCli").PerformClick())
            Assert.True(p.EsperarPasos())
            Dim n As Integer = 1
            ' Polls up to 50 times at 200 ms (about 10 s), because the row may still exist when
            ' the steps end.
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
        ' A fresh folder per run, so only this test's .eml files are found.
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smtp-" & Guid.NewGuid().ToString("N"))
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 makes the system choose a free port. The listener is stopped so the SMTP process
        ' can bind that port.
        l.Start() : Dim nPuerto As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        ' Built beside the tests (when the test project names it) or in its own folder.
        Dim sDll = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../SmtpServer/debug/SmtpServer.dll")
        ' Falls back to the stub's own build output. If that is missing too, the stub is built,
        ' and sDll keeps this path.
        If Not IO.File.Exists(sDll) Then sDll = IO.Path.Combine(p.Servidor.Raiz, "stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll")
        If Not IO.File.Exists(sDll) Then Process.Start("dotnet", $"build ""{p.Servidor.Raiz}/stubs/SmtpServer""").WaitForExit()
        Dim smtp = Process.Start(New ProcessStartInfo("dotnet", $"""{sDll}"" ""{sDir}"" {nPuerto}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Do
                ' Reads the server's output until a line contains "listening". Nothing means its
                ' output ended before that line, so the test stops.
                Dim s = smtp.StandardOutput.ReadLine()
                If s Is Nothing Then Throw New InvalidOperationException("El servidor SMTP no arrancó")
                If s.Contains("listening") Then Exit Do
            Loop
            Using cn = p.Servidor.Abrir()
                Dim cmd As New SqlClient.SqlCommand("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (9302, 'Cliente Mailing', 'mailing@ejemplo.local')", cn)
                cmd.ExecuteNonQuery()
            End Using
            ' The user's SMTP port is set on the UI thread and set back to 2525 in the Finally.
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
                ' The folder may not exist until the first mail arrives, so an empty array stands
                ' for no files.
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

    ' Procesador de textos y hoja de cálculo: what is typed is kept with Ctrl+S (the file asked for, as the new document
    ' has none) and comes back with Ctrl+O in a new window.
    <Theory>
    <InlineData("btnProcesadorTexto", ".rtf")>
    <InlineData("btnHojaCalculo", ".xlsx")>
    Public Sub LoEscritoSeGuardaConCtrlSYSeAbreConCtrlO(sBoton As String, sExt As String)
        ' The extension picks the format written: .rtf for the text window, .xlsx for the
        ' spreadsheet.
        Dim sFichero = IO.Path.Combine(IO.Path.GetTempPath(), "suite-" & Guid.NewGuid().ToString("N") & sExt)
        Dim sLeido As String = Nothing
        p.Mensajes.Clear()
        ' The editor inside the window: the rich text box, or the spreadsheet's cells.
        Dim editor As Func(Of Control, Control) = Function(c) If(TypeOf c Is RichTextBox OrElse TypeOf c Is DataGridView, c, c.Controls.Cast(Of Control).Select(Function(h) editor(h)).FirstOrDefault(Function(h) h IsNot Nothing))
        ' Takes the last open form holding an editor, which is the window the ribbon item just
        ' opened.
        Dim abrir = Function() editor(Application.OpenForms.Cast(Of Form).Last(Function(f) editor(f) IsNot Nothing))
        ' Mono's file dialog: the file's name typed and its button clicked.
        Dim dialogo = Programa.DialogoFichero(sFichero)
        Try
            ' The first pass saves with Ctrl+S, and the second opens with Ctrl+O in a new window.
            ' Each pass asks for the file, so the dialog step is queued again.
            For Each tecla In {Keys.S, Keys.O}
                p.Cuando(dialogo)
                p.Ejecutar(Sub()
                               p.Principal.RibbonControl1.Items(sBoton).PerformClick()
                               Dim c = abrir()
                               ' The text is written only on the save pass. On the open pass the
                               ' editor's content must come from the file.
                               If tecla = Keys.S AndAlso TypeOf c Is RichTextBox Then c.Text = "Texto 9320"
                               If tecla = Keys.S AndAlso TypeOf c Is DataGridView Then CType(c, DataGridView).Rows(0).Cells(0).Value = "Texto 9320"
                               Programa.Teclear(c, c.Text, Keys.Control Or tecla)
                           End Sub)
                Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
                If tecla = Keys.S Then p.Recoger()
            Next
            p.Ejecutar(Sub()
                           Dim c = abrir()
                           sLeido = If(TypeOf c Is RichTextBox, c.Text, CStr(CType(c, DataGridView).Rows(0).Cells(0).Value))
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Assert.True(IO.File.Exists(sFichero))
        ' Trim keeps surrounding whitespace in the loaded text from failing the comparison.
        Assert.Equal("Texto 9320", sLeido.Trim())
    End Sub
End Class
