' Holds the application-wide shared state and the start-up helpers: one connection string, one
' connection and command, the main form and many helper objects, all kept as module fields that
' every other part of the program can reach. CargarUsuario and CargarConfiguracionGeneral each
' copy one database row into objConfiguracion, and later calls read from it; for example,
' AbrirFrmWait shows a custom wait image only after the user row has supplied a path. The wait
' helpers keep the overlay handle in the shared Overlay field, so each open call has to be paired
' with its matching close call. ExecuteSqlConSqlDependency starts query notification once per
' process, tracked by the bstart flag, and returns a dependency bound to a query it has just run.
Imports DevExpress.XtraBars.Alerter
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.ToastNotifications
Imports System.Security.Permissions

Module modInicio
    'Declaraciones para limitar la memoria máxima de la applicación 
    Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal procHandle As IntPtr, ByVal min As Int32, ByVal max As Int32) As Boolean

    Public Const strVersionBD As String = "0.2.2.5"

    ''' <summary>
    ''' Used by SqlDependency.Start, so it has to name the same database that the Conexion
    ''' connection points to; the notification listener is started against this string.
    ''' </summary>
    Public sConexionString As String
    ''' <summary>
    ''' ExecuteSqlConSqlDependency builds its commands from this connection and runs a reader
    ''' without opening it, so the connection must already be open when that method is called.
    ''' </summary>
    Public Conexion As New SqlConnection
    Public cmd As New SqlCommand
    Public dr As SqlDataReader

    Public sProvider As String
    Public sqlIni As SqlDbConfi

    ''' <summary>
    ''' Captured once, when the module initializes.
    ''' </summary>
    Public sRutaExeRendaLin As String = Application.StartupPath
    ''' <summary>
    ''' Field initializers in a module run together on the first use of any module member, so
    ''' frmPrincipal and every helper created with New below exist before any method here runs. The
    ''' overlays and the CRM form are parented to this instance.
    ''' </summary>
    Public frmPrincipal As New frmMain("")
    Public objFunciones As New Funciones.clsFunciones
    Public objBloqueos As New Funciones.clsBloqueosvr

    Public objDesignerGridBand As New Funciones.clsDesignerGridBand
    Public objActuGridControl As New Funciones.clsActualizaGridControl

    Public objControlcambios As New Funciones.clsControlCambios
    Public objSuite As New Funciones.clsSuite
    Public objInformes As New Informes.clsInformes

    Public clsColorearRejilla As clsEventosBANDEDGRID
    Public clsColorearRejillaGrid As clsEventosGRIDVIEW
    Public objSlueGrid As New Funciones.clsSlueGrid
    Public objMsgBoxVoz As New Funciones.clsMsgBoxVoz
    Public objConfiguracion As New Funciones.Configuraciones

    Public objProcesoKeyDownForm As New Funciones.clsBusquedasForm
    Public objAuxiliares As New Auxiliares.clsAuxiliares
    Public objDisponibilidad As New Funciones.clsDisponibilidad
    Public objOrdenCarga As New Funciones.clsOrdenCarga
    Public objGoogleCalendario As New clsGestionCalendarioGoogle()
    Public objGoogleDrive As New clsGoogleDriveClass()

    ''' <summary>
    ''' Holds the handle of the one overlay opened last; opening another overlay before closing this
    ''' one overwrites the field, and only the newer overlay can then be closed through it.
    ''' </summary>
    Public Overlay As IOverlaySplashScreenHandle = Nothing

    Public objBuscarGrid As New Funciones.clsBuscarGrid
    Public objAvisosAlquiler As New Funciones.clsAvisosAlquiler
    Public objEnviarEmails As New Funciones.clsEnvioEmails

    Private notificationsTimer As System.Windows.Forms.Timer
    Private alertControl As AlertControl
    Private notificationManager As New ToastNotificationsManager

    Public bCerrarSinPregunta As Boolean
    Public bNuevoDocumento As Boolean
    ''' <summary>
    ''' Becomes True after the first successful SqlDependency.Start, so later calls skip starting
    ''' the listener again.
    ''' </summary>
    Public bstart As Boolean
    ''' <summary>
    ''' True while AbrirFrmEspereConBloqueo has the other forms disabled; DesbloquearFormularios
    ''' sets it back to False.
    ''' </summary>
    Public bNoActivatedForm As Boolean

    ''' <summary>
    ''' Runs lSql once so that SQL Server registers a change subscription for it, then returns the
    ''' SqlDependency whose OnChange event callers subscribe to. It returns Nothing when the
    ''' permission demand fails, so callers have to test the result before attaching a handler.
    ''' </summary>
    Public Function ExecuteSqlConSqlDependency(ByVal lSql As String) As SqlDependency

        'Return Nothing if the user is not allowed to use SqlDependency according to.
        'the security tab in CASPOL
        If DoesUserHavePermission() = False Then Return Nothing

        'Start the SqlCacheDepency and enlist
        If bstart = False Then SqlDependency.Start(sConexionString)
        ' Reached only when Start did not throw, so a failed start is tried again on the next
        ' call.
        bstart = True

        Using comand As SqlCommand = Conexion.CreateCommand()

            'Standard ADO.NET 1.0 - 3.0 code
            comand.CommandType = Data.CommandType.Text
            comand.CommandText = lSql

            comand.Notification = Nothing

            Dim dependencia As SqlDependency
            ' The dependency has to be created before the command runs, because the subscription
            ' is registered with the server only when the command executes.
            dependencia = New SqlDependency(comand)

            ' The reader is opened and closed straight away: the rows are never read, and the
            ' execution alone registers the subscription.
            Using oReader As SqlDataReader = comand.ExecuteReader
            End Using

            Return dependencia

        End Using
    End Function

    ''' <summary>
    ''' Demands unrestricted SqlClientPermission; an exception of any type from the demand is
    ''' treated as no permission and gives False.
    ''' </summary>
    Private Function DoesUserHavePermission() As Boolean

        Try
            Dim perm As SqlClientPermission = New SqlClientPermission(PermissionState.Unrestricted)
            perm.Demand()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Has no check of its own and gives True on every call.
    ''' </summary>
    Function ControlLicencia() As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Shows the CRM event nIdEvento in the default instance of frmCRM_II. When QuitarNuloN yields
    ''' 0 for the id, nothing happens. If a form titled "Eventos C.R.M." is already open, only its
    ''' navigation page changes; otherwise the form is shown as an MDI child of frmPrincipal behind
    ''' the blocking overlay, and then the event is loaded.
    ''' </summary>
    Public Sub AbrirCRM(ByVal nIdEvento As Long)
        If objFunciones.QuitarNuloN(nIdEvento) = 0 Then
            Exit Sub
        End If
        Dim bYaAbierto As Boolean
        bYaAbierto = modAbrirForms.GetOpenFormTitles("Eventos C.R.M.")
        ' Both fields are set before the branch, so the form holds them whether it is shown now or
        ' is already open.
        frmCRM_II.bCargaDesdeFuera = True
        frmCRM_II.nIdEvento = nIdEvento
        If bYaAbierto Then
            ' On this path CargaEvento is not called here, so loading the event is left to
            ' frmCRM_II.
            frmCRM_II.NavigationMAIN.SelectedPageIndex = 1
        Else
            ' While Show runs, every open form except frmMain is disabled;
            ' CerrarFrmEspereConBloqueo enables them again before the event is loaded.
            Call AbrirFrmEspereConBloqueo()
            frmCRM_II.MdiParent = frmPrincipal
            frmCRM_II.Show()
            Call CerrarFrmEspereConBloqueo()

            ' Set after Show and just before CargaEvento, which loads with the values set here.
            frmCRM_II.bMoverFrame = True
            frmCRM_II.nIdEvento = nIdEvento
            Call frmCRM_II.CargaEvento(True, False)
        End If
        frmCRM_II.Focus()


        Exit Sub
    End Sub
    ''' <summary>
    ''' Turns a free-form phone number into a WhatsApp click-to-chat URL and opens it with
    ''' Process.Start. An empty string returns at once, and because Nothing equals "" in a Visual
    ''' Basic string comparison, Nothing returns too.
    ''' </summary>
    Public Sub EnviarWhatsappWeb(ByVal sMovil As String)
        If sMovil = "" Then
            Exit Sub
        End If

        Dim sTelefono As String
        sTelefono = sMovil
        ' The country prefix is dropped when the trimmed input starts with "+", because the digits
        ' then already carry their own country code.
        Dim sPrefijo As String = "34"
        If sTelefono.Trim.StartsWith("+") Then sPrefijo = ""

        ' Separators, brackets and "+" are removed one at a time; characters not listed here, such
        ' as tabs, commas or other punctuation, stay in the number.
        sTelefono = Replace(sTelefono, " ", "")
        sTelefono = Replace(sTelefono, "-", "")
        sTelefono = Replace(sTelefono, "/", "")
        sTelefono = Replace(sTelefono, ".", "")
        sTelefono = Replace(sTelefono, "(", "")
        sTelefono = Replace(sTelefono, ")", "")
        sTelefono = Replace(sTelefono, "ñ", "")
        sTelefono = Replace(sTelefono, "Ñ", "")
        sTelefono = Replace(sTelefono, "+", "")

        Dim i As Integer

        ' Codes 65 to 90 are A to Z and 97 to 122 are a to z, so every unaccented ASCII letter is
        ' removed; accented letters other than ñ and Ñ remain.
        For i = 65 To 90
            sTelefono = Replace(sTelefono, Chr(i), "")
        Next

        For i = 97 To 122
            sTelefono = Replace(sTelefono, Chr(i), "")
        Next

        ' Country code 34 is prepended unless the number began with a plus sign. Example: "(600) 11-22-33" becomes "600112233", and
        ' the URL ends in phone=34600112233.
        sTelefono = "https://api.whatsapp.com/send?phone=" & sPrefijo & sTelefono
        Call Process.Start(sTelefono)

    End Sub
    ''' <summary>
    ''' Non-blocking form of the wait overlay: the other forms stay enabled. Close it with
    ''' CerrarFrmEspere.
    ''' </summary>
    Public Sub AbrirFrmEspere()
        Overlay = AbrirFrmWait()
    End Sub

    Public Sub CerrarFrmEspere()
        CerrarFrmWait(Overlay)
    End Sub

    ''' <summary>
    ''' Disables every open form except the one named frmMain, pumps pending messages so the
    ''' disabled state is painted, and then shows the overlay. If showing the overlay throws, the
    ''' forms are enabled again and the exception is rethrown, so a failed overlay does not leave
    ''' them disabled.
    ''' </summary>
    Public Sub AbrirFrmEspereConBloqueo()
        bNoActivatedForm = True
        Dim i As Integer
        For i = 0 To Application.OpenForms.Count - 1
            ' The main form is recognized by its Name, not by a reference to frmPrincipal.
            If Application.OpenForms(i).Name <> "frmMain" Then
                Application.OpenForms(i).Enabled = False
            End If
        Next
        ' DoEvents lets queued messages, including pending clicks, run before the overlay appears;
        ' by then they reach forms that are already disabled.
        Call Application.DoEvents()
        Try
            Overlay = AbrirFrmWait()
        Catch
            DesbloquearFormularios()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Closes the overlay first and then enables the forms; when Overlay is Nothing, only the
    ''' enabling takes place.
    ''' </summary>
    Public Sub CerrarFrmEspereConBloqueo()
        CerrarFrmWait(Overlay)
        DesbloquearFormularios()
    End Sub

    Private Sub DesbloquearFormularios()
        Dim i As Integer
        For i = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "frmMain" Then
                Application.OpenForms(i).Enabled = True
            End If
        Next
        bNoActivatedForm = False
    End Sub

    ''' <summary>
    ''' Shows a DevExpress overlay over frmPrincipal at 0.7 opacity and returns its handle; when the
    ''' user's configuration holds a wait-image path, that file is loaded and shown inside the
    ''' overlay. A path that cannot be opened makes the FileStream throw before any overlay appears.
    ''' </summary>
    Private Function AbrirFrmWait()
        If objConfiguracion.struConfiUsuarios.RutaImagenEspera <> "" Then
            Dim Origen As String = objConfiguracion.struConfiUsuarios.RutaImagenEspera
            Dim imagFoto As Image
            Using imFOto As New IO.FileStream(Origen, IO.FileMode.Open)
                Using imgLeida As Image = Image.FromStream(imFOto)
                    ' The image is copied into a new Bitmap so that both the stream and the
                    ' decoded image can be disposed here; an Image created from a stream needs
                    ' that stream to stay open for as long as the image lives.
                    imagFoto = New Bitmap(imgLeida)
                End Using
            End Using

            Dim Options As New OverlayWindowOptions(opacity:=0.7R, image:=imagFoto)
            Dim handle As IOverlaySplashScreenHandle = SplashScreenManager.ShowOverlayForm(frmPrincipal, Options)
            Return handle
        Else
            Dim Options As New OverlayWindowOptions(opacity:=0.7R)
            Dim handle As IOverlaySplashScreenHandle = SplashScreenManager.ShowOverlayForm(frmPrincipal, Options)
            Return handle
        End If
    End Function

    ''' <summary>
    ''' Does nothing when the handle is Nothing. The handle is passed by value, so the shared
    ''' Overlay field still refers to it after it has been disposed.
    ''' </summary>
    Private Function CerrarFrmWait(handle As IOverlaySplashScreenHandle)
        If Not handle Is Nothing Then
            SplashScreenManager.CloseOverlayForm(handle)
            handle.Dispose()
        End If
    End Function
    ''' <summary>
    ''' Copies each argument into the field of the same role on a new frmBancos, shows the form
    ''' modally, and disposes it once the dialog closes; the caller waits until then.
    ''' </summary>
    Public Sub CargarBancos(ByVal sTabla As String, ByVal Id As String, ByVal nId As Long, ByVal sTipoInciden As String, ByVal sNomRegistro As String,
                         ByVal sArticulo As String, ByVal nCodigo As Long, ByVal sNombre As String, ByVal sFiltro As String, ByVal frmQueLlama As Object)
        Dim frmBan As New frmBancos
        frmBan.sNomTabla = sTabla
        frmBan.nIdTabla = Id
        frmBan.sTipoDocInciden = sTipoInciden
        frmBan.sNombreDelRegistro = sNomRegistro
        frmBan.nCodigo = nCodigo
        frmBan.nId = nId
        frmBan.sNombre = sNombre
        frmBan.sFiltro = sFiltro
        frmBan.sEl_La = sArticulo
        frmBan.frmQueMeLlama = frmQueLlama
        Call frmBan.ShowDialog()
        frmBan.Dispose()
    End Sub

    ''' <summary>
    ''' Follows the same pattern as CargarBancos, with one more argument. Id is also stored in
    ''' txtnId.Tag and sIdCodigo in txtCodCliPro.Tag, and both are set before ShowDialog so the
    ''' form's load code can read them.
    ''' </summary>
    Public Sub CargarDomicilios(ByVal sTabla As String, ByVal Id As String, ByVal nId As Long, ByVal sTipoInciden As String, ByVal sNomRegistro As String,
                             ByVal sArticulo As String, ByVal nCodigo As Long, ByVal sNombre As String, ByVal sFiltro As String, ByVal sIdCodigo As String,
                             ByVal frmQueLlama As Object)
        Dim frmDomi As New frmDomicilios
        frmDomi.sNomTabla = sTabla
        frmDomi.nIdTabla = Id
        frmDomi.sTipoDocInciden = sTipoInciden
        frmDomi.sNombreDelRegistro = sNomRegistro
        frmDomi.nCodigo = nCodigo
        frmDomi.nId = nId
        frmDomi.txtnId.Tag = Id
        frmDomi.sNombre = sNombre
        frmDomi.sFiltro = sFiltro
        frmDomi.sEl_La = sArticulo
        frmDomi.txtCodCliPro.Tag = sIdCodigo
        frmDomi.frmQueMeLlama = frmQueLlama
        Call frmDomi.ShowDialog()
        frmDomi.Dispose()

    End Sub

    ''' <summary>
    ''' Shows frmEF_Efactura modally for one document. A non-empty sBancoRemesa is passed to
    ''' objFunciones.Vinculo with the table BancosRemesas and the fields numID and strIBAN to fill
    ''' nIdBancoRemesa; an empty value leaves that field at the form's default.
    ''' </summary>
    Public Sub CargaEF_Efactura(ByVal sNumDoc As String, ByVal nCodigo As Long, ByVal sTipoDoc As String, ByVal sTabla As String,
                                ByVal sNombreCampo As String, ByVal sNombreCampoTotal As String, ByVal nCdCliente As Long, ByVal nIdDomi As Long,
                                ByVal sBancoRemesa As String)
        Dim frmEF As New Auxiliares.frmEF_Efactura
        If sBancoRemesa <> "" Then
            frmEF.nIdBancoRemesa = objFunciones.Vinculo("BancosRemesas", "numID", "strIBAN", sBancoRemesa, 1, 0, "")
        End If
        frmEF.sNumDocumento = sNumDoc
        frmEF.numCdCliente = nCdCliente
        frmEF.nIdDomicilio = nIdDomi
        frmEF.sTipoDoc = sTipoDoc
        frmEF.sTabla = sTabla
        frmEF.sNombreCampo = sNombreCampo
        frmEF.sNombreCampoTotal = sNombreCampoTotal
        Call frmEF.ShowDialog()
    End Sub



    ''' <summary>
    ''' Copies the current user's ConfiguracionUsuarios row into objConfiguracion.struConfiUsuarios.
    ''' When UsuarioNum is 0 it shows an error and returns. When no row matches, it changes nothing
    ''' and shows no message, so the previous values stay in place.
    ''' </summary>
    Public Sub CargarUsuario()
        If objFunciones.UsuarioNum = 0 Then
            objMsgBoxVoz.Show("Error Acceso Usuario", False, False, False, "", "")
            Exit Sub
        End If

        Dim sql As String
        Dim Dt As DataTable
        Dim row As DataRow

        sql = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        Dt = objFunciones.LlenarDataTable(sql)

        If Dt.Rows.Count > 0 Then
            row = Dt.Rows(0)

            objConfiguracion.struConfiUsuarios.nIdUsu = objFunciones.QuitarNuloN(row("numIdUsuario"))
            objConfiguracion.struConfiUsuarios.sUsuario = objFunciones.QuitarNulo(row("strUsuario"))
            objConfiguracion.struConfiUsuarios.sDepartamento = objFunciones.QuitarNulo(row("strDepartamento"))
            objConfiguracion.struConfiUsuarios.sCategoria = objFunciones.QuitarNulo(row("strCategoria"))
            objConfiguracion.struConfiUsuarios.sContraUsu = objFunciones.QuitarNulo(row("strClave"))
            ' Text and numeric columns pass through QuitarNulo or QuitarNuloN, but boolean columns
            ' such as this one are assigned directly. They must therefore not be NULL: converting
            ' DBNull to Boolean throws, and the load stops with the earlier fields already set.
            objConfiguracion.struConfiUsuarios.bNoVerPrecios = row("bNoVerPrecios")
            objConfiguracion.struConfiUsuarios.RutaPDF = objFunciones.QuitarNulo(row("sRutaPDF"))

            If objConfiguracion.struConfiUsuarios.RutaPDF = "" Then
                objConfiguracion.struConfiUsuarios.RutaPDF = "C:\Temp"
            End If

            objConfiguracion.struConfiUsuarios.strPresuVentas = objFunciones.QuitarNulo(row("strPresuVentas"))
            objConfiguracion.struConfiUsuarios.strPediVentas = objFunciones.QuitarNulo(row("strPediVentas"))
            objConfiguracion.struConfiUsuarios.strAlbaVentas = objFunciones.QuitarNulo(row("strAlbaVentas"))
            objConfiguracion.struConfiUsuarios.strFactuVentas = objFunciones.QuitarNulo(row("strFactuVentas"))
            objConfiguracion.struConfiUsuarios.strRecibos = objFunciones.QuitarNulo(row("strRecibos"))
            objConfiguracion.struConfiUsuarios.strPresuCompras = objFunciones.QuitarNulo(row("strPresuCompras"))
            objConfiguracion.struConfiUsuarios.strPedidoCompras = objFunciones.QuitarNulo(row("strPedidoCompras"))
            objConfiguracion.struConfiUsuarios.strAlbaCompra = objFunciones.QuitarNulo(row("strAlbaCompra"))
            objConfiguracion.struConfiUsuarios.strFactuCompra = objFunciones.QuitarNulo(row("strFactuCompra"))
            objConfiguracion.struConfiUsuarios.strEtiqueta = objFunciones.QuitarNulo(row("strEtiqueta"))
            objConfiguracion.struConfiUsuarios.strRestoDocu = objFunciones.QuitarNulo(row("strRestoDocu"))
            objConfiguracion.struConfiUsuarios.strAlaAtencion = objFunciones.QuitarNulo(row("strAlaAtencion"))
            objConfiguracion.struConfiUsuarios.strLeAdjuntamos = objFunciones.QuitarNulo(row("strLeAdjuntamos"))
            objConfiguracion.struConfiUsuarios.strSinOtroParti = objFunciones.QuitarNulo(row("strSinOtroParti"))
            objConfiguracion.struConfiUsuarios.strDepaComercial = objFunciones.QuitarNulo(row("strDepaComercial"))
            objConfiguracion.struConfiUsuarios.strPresupuesto = objFunciones.QuitarNulo(row("strPresupuesto"))
            objConfiguracion.struConfiUsuarios.strPedido = objFunciones.QuitarNulo(row("strPedido"))
            objConfiguracion.struConfiUsuarios.strAlbaran = objFunciones.QuitarNulo(row("strAlbaran"))
            objConfiguracion.struConfiUsuarios.strFactura = objFunciones.QuitarNulo(row("strFactura"))
            objConfiguracion.struConfiUsuarios.strDeCompra = objFunciones.QuitarNulo(row("strDeCompra"))
            objConfiguracion.struConfiUsuarios.strDeVenta = objFunciones.QuitarNulo(row("strDeVenta"))
            objConfiguracion.struConfiUsuarios.strDeAlquiler = objFunciones.QuitarNulo(row("strDeAlquiler"))

            objConfiguracion.struConfiUsuarios.sCuentaEmailUsuario = objFunciones.QuitarNulo(row("sCuentaEmailUsuario"))
            objConfiguracion.struConfiUsuarios.sContraseña = objFunciones.QuitarNulo(row("sContraseña"))
            objConfiguracion.struConfiUsuarios.nPuerto = objFunciones.QuitarNuloN(row("nPuerto"))
            objConfiguracion.struConfiUsuarios.bSSL = row("bSSL")
            objConfiguracion.struConfiUsuarios.sSMTP = objFunciones.QuitarNulo(row("sSMTP"))
            objConfiguracion.struConfiUsuarios.bMostrarSTGrid = row("bMostrarSTGrid")
            objConfiguracion.struConfiUsuarios.bEntSalMatAlq = row("bEntSalMatAlq")
            objConfiguracion.struConfiUsuarios.bModoTPV = row("bModoTPV")
            objConfiguracion.struConfiUsuarios.bAutoCRM = row("bAutoCRM")
            objConfiguracion.struConfiUsuarios.UsuarioEmpresa = row("bUsuarioEmpresa")
            objConfiguracion.struConfiUsuarios.sCuentaEmailUsuarioGM = objFunciones.QuitarNulo(row("sCuentaEmailUsuarioGM"))
            objConfiguracion.struConfiUsuarios.sContraseñaGM = objFunciones.QuitarNulo(row("sContraseñaGM"))
            objConfiguracion.struConfiUsuarios.nPuertoGM = objFunciones.QuitarNuloN(row("nPuertoGM"))
            objConfiguracion.struConfiUsuarios.bSSLGM = row("bSSLGM")
            objConfiguracion.struConfiUsuarios.sSMTPGM = objFunciones.QuitarNulo(row("sSMTPGM"))
            objConfiguracion.struConfiUsuarios.bImprimirLote = row("bImprimirLote")
            objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = row("bolMultiUsuCRM")
            objConfiguracion.struConfiUsuarios.ImprimirCompoLotePre = row("bImprimirCompoLotePre")
            objConfiguracion.struConfiUsuarios.ImprimirCompoLotePed = row("bImprimirCompoLotePed")
            objConfiguracion.struConfiUsuarios.ImprimirCompoLoteAlb = row("bImprimirCompoLoteAlb")
            objConfiguracion.struConfiUsuarios.ImprimirCompoLoteFac = row("bImprimirCompoLoteFac")
            objConfiguracion.struConfiUsuarios.CtaEmailPred = objFunciones.QuitarNulo(row("sCtaEmailPred"))
            objConfiguracion.struConfiUsuarios.ClienteAsignado = objFunciones.QuitarNuloN(row("numCdClienteAsignado"))
            objConfiguracion.struConfiUsuarios.AvisoEmailSalMat = objFunciones.QuitarNulo(row("strAvisoEmailSalMat"))
            objConfiguracion.struConfiUsuarios.AvisoEmailEntMat = objFunciones.QuitarNulo(row("strAvisoEmailEntMat"))
            objConfiguracion.struConfiUsuarios.MensajesVoz = row("bolMensajesVoz")
            objConfiguracion.struConfiUsuarios.NoDevolTotal = row("bolNoDevolTotal")
            objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = row("bolNoElimDocNiDetal")
            objConfiguracion.struConfiUsuarios.AutoCodUsuario = row("bolAutoCodUsuario")
            objConfiguracion.struConfiUsuarios.Calendario = row("bolCalendario")
            objConfiguracion.struConfiUsuarios.EventosActivos = row("bolEventosActivos")
            objConfiguracion.struConfiUsuarios.UtilFechaMyD = row("bolUtilFechaMyD")
            objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = row("bUsarFechaRecyDev")
            objConfiguracion.struConfiUsuarios.OrdenDocuRejilla = objFunciones.QuitarNulo(row("sOrdenDocuRejilla"))
            objConfiguracion.struConfiUsuarios.IgualarPresu = row("bolIgualarPresu")
            objConfiguracion.struConfiUsuarios.bNoAltasFacturas = row("bNoAltasFacturas")
            objConfiguracion.struConfiUsuarios.NoElimEvenCRM = row("bolNoElimEvenCRM")
            objConfiguracion.struConfiUsuarios.SerieVentas = objFunciones.QuitarNulo(row("strSerieVentas"))
            objConfiguracion.struConfiUsuarios.AlmaPredetV = objFunciones.QuitarNuloN(row("numAlmaPredetV"))
            ' Read by AbrirFrmWait each time an overlay opens, so a change here takes effect on
            ' the next wait overlay.
            objConfiguracion.struConfiUsuarios.RutaImagenEspera = objFunciones.QuitarNulo(row("strRutaImagenEspera"))
            objConfiguracion.struConfiUsuarios.OCIgualarAlPedido = row("bOCIgualarAlPedido")
            objConfiguracion.struConfiUsuarios.GoogleCalendario = row("bGoogleCalendario")
            objConfiguracion.struConfiUsuarios.nEtpaInicioCRM = objFunciones.QuitarNuloN(row("nEtapaInicioCRM"))
            objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM = objFunciones.QuitarNuloN(row("nEtapaConfirmadoCRM"))
            objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM = objFunciones.QuitarNuloN(row("nEtapaRechazadoCRM"))
            objConfiguracion.struConfiUsuarios.bSat = row("bSat")
            objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = row("bUsarFechaRecyDev")
            objConfiguracion.struConfiUsuarios.SoloDocusUsu = row("bSoloDocusUsu")
            objConfiguracion.struConfiUsuarios.EmimRefPendSalir = row("bEmimRefPendSalir")
            objConfiguracion.struConfiUsuarios.UsarFirmaDig = row("bUsarFirmaDig")
            objConfiguracion.struConfiUsuarios.bGoogleDrive = row("bGoogleDrive")
            objConfiguracion.struConfiUsuarios.FuenteRejilla = objFunciones.QuitarNulo(row("strFuenteRejilla"))
            If objConfiguracion.struConfiUsuarios.FuenteRejilla = "" Then
                objConfiguracion.struConfiUsuarios.FuenteRejilla = "Tahoma"
            End If
            ' Unlike the font name, the size has no fallback, so whatever QuitarNuloN returns for
            ' an empty column is kept.
            objConfiguracion.struConfiUsuarios.FuenteSizeRejilla = objFunciones.QuitarNuloN(row("numFuenteSizeRejilla"))
            objConfiguracion.struConfiUsuarios.UsarScrollsForm = row("bUsarScrollsForm")
        End If
    End Sub

    ''' <summary>
    ''' Loads the first row of ConfiguracionGeneral into objConfiguracion.struConfiGeneral. The
    ''' query has no filter, so when several rows exist only Rows(0) is used. When the table is
    ''' empty, it shows an error and leaves the settings unchanged.
    ''' </summary>
    Public Sub CargarConfiguracionGeneral()
        Dim sql As String
        Dim Dt As DataTable
        Dim row As DataRow

        sql = "SELECT * FROM ConfiguracionGeneral"
        Dt = objFunciones.LlenarDataTable(sql)

        If Dt.Rows.Count > 0 Then
            row = Dt.Rows(0)

            ' Unlike CargarUsuario, most flag columns here pass through QuitarNuloN before being
            ' stored.
            objConfiguracion.struConfiGeneral.DivisaBase = objFunciones.QuitarNuloN(row("nDivisaBase"))
            objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = objFunciones.QuitarNuloN(row("bEsEmpresaAlquiler"))
            objConfiguracion.struConfiGeneral.NoMostrarCostes = objFunciones.QuitarNuloN(row("bNoMostrarCostes"))
            objConfiguracion.struConfiGeneral.NombreEmpresa = objFunciones.QuitarNulo(row("sNombreEmpresa"))
            objConfiguracion.struConfiGeneral.CifEmp = objFunciones.QuitarNulo(row("sCifEmp"))
            objConfiguracion.struConfiGeneral.DirEmp = objFunciones.QuitarNulo(row("sDirEmp"))
            objConfiguracion.struConfiGeneral.CodPosEmp = objFunciones.QuitarNulo(row("sCodPosEmp"))
            objConfiguracion.struConfiGeneral.PoblacionEmp = objFunciones.QuitarNulo(row("sPoblacionEmp"))
            objConfiguracion.struConfiGeneral.ProvinciaEmp = objFunciones.QuitarNulo(row("sProvinciaEmp"))
            objConfiguracion.struConfiGeneral.EmailEmp = objFunciones.QuitarNulo(row("strEmail"))
            objConfiguracion.struConfiGeneral.Tel1Emp = objFunciones.QuitarNulo(row("strTel1"))
            objConfiguracion.struConfiGeneral.Tel2Emp = objFunciones.QuitarNulo(row("strTel2"))
            objConfiguracion.struConfiGeneral.FaxEmp = objFunciones.QuitarNulo(row("strFax"))
            objConfiguracion.struConfiGeneral.nDiaDefectoVtoCli = objFunciones.QuitarNuloN(row("nDiaDefectoVtoCli"))
            objConfiguracion.struConfiGeneral.nDecimalPre = objFunciones.QuitarNuloN(row("nDecimalPre"))
            objConfiguracion.struConfiGeneral.nDecimalCant = objFunciones.QuitarNuloN(row("nDecimalCant"))
            objConfiguracion.struConfiGeneral.nDecimalPorcent = objFunciones.QuitarNuloN(row("nDecimalPorcent"))
            objConfiguracion.struConfiGeneral.bRestaDiaFebrero = objFunciones.QuitarNuloN(row("bRestaDiaFebrero"))
            objConfiguracion.struConfiGeneral.bRedonDiaVto = objFunciones.QuitarNuloN(row("bRedonDiaVto"))
            objConfiguracion.struConfiGeneral.bDesgloAsien = objFunciones.QuitarNuloN(row("bDesgloAsien"))
            objConfiguracion.struConfiGeneral.sCtaVentaPortes = objFunciones.QuitarNulo(row("sCtaVentaPortes"))
            objConfiguracion.struConfiGeneral.sCtaCompraPortes = objFunciones.QuitarNulo(row("sCtaCompraPortes"))
            objConfiguracion.struConfiGeneral.sCtaRectencion = objFunciones.QuitarNulo(row("sCtaRectencion"))
            objConfiguracion.struConfiGeneral.sCtaRecFinan = objFunciones.QuitarNulo(row("sCtaRecFinan"))
            objConfiguracion.struConfiGeneral.sCtaProntoPago = objFunciones.QuitarNulo(row("sCtaProntoPago"))
            objConfiguracion.struConfiGeneral.bNoVenderSTcero = objFunciones.QuitarNuloN(row("bNoVenderSTcero"))
            objConfiguracion.struConfiGeneral.sLicencia = objFunciones.QuitarNulo(row("sLicencia"))
            objConfiguracion.struConfiGeneral.bCalcularSobreCoste = objFunciones.QuitarNuloN(row("bCalcularSobreCoste"))
            objConfiguracion.struConfiGeneral.bolPartEstad = objFunciones.QuitarNuloN(row("bolPartEstad"))
            objConfiguracion.struConfiGeneral.bolPedirNumSeries = objFunciones.QuitarNuloN(row("bolPedirNumSeries"))
            objConfiguracion.struConfiGeneral.Mayusculas = objFunciones.QuitarNuloN(row("bMayusculas"))
            objConfiguracion.struConfiGeneral.DiasValidezPresu = objFunciones.QuitarNuloN(row("nDiasValidezPresu"))
            objConfiguracion.struConfiGeneral.PermitirFacSinDevol = objFunciones.QuitarNuloN(row("bolPermitFacSinDevol"))
            objConfiguracion.struConfiGeneral.RutaContabilidad = objFunciones.QuitarNulo(row("strRutaContabilidad"))
            objConfiguracion.struConfiGeneral.DigitosConta = objFunciones.QuitarNuloN(row("numDigitosConta"))
            ' A stored 0 for the number of accounting digits falls back to 8.
            If objConfiguracion.struConfiGeneral.DigitosConta = 0 Then
                objConfiguracion.struConfiGeneral.DigitosConta = 8
            End If
            objConfiguracion.struConfiGeneral.ImpClausulas = objFunciones.QuitarNuloN(row("bolClausulas"))
            objConfiguracion.struConfiGeneral.bNoUsarCoef = objFunciones.QuitarNuloN(row("bolNoUsarCoef"))
            objConfiguracion.struConfiGeneral.DiasDuraEvento = objFunciones.QuitarNuloN(row("numDiasDuraEvento"))
            objConfiguracion.struConfiGeneral.NoImprimirCerosDetail = objFunciones.QuitarNuloN(row("bNoImprimirCero"))
            objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = objFunciones.QuitarNuloN(row("bolAvisarCopiaSegFTP"))
            objConfiguracion.struConfiGeneral.CdClienteEA = objFunciones.QuitarNuloN(row("numCdClienteEA"))
            objConfiguracion.struConfiGeneral.UtilEan = objFunciones.QuitarNuloN(row("bolUtilEan"))
            objConfiguracion.struConfiGeneral.EmailCambioEtapa = objFunciones.QuitarNulo(row("strEmailCambioEtapa"))
            objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc = objFunciones.QuitarNulo(row("strCambioGruposPedido"))
            objConfiguracion.struConfiGeneral.EtapaAvisoEmail = objFunciones.QuitarNulo(row("strEtapaAvisoEmail"))
            objConfiguracion.struConfiGeneral.AutoCodBarraslote = objFunciones.QuitarNuloN(row("bAutoCodBarraslote"))
            objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = objFunciones.QuitarNuloN(row("bIgualarFecCrmDoc"))
            objConfiguracion.struConfiGeneral.PedirNumDocCompra = objFunciones.QuitarNuloN(row("bPedirNumDocCompra"))
            ' These four availability flags are assigned directly and need non-NULL values. The
            ' next five are wrapped in CLng, which throws on DBNull before QuitarNuloN ever sees
            ' the value.
            objConfiguracion.struConfiGeneral.ControlDisponibilidad = row("bControlDispo")
            objConfiguracion.struConfiGeneral.BloquearPreDispo = row("bBloqPreDispo")
            objConfiguracion.struConfiGeneral.BloquearPedDispo = row("bBloqPedDispo")
            objConfiguracion.struConfiGeneral.BloquearAlbDispo = row("bBloqAlbDispo")
            objConfiguracion.struConfiGeneral.ConfirmarVersion = objFunciones.QuitarNuloN(CLng(row("bConfirmarVersion")))
            objConfiguracion.struConfiGeneral.MarcaModeloGD = objFunciones.QuitarNuloN(CLng(row("bMarcaModeloGD")))
            objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = objFunciones.QuitarNuloN(CLng(row("bolCalGoogleTipoEvento")))
            objConfiguracion.struConfiGeneral.bMultiAlmacen = objFunciones.QuitarNuloN(CLng(row("bMultiAlmacen")))
            objConfiguracion.struConfiGeneral.bEanVencom = objFunciones.QuitarNuloN(CLng(row("bEanVencom")))
            ' Reads the imgFoto column of the row with Id 1 through Vinculo. Any failure is
            ' swallowed, so the settings loaded above are kept and the main form keeps its current
            ' background.
            Try
                frmPrincipal.BackgroundImage = objFunciones.Vinculo("ConfiguracionGeneral", "imgFoto", "Id", "1", 0, 4, "")
            Catch ex As Exception

            End Try
        Else
            ' Reached only when ConfiguracionGeneral has no rows; none of the general settings are
            ' touched in that case.
            objMsgBoxVoz.Show("Error de Carga de Configuración General", False, False, False, "", "")
        End If


    End Sub

End Module
