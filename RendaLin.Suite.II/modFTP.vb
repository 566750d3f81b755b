' Talks to a remote FTP server to check whether the sCifEmp value stored in ConfiguracionGeneral
' appears in a downloaded access list, and to download update executables and a news spreadsheet
' into C:\Temp. ComprobarLicencia relies on DescargarArchivo writing the list to
' C:\Temp\AccesosGPSII.ini before it opens that same path, and deletes the file when done. The two
' binary downloads stream the response into a local file in fixed chunks and show any error
' through objMsgBoxVoz instead of throwing. DescargarArchivo and ComprobarLicencia have no
' handler, so their exceptions reach the caller.
Imports DevExpress.XtraEditors

Module modFTP
    Public Sub ComprobarLicencia()
        Dim linea, strDatFile, MyCif As String

        DescargarArchivo("ftp://usuario%40actualizaciones.example@actualizaciones.example/ActualizacionGPSII/AccesosGPSII.ini", "usuario@actualizaciones.example", "<FTP_PASSWORD>", "C:\Temp")

        ' The flag defaults to "NO" so that an empty list or a list with no matching line leaves
        ' sLicencia off; it becomes "SI" only on a match.
        objConfiguracion.struConfiGeneral.sLicencia = "NO"

        MyCif = objFunciones.Vinculo("ConfiguracionGeneral", "sCifEmp", "id", "1", 0, 1, "")
        Using sr As New System.IO.StreamReader("C:\Temp\AccesosGPSII.ini")
            ' The loop ends when ReadLine returns Nothing at end of file, or earlier on a match.
            Do
                linea = sr.ReadLine()
                If linea IsNot Nothing Then
                    ' Only the first nine characters of each line are compared with MyCif, so
                    ' anything after them on the line is ignored.
                    If MyCif = Left(linea, 9) Then
                        strDatFile = Left(linea, 13)
                        ' On the first match the database field strFtp is set to 'SI' and the loop
                        ' exits, so later lines are not read.
                        objFunciones.ExecuteSql("UPDATE ConfiguracionGeneral SET strFtp='SI'")
                        objConfiguracion.struConfiGeneral.sLicencia = "SI"
                        Exit Do
                    Else
                        objConfiguracion.struConfiGeneral.sLicencia = "NO"
                    End If
                    linea = ""
                End If
            Loop While linea IsNot Nothing
            sr.Close()
        End Using

        ' The downloaded list is deleted after the check, so each call fetches it afresh.
        Kill("C:\Temp\AccesosGPSII.ini")

    End Sub

    Public Sub DescargarActualizacion(Optional bTodo As Boolean = False)
        Dim ficFTP = ""
        Dim ficheroLocal = ""

        ' bTodo True fetches InstalableGPSII.exe, otherwise Actu_EXE_DLL_GPSII.exe; both come from
        ' the same remote folder.
        If bTodo = False Then
            ficheroLocal = "C:\Temp\Actu_EXE_DLL_GPSII.exe"
            ficFTP = "Actu_EXE_DLL_GPSII.exe"
        Else
            ficheroLocal = "C:\Temp\InstalableGPSII.exe"
            ficFTP = "InstalableGPSII.exe"
        End If

        Dim url = "ftp://usuario%40actualizaciones.example@actualizaciones.example/ActualizacionGPSII/" & ficFTP
        Dim ftp = CType(Net.WebRequest.Create(url), Net.FtpWebRequest)
        ftp.Credentials = New Net.NetworkCredential("usuario@actualizaciones.example", "<FTP_PASSWORD>")

        ftp.KeepAlive = False
        ' Binary mode keeps the executable's bytes unchanged, and KeepAlive False drops the
        ' connection after this single download.
        ftp.UseBinary = True
        ftp.Method = Net.WebRequestMethods.Ftp.DownloadFile
        Try
            Using response As Net.FtpWebResponse = ftp.GetResponse()
                Using responseStream As IO.Stream = response.GetResponseStream()
                    ' FileMode.Create overwrites any earlier download at the same path.
                    Using fs As New IO.FileStream(ficheroLocal, IO.FileMode.Create)
                        Dim buffer As Byte() = New Byte(2047) {}
                        Dim read As Integer = 0

                        Do

                            ' Each pass copies up to 2048 bytes; Read returns 0 only at end of
                            ' stream, so the last pass writes nothing and the loop ends.
                            read = responseStream.Read(buffer, 0, buffer.Length)
                            fs.Write(buffer, 0, read)
                        Loop While Not read = 0

                        responseStream.Close()
                        fs.Flush()
                        fs.Close()
                    End Using

                    responseStream.Close()
                End Using

                response.Close()
            End Using

        Catch ex As Exception
            ' Any failure is shown to the user with its message and is not rethrown.
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try
    End Sub
    Public Sub DescargarNovedades()
        ' Uses the same chunked binary download as DescargarActualizacion, but for one fixed
        ' spreadsheet file.
        Dim ficheroLocal = "C:\Temp\NovedadesGPSII.xls"
        Dim ficFTP = "NovedadesGPSII.xls"

        Dim url = "ftp://usuario%40actualizaciones.example@actualizaciones.example/ActualizacionGPSII/" & ficFTP
        Dim ftp = CType(Net.WebRequest.Create(url), Net.FtpWebRequest)
        ftp.Credentials = New Net.NetworkCredential("usuario@actualizaciones.example", "<FTP_PASSWORD>")

        ftp.KeepAlive = False
        ftp.UseBinary = True
        ftp.Method = Net.WebRequestMethods.Ftp.DownloadFile
        Try
            Using response As Net.FtpWebResponse = ftp.GetResponse()
                Using responseStream As IO.Stream = response.GetResponseStream()
                    Using fs As New IO.FileStream(ficheroLocal, IO.FileMode.Create)
                        Dim buffer As Byte() = New Byte(2047) {}
                        Dim read As Integer = 0

                        Do

                            read = responseStream.Read(buffer, 0, buffer.Length)
                            fs.Write(buffer, 0, read)
                        Loop While Not read = 0

                        responseStream.Close()
                        fs.Flush()
                        fs.Close()
                    End Using

                    responseStream.Close()
                End Using

                response.Close()
            End Using

        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try

    End Sub

    Public Sub DescargarArchivo(ficFTP As String, user As String, pass As String, dirLocal As String)

        ' Unlike the chunked downloads, the whole response is read into memory as text and
        ' rewritten with the system default encoding.
        Dim ftpWebRq As System.Net.FtpWebRequest = System.Net.WebRequest.Create(ficFTP)

        Dim credencial As New System.Net.NetworkCredential(user, pass)
        ftpWebRq.Credentials = credencial
        ftpWebRq.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

        Using response As System.Net.WebResponse = ftpWebRq.GetResponse()
            Using reader As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())
                Dim content As String = reader.ReadToEnd()

                ' The local name is the URL's last segment; for example, a URL ending in
                ' /ActualizacionGPSII/AccesosGPSII.ini with dirLocal C:\Temp gives
                ' C:\Temp\AccesosGPSII.ini, the path ComprobarLicencia opens.
                Dim writePath = System.IO.Path.Combine(dirLocal, System.IO.Path.GetFileName(ficFTP))

                ' The False argument turns off append, so any existing file at writePath is
                ' overwritten.
                Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(writePath, False, System.Text.Encoding.Default)
                    writer.Write(content)
                    writer.Close()
                End Using
                reader.Close()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Requests the detailed listing of the FTP directory at dir and prints the raw text to the
    ''' console.
    ''' </summary>
    Private Sub listarFTP(dir As String, user As String, pass As String)
        Dim ftpWebRq As System.Net.FtpWebRequest = System.Net.WebRequest.Create(dir)
        Dim credencial As New System.Net.NetworkCredential(user, pass)
        ftpWebRq.Credentials = credencial
        ftpWebRq.Method = System.Net.WebRequestMethods.Ftp.ListDirectoryDetails

        ftpWebRq.Method = System.Net.WebRequestMethods.Ftp.ListDirectoryDetails
        Dim reader As System.IO.StreamReader = New System.IO.StreamReader(ftpWebRq.GetResponse().GetResponseStream())
        Dim content As String = reader.ReadToEnd()
        Console.WriteLine(content)
        reader.Close()
    End Sub

End Module
