' Runs the main ribbon window from start-up to shutdown. The constructor passes this form to the
' shared helper objects and closes the splash screen. Load checks a downloaded version file
' against the executable's file version, shows the connection dialog, and then adapts the ribbon
' items to the company configuration. Closing refuses to exit while other named windows are open,
' closes the background windows it finds, asks for confirmation, then logs the exit, releases
' locks and saves the window geometry. The ribbon buttons open shared form instances as MDI
' children of this window, each inside a wait form.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Docking2010
Imports System.IO
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Controls
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Export
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Export.Xl
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraScheduler.Commands
Imports DevExpress.XtraSpreadsheet.Model
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraRichEdit.Utils
Imports System.Media
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Mask

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private workspaceName1 As String = "MyLayout"

    ''' <summary>
    ''' frmPrincipal is set before the helpers receive Me. objFunciones is replaced by the result of
    ''' CreaFunciones first, so the later IgualaObj calls get that result and not the previous
    ''' value.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        frmPrincipal = Me
        objFunciones = objFunciones.CreaFunciones(objFunciones)
        objFunciones.IgualaObj(objConfiguracion, Me)
        objAuxiliares.IgualaObj(objConfiguracion, objFunciones, Me, Conexion)
        objInformes.IgualaObj(objConfiguracion, objFunciones, Me, Conexion)
        objSuite.IgualaObj(objConfiguracion, objFunciones, Me, Conexion)
        objGoogleCalendario.cboCalendarioSeleccionado = cboSelCalendarios

        ' The splash screen closes before the form is shown so the two windows never overlap on
        ' screen.
        SplashScreenManager.CloseForm()
        frmPrincipal.Show()

    End Sub


    Public Sub New(sTex As String)

    End Sub

    ''' <summary>
    ''' The ribbon stays hidden through the version check and the connection dialog. It becomes
    ''' visible only after frmConexionNew.DoShow2 returns, and an update that sets bRibonNoVisible
    ''' leaves it hidden.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")
        RibbonControl1.Visible = False
        RibbonControl1.Minimized = True

        ' DoEvents lets the form repaint before the blocking download below.
        System.Windows.Forms.Application.DoEvents()

        DevExpress.Skins.SkinManager.EnableFormSkins()

        Try
            ' Any download failure is ignored. The File.Exists check below then uses whatever copy
            ' of the file is already in C:\Temp, or skips the version check if there is none.
            DescargarArchivo("ftp://usuario%40actualizaciones.example@actualizaciones.example/ActualizacionGPSII/VersionGPSII.ini", "usuario@actualizaciones.example", "<FTP_PASSWORD>", "C:\Temp")
        Catch ex As Exception

        End Try

        If File.Exists("C:\Temp\VersionGPSII.ini") Then
            Dim sStr As String
            ' Only the first line of the file is read. It is compared as a plain string, so any
            ' difference from the file-version text triggers an update, including extra spaces.
            Using ASTR As New StreamReader("C:\Temp\VersionGPSII.ini")
                sStr = ASTR.ReadLine
                ASTR.Close()
            End Using

            ' The Scripting.FileSystemObject COM object is created late-bound to read the
            ' executable's file-version resource as text.
            Dim myFSO = CreateObject("Scripting.FileSystemObject")

            Dim sTextoRefencia As String = myFSO.GetFileVersion(Application.StartupPath & "\RendaLin.Suite.II.exe")

            If sStr <> sTextoRefencia Then
                Dim frmDesca As New frmDescargarActu
                frmDesca.DescargarActu()
                ' Exiting here skips the connection dialog and every ribbon customisation below.
                If bRibonNoVisible Then Exit Sub
            End If
        End If

        Dim frmNew As New frmConexionNew
        frmNew.DoShow2()

        RibbonControl1.Visible = True

        System.Windows.Forms.Application.DoEvents()

        Try
            ' The background image comes from the ConfiguracionGeneral row with Id 1. If the
            ' lookup fails, the image the form already has is kept.
            frmPrincipal.BackgroundImage = objFunciones.Vinculo("ConfiguracionGeneral", "imgFoto", "Id", "1", Funciones.NumTipoDato.numImagen, Funciones.NumTipoDato.numAlfanumerico, "")
        Catch ex As Exception

        End Try

        ' The Else branch only hides btnCategori. In the second case btnCategori keeps its
        ' designer visibility, and rpgMenuHisto is made visible there but is never hidden by this
        ' code.
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            Case "B03507647", "B54590831"
                btnCategori.Visibility = BarItemVisibility.Always

            Case "B59195396", "B97999361"
                rpgMenuHisto.Visible = True
            Case Else
                btnCategori.Visibility = BarItemVisibility.Never
        End Select

        ' The two groups are exclusive. Without EAN the EAN-related items are hidden, and with EAN
        ' btnAlmacenArti is hidden instead.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            btnEan.Visibility = BarItemVisibility.Never
            btnDevolMasiva.Visibility = BarItemVisibility.Never
            btnTraspasoEntreAlm.Visibility = BarItemVisibility.Never
            btnEventosActivos.Visibility = BarItemVisibility.Never
            btnInventario.Visibility = BarItemVisibility.Never
            btnEnRevision.Visibility = BarItemVisibility.Never
        Else
            btnAlmacenArti.Visibility = BarItemVisibility.Never
        End If

        If objConfiguracion.struConfiGeneral.bMultiAlmacen = False Then btnAlmacenes.Visibility = BarItemVisibility.Never

        ' Glyph skinning is turned off so these icons keep their own colours whatever the skin.
        RibbonControl1.AllowGlyphSkinning = False
        btiTareas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiInfoVersion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        btnConfigUsu.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiCambioConexion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiAvisos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False

    End Sub

    Private Sub frmMain_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

    End Sub

    ''' <summary>
    ''' Minimizing the main window also minimizes every open form whose Tag is "MINIMIZAR".
    ''' Restoring the main window does not restore those forms.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If IsWindowMinimized Then
            For Each c As Form In Application.OpenForms
                If c.Tag = "MINIMIZAR" Then
                    c.WindowState = FormWindowState.Minimized
                End If
            Next
        Else
        End If

    End Sub

    ''' <summary>
    ''' This runs on every activation. When bCerrarSinPregunta is set, the ribbon is swapped for a
    ''' full-size update panel, and any error loading the spreadsheet is ignored.
    ''' </summary>
    Private Sub frmMain_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If bCerrarSinPregunta Then
            frmPrincipal.RibbonControl1.Visible = False
            frmPrincipal.PanelActu.Dock = DockStyle.Fill
            frmPrincipal.PanelActu.Visible = True
            System.Windows.Forms.Application.DoEvents()

            Try
                XlsNovedades.LoadDocument("C:\Temp\NovedadesGPSII.xls")
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub frmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Dim iNum As Integer, bControlAvisos As Boolean, bControlCalendarioCRM As Boolean
        Dim bControlEventos As Boolean, bControlGGs As Boolean, bControlCalendCRM As Boolean
        ' iNum counts open forms that have a non-empty Name and are not frmMain or one of the six
        ' listed background windows. For example, with frmClientes and frmAvisosAlquilerNEW open,
        ' iNum is 1 and closing is refused.
        For i = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "" Then
                If Application.OpenForms(i).Name <> "frmMain" Then
                    If Application.OpenForms(i).Name <> "frmOrdenRep" Then
                        If Application.OpenForms(i).Name <> "frmConexion" Then
                            If Application.OpenForms(i).Name <> "frmCalendarioCRM" Then
                                If Application.OpenForms(i).Name <> "frmAvisosAlquilerNEW" Then
                                    If Application.OpenForms(i).Name <> "frmCRM_II" Then
                                        If Application.OpenForms(i).Name <> "frmControlEventos" Then
                                            iNum = iNum + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' These flags record which background windows are open, so they can be closed only
            ' after the count shows that no other windows block the exit.
            If Application.OpenForms(i).Name = "frmAvisosAlquilerNEW" Then bControlAvisos = True
            If Application.OpenForms(i).Name = "frmCRM_II" Then bControlCalendarioCRM = True
            If Application.OpenForms(i).Name = "frmControlEventos" Then bControlEventos = True
            If Application.OpenForms(i).Name = "frmOrdenRep" Then bControlGGs = True
            If Application.OpenForms(i).Name = "frmCalendarioCRM" Then bControlCalendCRM = True
        Next

        If iNum >= 1 Then
            objMsgBoxVoz.Show("Imposible Finalizar la Aplicación" & vbCrLf & _
                   "Debe Cerrar las Ventanas Abiertas", False, False, False, "", "")
            ' bCancelar is set as well as e.Cancel, so other code can tell that the close was
            ' refused.
            bCancelar = True
            e.Cancel = True

            Exit Sub
        Else
            ' Each flag set above leads to a Close on a form's default instance before the exit
            ' prompt appears.
            If bControlAvisos Then
                frmAvisosAlquilerNEW.Close()
            End If

            If bControlCalendarioCRM Then
                frmCRM_II.Close()
            End If

            If bControlEventos Then
                frmControlEventos.Close()
            End If

            If bControlGGs Then
                frmSAT.Close()
            End If

            If bControlCalendCRM Then
                frmCalendarioCRM.Close()
            End If

            ' With bCerrarSinPregunta set, the form closes with no prompt, and the session-end
            ' log, lock release and geometry save are all skipped.
            If Not bCerrarSinPregunta Then

                Dim ResBox As MsgBoxResult
                ResBox = objMsgBoxVoz.Show("¿Desea Finalizar la Aplicación?", False, True, False, "", "")

                If ResBox = MsgBoxResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' The session end is recorded against the current user before that user's locks
                ' are released.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CONEXIÓN", "", "Finalización de Sesión de RendaLin.III")

                objBloqueos.EliminaTodosLosbloqueos()

                ' The form's Left, Height, Width and Top are saved in the current user's
                ' ConfiguracionUsuarios row.
                objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET nLe=" & Left & _
                ", nHe=" & Height & ", nWi=" & Width & ", nTo=" & Top & " WHERE numIdUsuario=" & objFunciones.UsuarioNum)

            End If
        End If

    End Sub
    Private Sub frmMain_Closed(sender As Object, e As EventArgs) Handles Me.Closed

    End Sub

    ''' <summary>
    ''' Other code can close the main window through this method, and the close still goes through
    ''' the Closing checks above.
    ''' </summary>
    Public Sub Cerrar()

        Me.Close()

    End Sub


    ''' <summary>
    ''' Each ribbon button uses the same pattern: open the wait form, attach the shared form
    ''' instance as an MDI child, show it, close the wait form, and then focus the child. The focus
    ''' call comes last so the child is brought to the front once the wait form is gone.
    ''' </summary>
    Private Sub brnClientes_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClientes.ItemClick

        AbrirFrmEspereConBloqueo()

        frmClientes.MdiParent = Me
        frmClientes.Show()

        CerrarFrmEspereConBloqueo()

        frmClientes.Focus()

    End Sub

    ''' <summary>
    ''' Same pattern as the customer button, for frmProveedores.
    ''' </summary>
    Private Sub btnProveedores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProveedores.ItemClick

        AbrirFrmEspereConBloqueo()

        frmProveedores.MdiParent = Me

        frmProveedores.Show()

        CerrarFrmEspereConBloqueo()

        frmProveedores.Focus()

    End Sub

    ''' <summary>
    ''' Same pattern, for frmOperarios.
    ''' </summary>
    Private Sub btnOperarios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperarios.ItemClick

        AbrirFrmEspereConBloqueo()


        frmOperarios.MdiParent = Me

        frmOperarios.Show()

        CerrarFrmEspereConBloqueo()

        frmOperarios.Focus()

    End Sub

    ''' <summary>
    ''' Same pattern, for frmTransportistas.
    ''' </summary>
    Private Sub btnTransportistas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransportistas.ItemClick

        AbrirFrmEspereConBloqueo()

        frmTransportistas.MdiParent = Me

        frmTransportistas.Show()

        CerrarFrmEspereConBloqueo()

        frmTransportistas.Focus()

    End Sub


End Class
