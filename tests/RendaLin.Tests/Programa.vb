Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports RendaLin.Suite.II

' The program as its start brings it up: the SQL Server stand-in, Conexiones.xml and the version file
' in place, then frmMain built on a window thread of its own. A timer on that thread acts on the
' windows that open as a user would: it answers message boxes and runs the steps a test queues.
Public Class Programa
    Implements IDisposable

    Public ReadOnly Servidor As New ServidorPruebas
    Public ReadOnly Mensajes As New List(Of String)
    Public ReadOnly Errores As New List(Of String)
    Public MensajesInicio As List(Of String)
    Public Property Respuesta As DialogResult = DialogResult.Yes
    Public Principal As frmMain
    Private ReadOnly pasos As New Queue(Of Func(Of Form, Boolean))
    Private hilo As Thread
    Private Shared ReadOnly Cultura As CultureInfo = CultureInfo.CreateSpecificCulture("es-ES")
    Private pasoFallido As Exception
    Private marshal As Control
    Private sCongelado As String

    Public Sub New()
        Dim sDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        File.WriteAllText(Path.Combine(sDir, "Conexiones.xml"),
            $"<?xml version=""1.0"" encoding=""ISO-8859-1""?><Conexiones><Conexion><ConexionID>1</ConexionID><Empresa>RendaLin</Empresa><Server>127.0.0.1,{Servidor.Puerto}</Server><UseWinAuth>False</UseWinAuth><Login>sa</Login><Password>{ServidorPruebas.Clave}</Password><DbName>RendaLin</DbName></Conexion></Conexiones>")
        File.WriteAllText(Path.Combine(sDir, "UltimoInicio.xml"), Text.RegularExpressions.Regex.Replace(File.ReadAllText(Path.Combine(sDir, "UltimoInicio.xml")), "127\.0\.0\.1,\d+", "127.0.0.1," & Servidor.Puerto))
        Dim sExe As String = Path.Combine(sDir, "RendaLin.Suite.II.exe")
        ' The program looks for its exe beside the host that runs it.
        Dim sJunto As String = Path.Combine(Application.StartupPath, "RendaLin.Suite.II.exe")
        If Not File.Exists(sJunto) Then File.Copy(sExe, sJunto)
        ' The empty workbook shipped beside the exe (the expense close starts each year's book from it).
        File.Copy(Path.Combine(sDir, "nuevo.xlsx"), Path.Combine(Application.StartupPath, "nuevo.xlsx"), True)
        ' The file that the update check's download leaves, with the exe's own version.
        Directory.CreateDirectory("C:/Temp")
        ' The lines' image gallery writes its snapshot to c:/temp as written, another folder than C:/Temp here.
        Directory.CreateDirectory("c:/temp")
        ' The user's desktop, where Mono's file dialog may start (a box that it is missing would stop the dialog).
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        File.WriteAllText("C:/Temp/VersionGPSII.ini", New Scripting.FileSystemObject().GetFileVersion(sJunto) & vbCrLf)
        Dim listo As New ManualResetEventSlim
        hilo = New Thread(Sub()
                              AddHandler Application.ThreadException, Sub(o, e) Errores.Add(e.Exception.ToString())
                              ' As Program.Main does on its thread (set inside an Invoke, Mono undoes it on return).
                              Thread.CurrentThread.CurrentCulture = Cultura
                              Thread.CurrentThread.CurrentUICulture = Cultura
                              marshal = New Control()
                              marshal.CreateControl()
                              Dim h = marshal.Handle
                              Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
                              AddHandler t.Tick, AddressOf Revisar
                              t.Start()
                              ' Message boxes have a timer of their own: Mono fires no timer again while its Tick runs, so a
                              ' box that a step opens is answered by this one.
                              Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                              AddHandler tm.Tick, AddressOf Responder
                              tm.Start()
                              listo.Set()
                              Application.Run()
                          End Sub) With {.IsBackground = True}
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
        listo.Wait()
        Ejecutar(Sub() modInicio.sRutaExeRendaLin = sDir)
        ' The start, as the user does it: a wrong password first, then the first-run user's.
        Entrar("clave mala", "1")
        MensajesInicio = Mensajes.ToList()
    End Sub

    ' Runs the action on the window thread and waits for it (a modal window inside it is answered by the steps).
    Public Sub Ejecutar(accion As Action, Optional nSegundos As Integer = 120)
        Dim ex As Exception = Nothing
        If sCongelado IsNot Nothing Then Throw New TimeoutException("El hilo de ventanas quedó congelado en una prueba anterior: " & sCongelado)
        Errores.Clear()
        Dim r As IAsyncResult = marshal.BeginInvoke(Sub()
                                                       Try
                                                           ' Mono runs the invoked code in the caller's culture.
                                                           Thread.CurrentThread.CurrentCulture = Cultura
                                                           accion()
                                                       Catch e As Exception
                                                           ex = e
                                                       End Try
                                                   End Sub)
        If Not r.AsyncWaitHandle.WaitOne(nSegundos * 1000) Then
            Dim sAbiertas As String = "Abiertas: " & String.Join("; ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & " '" & f.Text & "'"))
            ' A modal window still runs what is invoked; a thread that runs nothing more stops every later test, which then fail at once.
            If Not marshal.BeginInvoke(Sub() Return).AsyncWaitHandle.WaitOne(15000) Then sCongelado = sAbiertas
            Throw New TimeoutException("La ventana no terminó. " & sAbiertas & ". Mensajes: " & String.Join(" | ", Mensajes) & ". Errores: " & String.Join(vbLf, Errores))
        End If
        If ex IsNot Nothing Then Throw New Exception(ex.Message & vbLf & String.Join(vbLf, Errores), ex)
    End Sub

    ' Queues a step: it runs on the first open window for which it returns True.
    Public Sub Cuando(paso As Func(Of Form, Boolean))
        SyncLock pasos
            pasos.Enqueue(paso)
        End SyncLock
    End Sub

    ' Waits for the queued steps to run; those still waiting after nSegundos are dropped.
    Public Function EsperarPasos(Optional nSegundos As Integer = 20) As Boolean
        Dim t As Date = Now.AddSeconds(nSegundos)
        Do While PasosPendientes() > 0 AndAlso Now < t
            Thread.Sleep(100)
        Loop
        SyncLock pasos
            Dim bHechos As Boolean = pasos.Count = 0
            pasos.Clear()
            Dim ex = pasoFallido
            pasoFallido = Nothing
            If ex IsNot Nothing Then Throw New Exception("Un paso falló: " & ex.Message, ex)
            Return bHechos
        End SyncLock
    End Function

    Public Function PasosPendientes() As Integer
        SyncLock pasos
            Return pasos.Count
        End SyncLock
    End Function

    Private Sub Responder(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Visible AndAlso f.GetType().Name.Contains("MessageBox") AndAlso f.DialogResult = DialogResult.None Then
                Dim campo As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Mensajes.Add(If(campo IsNot Nothing, CStr(campo.GetValue(f)), f.Text))
                f.DialogResult = Respuesta
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Revisar(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            ' A box already answered may stay shown a while (one opened inside a paint, as Mono's print preview does).
            If f.GetType().Name.Contains("MessageBox") AndAlso f.DialogResult = DialogResult.None Then Exit Sub
            SyncLock pasos
                Try
                    If pasos.Count > 0 AndAlso pasos.Peek()(f) Then pasos.Dequeue() : Exit Sub
                Catch ex As Exception
                    ' A step that fails is dropped, and EsperarPasos reports it.
                    pasoFallido = ex : pasos.Dequeue() : Exit Sub
                End Try
            End SyncLock
        Next
    End Sub

    ' Closes the windows a test left open (all but the main window), and drops its pending steps.
    Public Sub Recoger()
        EsperarPasos(0)
        Ejecutar(Sub()
                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                         If f IsNot Principal AndAlso f IsNot marshal Then
                             ' Closed as .NET closes it even while the program's wait lock keeps it disabled (Mono would not).
                             f.Enabled = True
                             f.Close()
                         End If
                     Next
                 End Sub)
    End Sub

    ' A value read, or a statement run, on the program's database, with the values as parameters @p0, @p1...
    Public Function Sql(sSql As String, ParamArray valores() As Object) As Object
        Using cn = Servidor.Abrir(), cmd As New SqlClient.SqlCommand(sSql, cn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Clicks the ribbon item and runs the steps queued for the windows that open.
    Public Sub Pulsar(sBoton As String)
        Try
            Ejecutar(Sub() Principal.RibbonControl1.Items(sBoton).PerformClick())
            Assert.True(EsperarPasos(), sBoton & ": " & String.Join(" | ", Mensajes) & String.Join(vbLf, Errores))
        Finally
            Recoger()
        End Try
    End Sub

    ' The document window from the ribbon, through the search window's "new".
    Public Function Nuevo(Of T As Form)(sBoton As String) As T
        Cuando(Function(f)
                   If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                   Dim nb = f.GetType().GetProperty("nbNuevo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                   f.BeginInvoke(Sub() nb.PerformClick())
                   Return True
               End Function)
        Mensajes.Clear()
        Ejecutar(Sub() Principal.RibbonControl1.Items(sBoton).PerformClick())
        Assert.True(EsperarPasos())
        Dim frm As T = Nothing
        Ejecutar(Sub() frm = Application.OpenForms.OfType(Of T).First())
        Return frm
    End Function

    ' A document line typed: the reference and Enter, the quantity and the price, then OK (on a panel not shown: its click itself).
    Public Shared Sub Linea(f As Form, sRef As String, nCantidad As Double, nPrecio As Double)
        Dim r = Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "txtReferencia")
        r.Text = sRef
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(r, {New KeyEventArgs(Keys.Enter)})
        Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "txtCantidad").EditValue = nCantidad
        Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "txtPrecio").EditValue = nPrecio
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Buscar(Of DevExpress.XtraEditors.SimpleButton)(f, "btnOK"), {EventArgs.Empty})
    End Sub

    ' The mail stand-in on a free port, the user's settings pointed at it while the action runs; the messages it kept.
    Public Function Correos(accion As Action) As String()
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smtp-" & Guid.NewGuid().ToString("N"))
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : Dim nPuerto As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Dim sDll = IO.Path.Combine(Servidor.Raiz, "stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll")
        If Not IO.File.Exists(sDll) Then Process.Start("dotnet", $"build ""{Servidor.Raiz}/stubs/SmtpServer""").WaitForExit()
        Dim smtp = Process.Start(New ProcessStartInfo("dotnet", $"""{sDll}"" ""{sDir}"" {nPuerto}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Do Until smtp.StandardOutput.ReadLine().Contains("listening")
            Loop
            Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = nPuerto)
            accion()
            Threading.Thread.Sleep(1000)
            Return If(IO.Directory.Exists(sDir), IO.Directory.GetFiles(sDir, "*.eml").Select(Function(s) IO.File.ReadAllText(s)).ToArray(), {})
        Finally
            smtp.Kill()
            Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = 2525)
        End Try
    End Function

    ' A row picked in a lookup of the window: its list opened, the row chosen, the list closed.
    Public Shared Sub Elegir(f As Form, sLookup As String, sCampo As String, valor As Object)
        Dim slue = Buscar(Of DevExpress.XtraEditors.SearchLookUpEdit)(f, sLookup)
        slue.ShowPopup()
        slue.EditValue = valor
        ' The chosen row focused in the popup view, as the user's click in the list focuses it.
        Dim v = CType(slue.Properties.PopupView, DevExpress.XtraGrid.Views.Grid.GridView)
        v.FocusedRowHandle = v.LocateByValue(sCampo, valor)
        GetType(ComboBox).GetMethod("OnDropDownClosed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slue.Controls.OfType(Of ComboBox)().First(), {EventArgs.Empty})
    End Sub

    ' Clicks the ribbon item and hands its window (the open form of that type) to the action.
    Public Sub EnVentana(Of T As Form)(sBoton As String, accion As Action(Of T))
        Try
            Mensajes.Clear()
            Ejecutar(Sub()
                         Principal.RibbonControl1.Items(sBoton).PerformClick()
                         accion(Application.OpenForms.OfType(Of T).First(Function(f) f.GetType() Is GetType(T)))
                     End Sub)
        Finally
            Recoger()
        End Try
    End Sub

    ' Clicks a button; bDespues: after the step returns, since what it starts may open a modal window.
    Public Shared Sub Clic(f As Control, sBoton As String, Optional bDespues As Boolean = True)
        Dim b = Buscar(Of DevExpress.XtraEditors.SimpleButton)(f, sBoton)
        If bDespues Then Despues(b, Sub() b.PerformClick()) Else b.PerformClick()
    End Sub

    ' Runs the action once the current step returns; what it throws reaches Errores, as the program's own errors do.
    Private Shared Sub Despues(c As Control, accion As Action)
        c.BeginInvoke(Sub()
                          Try
                              accion()
                          Catch ex As Exception
                              Application.OnThreadException(ex)
                          End Try
                      End Sub)
    End Sub

    ' Double-clicks the grid's focused row; bDespues as in Clic.
    Public Shared Sub DobleClic(g As DevExpress.XtraGrid.GridControl, Optional bDespues As Boolean = True)
        Dim t = g.Controls.OfType(Of DataGridView)().First()
        Dim a As Action = Sub() GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
        If bDespues Then Despues(g, a) Else a()
    End Sub

    ' A step for Cuando: in Mono's file dialog, the file's name typed and its button clicked.
    Public Shared Function DialogoFichero(sFichero As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.GetType().Name <> "DialogForm" Then Return False
                   Dim d = f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Select(Function(c) c.GetValue(f)).OfType(Of FileDialog)().First()
                   Dim campo = Function(sCampo As String) GetType(FileDialog).GetField(sCampo, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                   CType(campo("fileNameComboBox"), ComboBox).Text = sFichero
                   CType(campo("openSaveButton"), Button).PerformClick()
                   Return True
               End Function
    End Function

    Public Shared Function Tabla(f As Control, sGrid As String) As DataTable
        Return CType(Buscar(Of DevExpress.XtraGrid.GridControl)(f, sGrid).DataSource, DataTable)
    End Function

    Public Shared Function Buscar(Of T As Control)(raiz As Control, sNombre As String) As T
        ' Designer files that set no Name: the form's own field.
        Dim campo = If(TypeOf raiz Is Form, raiz.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)?.GetValue(raiz), Nothing)
        If TypeOf campo Is T Then Return CType(campo, T)
        For Each c As Control In raiz.Controls
            If c.Name = sNombre AndAlso TypeOf c Is T Then Return CType(c, T)
            Dim r As T = Buscar(Of T)(c, sNombre)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    ' Types into an editor and presses a key there, as the user does (after the step returns, since
    ' what the key starts may open a modal window).
    Public Shared Sub Teclear(ctl As Control, sTexto As String, Optional tecla As Keys = Keys.Enter)
        ctl.Text = sTexto
        Despues(ctl, Sub() ctl.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(tecla)}))
    End Sub

    ' The start's login: the password typed in frmConexionNew's window.
    Public Sub Entrar(ParamArray claves() As String)
        For Each sClave In claves
            Cuando(Function(f)
                       ' Once the start has loaded the user list.
                       If f.Text <> "Control de Acceso a usuarios" OrElse Buscar(Of DevExpress.XtraEditors.ListBoxControl)(f, "listBoxControl").ItemCount = 0 Then Return False
                       Teclear(Buscar(Of Control)(f, "txtClave"), sClave)
                       Return True
                   End Function)
        Next
        Ejecutar(Sub() Principal = New frmMain())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            marshal.BeginInvoke(Sub() Application.ExitThread())
        Catch
        End Try
        Servidor.Dispose()
    End Sub
End Class
