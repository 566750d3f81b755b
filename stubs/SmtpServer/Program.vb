' Stand-in for the mail server the user's settings name (sSMTP / nPuerto): a small SMTP server on 127.0.0.1,
' without TLS, that accepts any AUTH LOGIN/PLAIN and keeps each message received as a .eml file.
' Use: SmtpServer <folder> [port, 2525 by default]
Module Program

    Private sCarpeta As String
    Private nMensaje As Integer

    Sub Main(args As String())
        If args.Length < 1 Then
            Console.Error.WriteLine("Use: SmtpServer <folder> [port]")
            Environment.Exit(2)
        End If
        sCarpeta = Directory.CreateDirectory(args(0)).FullName
        Dim nPuerto As Integer = If(args.Length > 1, CInt(args(1)), 2525)
        Dim escucha As New TcpListener(IPAddress.Loopback, nPuerto)
        escucha.Start()
        Console.WriteLine("SMTP listening on 127.0.0.1:" & nPuerto & ", messages to " & sCarpeta)
        Do
            Dim cliente As TcpClient = escucha.AcceptTcpClient()
            Task.Run(Sub() Atender(cliente))
        Loop
    End Sub

    Private Sub Atender(cliente As TcpClient)
        Try
            Using conexion As TcpClient = cliente, flujo As NetworkStream = conexion.GetStream(),
                  lector As New StreamReader(flujo, New UTF8Encoding(False)),
                  escritor As New StreamWriter(flujo, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                Dim sRemite As String = ""
                Dim lstDestinos As New List(Of String)
                escritor.WriteLine("220 localhost SMTP ready")
                Do
                    Dim sLinea As String = lector.ReadLine()
                    If sLinea Is Nothing Then Exit Do
                    Dim sOrden As String = sLinea.Split(" "c)(0).ToUpperInvariant()
                    ' Commands are taken in any order, so DATA with no MAIL or RCPT is stored too,
                    ' where an SMTP server answers 503 to a command out of sequence.
                    Select Case sOrden
                        Case "EHLO"
                            escritor.WriteLine("250-localhost" & vbCrLf & "250-AUTH LOGIN PLAIN" & vbCrLf & "250 8BITMIME")
                        Case "HELO"
                            escritor.WriteLine("250 localhost")
                        Case "AUTH"
                            Dim partes As String() = sLinea.Split(" "c)
                            If partes(1).ToUpperInvariant() = "LOGIN" Then
                                If partes.Length < 3 Then
                                    escritor.WriteLine("334 VXNlcm5hbWU6")
                                    lector.ReadLine()
                                End If
                                escritor.WriteLine("334 UGFzc3dvcmQ6")
                                lector.ReadLine()
                            ElseIf partes.Length < 3 Then
                                escritor.WriteLine("334 ")
                                lector.ReadLine()
                            End If
                            escritor.WriteLine("235 2.7.0 Authentication successful")
                        Case "MAIL"
                            sRemite = Direccion(sLinea)
                            lstDestinos.Clear()
                            escritor.WriteLine("250 OK")
                        Case "RCPT"
                            lstDestinos.Add(Direccion(sLinea))
                            escritor.WriteLine("250 OK")
                        Case "DATA"
                            escritor.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim sb As New StringBuilder()
                            sb.Append("X-Sender: " & sRemite & vbCrLf)
                            For Each sDestino As String In lstDestinos
                                sb.Append("X-Receiver: " & sDestino & vbCrLf)
                            Next
                            Do
                                sLinea = lector.ReadLine()
                                ' When the connection closes in the middle of DATA, the lines read
                                ' so far are still saved as a message; an SMTP server discards a
                                ' message not ended by the lone dot.
                                If sLinea Is Nothing OrElse sLinea = "." Then Exit Do
                                sb.Append(If(sLinea.StartsWith(".."), sLinea.Substring(1), sLinea) & vbCrLf)
                            Loop
                            Dim sArchivo As String = Path.Combine(sCarpeta, Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Threading.Interlocked.Increment(nMensaje) & ".eml")
                            File.WriteAllText(sArchivo, sb.ToString(), New UTF8Encoding(False))
                            Console.WriteLine("Kept " & sArchivo & " from " & sRemite & " to " & String.Join(", ", lstDestinos))
                            escritor.WriteLine("250 OK queued")
                        Case "RSET"
                            sRemite = ""
                            lstDestinos.Clear()
                            escritor.WriteLine("250 OK")
                        Case "NOOP"
                            escritor.WriteLine("250 OK")
                        Case "QUIT"
                            escritor.WriteLine("221 Bye")
                            Exit Do
                        Case "STARTTLS"
                            escritor.WriteLine("454 4.7.0 TLS not available")
                        Case Else
                            escritor.WriteLine("502 5.5.2 Command not recognized")
                    End Select
                Loop
            End Using
        Catch ex As IOException
            ' The client went away.
        End Try
    End Sub

    ' The address between < > of "MAIL FROM:<x>" / "RCPT TO:<x>".
    Private Function Direccion(sLinea As String) As String
        Dim nIni As Integer = sLinea.IndexOf("<"c)
        Dim nFin As Integer = sLinea.IndexOf(">"c)
        If nIni < 0 OrElse nFin < nIni Then Return sLinea.Substring(sLinea.IndexOf(":"c) + 1).Trim()
        Return sLinea.Substring(nIni + 1, nFin - nIni - 1)
    End Function

End Module
