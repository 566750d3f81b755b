' Starts the desktop application. It first checks for another running copy by process name, then
' sets up DevExpress skins, the default font, the Spanish culture and report designer options.
' Finally it shows a splash form, registers a custom filter function and runs the main form until
' it closes.
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Globalization
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraReports.Configuration
Imports DevExpress.XtraReports.UI

Public Class Program

    <STAThread> _
    Shared Sub Main()
        DevExpress.ExpressApp.FrameworkSettings.DefaultSettingsCompatibilityMode = _
           DevExpress.ExpressApp.FrameworkSettingsCompatibilityMode.v17_2
        'Evita que se pueda abrir 2 veces la misma aplicación
        Dim Nombre As String = Process.GetCurrentProcess.ProcessName
        Dim Procesos() As Process = Process.GetProcessesByName(Nombre)
        Dim Respuesta As MsgBoxResult
        ' The list includes this process, so more than one means another copy with the same name
        ' is running. Answering No ends at once; Yes lets a second copy start.
        If Procesos.Length > 1 Then
            Respuesta = MsgBox("La aplicación se está ejecutando." & vbNewLine & _
                              "Si está intentando Conectar con Escritorio Remoto, pulse SI para Continuar" & vbNewLine & _
                              "En caso Contrario Pulse NO, para no volver a abrir el Programa", MsgBoxStyle.YesNo, "Atención")
            If Respuesta = MsgBoxResult.No Then End
        End If
        Dim Parametros() As String = {}

        DevExpress.UserSkins.BonusSkins.Register()

        DevExpress.Utils.AppearanceObject.DefaultFont = New System.Drawing.Font("Segoe UI", 8.0!)

        System.Windows.Forms.Application.EnableVisualStyles()

        Dim CultureInfo As CultureInfo = CultureInfo.CreateSpecificCulture("es-ES")

        ' Setting both the current thread and the defaults makes threads created later also format
        ' dates and numbers as es-ES.
        System.Threading.Thread.CurrentThread.CurrentUICulture = CultureInfo
        System.Threading.Thread.CurrentThread.CurrentCulture = CultureInfo
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo
        CultureInfo.DefaultThreadCurrentUICulture = CultureInfo


        Settings.Default.UserDesignerOptions.ConvertBindingsToExpressions = PromptBoolean.False

        ' This must run before any window is created, which is why it comes before the splash
        ' form.
        System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
        SplashScreenManager.ShowForm(Nothing, GetType(frmSplash), True, True, False, True)

        ' The function is registered before frmMain runs, so filter criteria built anywhere in the
        ' main form can call it.
        DevExpress.Data.Filtering.CriteriaOperator.RegisterCustomFunction(New Funciones.RemoveDiacriticsFunction())
        System.Windows.Forms.Application.Run(New frmMain)

    End Sub
    Public Class SkinRegistration

    End Class
End Class
