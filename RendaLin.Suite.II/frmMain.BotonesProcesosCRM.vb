' Holds the ribbon and backstage click handlers of the main MDI window, each of which opens one
' screen or runs one helper task. Most handlers make a named form an MDI child (of Me, or in a few
' cases of frmPrincipal) and then show it. Others create a new dialog and show it modally, or pass
' the work to the helper objects objAuxiliares, objSuite and objInformes. Slow openings are
' wrapped between AbrirFrmEspereConBloqueo and CerrarFrmEspereConBloqueo. The file also holds the
' user/company switch, which refuses to run while other windows are open, a step-by-step status
' bar progress routine that shares state through IsOperationInProgress, and a timer that trims the
' process's memory.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports System.Diagnostics
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.LookAndFeel
Imports DevExpress.Office.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraRichEdit.Commands

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Barra Progreso "
#End Region

#Region " Botones de Procesos "
    ''' <summary>
    ''' MdiParent is assigned before Show so the window opens inside this form's client area from
    ''' the start, instead of appearing first as a separate top-level window.
    ''' </summary>
    Private Sub btnComprasVentas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprasVentas.ItemClick
        frmEstadCliPro.MdiParent = Me
        frmEstadCliPro.Show()
    End Sub

    Private Sub btnEstadCliNuevo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEstadCliNuevo.ItemClick
        frmEstadCliNuevos.MdiParent = Me
        frmEstadCliNuevos.Show()
    End Sub

    Private Sub btnControlVentas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlVentas.ItemClick
        frmControlVentas.MdiParent = Me
        frmControlVentas.Show()
    End Sub
    Private Sub btnComparativaAlq_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComparativaAlq.ItemClick
        frmAnalisisAlquiler.MdiParent = Me
        frmAnalisisAlquiler.Show()
    End Sub

    ''' <summary>
    ''' The wait form is raised before Show so that it stays visible while the child form loads.
    ''' Focus is called only after the wait form is closed, so input goes to the new child rather
    ''' than to whatever the wait form left active.
    ''' </summary>
    Private Sub btnFaltasDispo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFaltasDispo.ItemClick

        AbrirFrmEspereConBloqueo()
        frmFaltasDisponibilidad.MdiParent = Me
        frmFaltasDisponibilidad.Show()
        CerrarFrmEspereConBloqueo()
        frmFaltasDisponibilidad.Focus()
    End Sub

    ''' <summary>
    ''' Focus after Show brings the window forward when it is already open, since a second Show on a
    ''' visible form does not activate it.
    ''' </summary>
    Private Sub btnFacturasSinVtos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFacturasSinVtos.ItemClick
        frmFacturasSinVtos.MdiParent = Me
        frmFacturasSinVtos.Show()
        frmFacturasSinVtos.Focus()
    End Sub

    Private Sub btnTodosDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTodosDoc.ItemClick
        frmTodosLosDocFacturcion.MdiParent = Me
        frmTodosLosDocFacturcion.Show()
        frmTodosLosDocFacturcion.Focus()
    End Sub

    Private Sub BtnArchivarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArchivarDoc.ItemClick
        ' Runs directly through objAuxiliares and opens no window from here.
        objAuxiliares.ArchivarDocumentos()
    End Sub

    Private Sub btnContratos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContratos.ItemClick
        frmContratos.MdiParent = Me
        frmContratos.Show()
        frmContratos.Focus()
    End Sub

    Private Sub btnEliminaCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliminaCli.ItemClick
        frmEliminarClientes.MdiParent = Me
        frmEliminarClientes.Show()
    End Sub

    Private Sub btnRecodificarRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecodificarRef.ItemClick
        objAuxiliares.RecodificarRef()
    End Sub

    Private Sub btnEliminaPro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliminaPro.ItemClick
        frmEliminarProveedores.MdiParent = Me
        frmEliminarProveedores.Show()
    End Sub

    Private Sub btnControlDocumentos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlDocumentos.ItemClick
        frmControlDocumentos.MdiParent = Me
        frmControlDocumentos.Show()
    End Sub

    Private Sub btnMailing_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMailing.ItemClick
        frmMailingNew.MdiParent = Me
        frmMailingNew.Show()
    End Sub
    ''' <summary>
    ''' A new instance is built on every click, so no values from an earlier use carry over.
    ''' ShowDialog blocks this handler until the dialog closes.
    ''' </summary>
    Private Sub btnEtiquetas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEtiquetas.ItemClick
        Dim objEtiquetas As New Auxiliares.frmEtiquetas
        objEtiquetas.ShowDialog()
    End Sub


    Private Sub btnEliminaRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliminaRef.ItemClick
        frmRefSinMovimientos.MdiParent = Me
        frmRefSinMovimientos.Show()
    End Sub

    Private Sub btnCambiarCliPro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarCliPro.ItemClick
        Dim Objfrm As New Auxiliares.frmCambiarCodCliPro
        Objfrm.ShowDialog()
    End Sub


    ''' <summary>
    ''' The wait form stays up only while IncidenciasUsuarios runs. With no Try/Finally, an
    ''' exception from that call leaves CerrarFrmEspere unreached.
    ''' </summary>
    Private Sub btnIncidencias_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIncidencias.ItemClick
        AbrirFrmEspere()
        objAuxiliares.IncidenciasUsuarios()
        CerrarFrmEspere()
    End Sub

    Private Sub btnRenombrarRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRenombrarRef.ItemClick
        Dim objRenomRef As New Auxiliares.frmRenomRef
        objRenomRef.ShowDialog()
    End Sub

    Private Sub btnFusionarRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFusionarRef.ItemClick
        Dim objRenomRef As New Auxiliares.frmFusionarRef
        objRenomRef.ShowDialog()
    End Sub


    Private Sub btnFusionarMovAlm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFusionarMovAlm.ItemClick
        Dim objRenomRef As New Auxiliares.frmFusionMov
        objRenomRef.ShowDialog()
    End Sub

    Private Sub btnHojaCalculo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHojaCalculo.ItemClick
        ' This group of tool launchers passes the main form to objSuite or objInformes, which do
        ' all of the opening. The empty strings given to ProcesadorTexto and Mapa are passed
        ' through unchanged.
        objSuite.HojaCalculo(Me)
    End Sub


    Private Sub btnProcesadorTexto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProcesadorTexto.ItemClick
        objSuite.ProcesadorTexto(Me, "")
    End Sub

    Private Sub btnPDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPDF.ItemClick
        objSuite.VisorPDF(Me)
    End Sub

    Private Sub btnUnirPdfs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUnirPdfs.ItemClick
        objInformes.UnirPdf()
    End Sub

    Private Sub btnVisorMSGOutlook_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVisorMSGOutlook.ItemClick
        objSuite.VisorMSGOutlook(Me)
    End Sub

    Private Sub btnOrganigramas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrganigramas.ItemClick
        objSuite.Organigramas(Me)
    End Sub

    Private Sub btnMapa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMapa.ItemClick
        objSuite.Mapa(Me, "", "", "", "", "")
    End Sub

    Private Sub btnAlmacenArchivos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlmacenArchivos.ItemClick
        AbrirFrmEspereConBloqueo()
        objSuite.AlmacenArchivos(Me)
        CerrarFrmEspereConBloqueo()
    End Sub

    Private Sub btnDiseñadorInf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDiseñadorInf.ItemClick
        objInformes.CargarGeneradorInfo()
    End Sub

    Private Sub btnImprimirAuto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirAuto.ItemClick
        frmImprimirFacturas.MdiParent = Me
        frmImprimirFacturas.Show()
    End Sub

    Private Sub btnImportarInf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarInf.ItemClick
        objInformes.ImportarReport()
    End Sub

    Private Sub btnExportarInf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarInf.ItemClick
        objInformes.ExportarReport()
    End Sub

    Private Sub btnEliInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliInformes.ItemClick
        objInformes.EliminarInformes()
    End Sub
#End Region


#Region " Operaciones CRM "
    ''' <summary>
    ''' This window, like the operators, CRM import and bbiAvisos notices windows, is parented to
    ''' frmPrincipal rather than Me. They share a parent with the rest only when frmPrincipal refers
    ''' to this same form.
    ''' </summary>
    Private Sub btnCalendarioCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCalendarioCRM.ItemClick
        AbrirFrmEspereConBloqueo()
        frmCalendarioCRM.MdiParent = frmPrincipal
        frmCalendarioCRM.Show()
        CerrarFrmEspereConBloqueo()
        frmCalendarioCRM.Focus()
    End Sub

    Private Sub btnCalendarioHR_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCalendarioHR.ItemClick
        frmCalOper.MdiParent = Me
        frmCalOper.Show()
    End Sub

    ''' <summary>
    ''' The wait form wraps the public CRM routine here and not inside it, so other callers of CRM
    ''' open the window without a wait form.
    ''' </summary>
    Private Sub btnCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCRM.ItemClick
        AbrirFrmEspereConBloqueo()
        CRM()
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Public so that code outside the ribbon can open and bring forward the CRM window through the
    ''' same steps as the button.
    ''' </summary>
    Public Sub CRM()
        frmCRM_II.MdiParent = Me
        frmCRM_II.Show()
        frmCRM_II.Focus()
    End Sub


    Private Sub btnDatosEconomicos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDatosEconomicos.ItemClick
        frmDatosEconomicosCRM.MdiParent = Me
        frmDatosEconomicosCRM.Show()
        frmDatosEconomicosCRM.Focus()
    End Sub

    ''' <summary>
    ''' Loads the year, month and freelance flag into frmCalOper before Show, so the form has them
    ''' when it loads; btnCalendarioHR opens the same form without presetting them. nMes is stored
    ''' and also used as the month combo's SelectedIndex, so month values must match the combo's
    ''' item positions (nMes = 3 selects the fourth item). Setting SelectedIndex and Checked can
    ''' fire those controls' change events before the form is shown.
    ''' </summary>
    Public Sub CalOper(nAño As Integer, nMes As Integer, bFrelance As Boolean)
        frmCalOper.nAño = nAño
        frmCalOper.nnMes = nMes
        frmCalOper.cboMes.SelectedIndex = nMes
        frmCalOper.chkFreelance.Checked = bFrelance
        frmCalOper.MdiParent = Me
        frmCalOper.Show()
    End Sub

    Private Sub btnOperariosCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperariosCRM.ItemClick
        frmOperariosCRM_II.MdiParent = frmPrincipal
        frmOperariosCRM_II.Show()
    End Sub

    Private Sub btnResumenGastosEventos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnResumenGastosEventos.ItemClick
        frmResumenGastosEventos.MdiParent = Me
        frmResumenGastosEventos.Show()
        frmResumenGastosEventos.Focus()
    End Sub

    Private Sub btnEspacios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEspacios.ItemClick
        frmEspaciosCRM.MdiParent = Me
        frmEspaciosCRM.Show()
        frmEspaciosCRM.Focus()
    End Sub

    Private Sub btnEventos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEventos.ItemClick
        ' frmAuxiliar is one generic editor, and sTabla picks which table it works on. It must be
        ' set before ShowDialog for the dialog to see it while loading. The Categorias, Etapas
        ' (which passes "CRM") and btnConcepVaca ("Asistencias") handlers follow the same pattern.
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "Eventos"
        ObjAuxiliar.ShowDialog()
    End Sub
    Private Sub BtnCategorias_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCategorias.ItemClick
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "Categorias"
        ObjAuxiliar.ShowDialog()
    End Sub
    Private Sub btnEtapas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEtapas.ItemClick
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "CRM"
        ObjAuxiliar.ShowDialog()
    End Sub

    Private Sub btnWeddingPlanner_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnWeddingPlanner.ItemClick
        frmWeddingPlanner.MdiParent = Me
        frmWeddingPlanner.Show()
        frmWeddingPlanner.Focus()
    End Sub

    Private Sub BtnComisionesEventos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComisionesEventos.ItemClick
        frmComisionesEventos.MdiParent = Me
        frmComisionesEventos.Show()
    End Sub

    Private Sub btnImportarCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarCRM.ItemClick
        frmImportarCRM_II.MdiParent = frmPrincipal
        frmImportarCRM_II.Show()
    End Sub

    Private Sub btnHojasRuta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHojasRuta.ItemClick
        frmAsignarOperariosEvento.MdiParent = Me
        frmAsignarOperariosEvento.Show()
    End Sub
#End Region

#Region " Vehículos "
    ''' <summary>
    ''' DoEvents handles pending window messages before the possibly slow Show, so the ribbon
    ''' repaints. It also lets other queued clicks run at that point.
    ''' </summary>
    Private Sub btnTodosMovi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTodosMovi.ItemClick
        frmTodosLosMoviFacturcion.MdiParent = Me
        System.Windows.Forms.Application.DoEvents()
        frmTodosLosMoviFacturcion.Show()
        frmTodosLosMoviFacturcion.Focus()
    End Sub

    Private Sub btnControlVehiculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlVehiculos.ItemClick
        frmControlVehiculos.MdiParent = Me
        frmControlVehiculos.Show()
        frmControlVehiculos.Focus()
    End Sub


#End Region

    Private Sub btnConcepVaca_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConcepVaca.ItemClick
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "Asistencias"
        ObjAuxiliar.ShowDialog()
    End Sub

    Private Sub btnCerrarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCerrarDoc.ItemClick
        ' Shown modally with no MdiParent, because a form that is an MDI child cannot be shown
        ' with ShowDialog.
        frmBloquearDoc.ShowDialog()
    End Sub

    Private Sub btiTareas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btiTareas.ItemClick
        Dim objfrm As New frmTareas
        objfrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The switch is allowed only when no other named window is open. The loop counts every open
    ''' form whose Name is not empty, "frmMain" or "frmConexion" (objForms starts at 0). With
    ''' frmMain and frmContratos open, the count is 1 and the switch is refused. A form with an
    ''' empty Name is not counted, so it does not block the switch.
    ''' </summary>
    Private Sub bbiCambioConexion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCambioConexion.ItemClick
        Dim objForms As Integer
        Dim objform As frmConexionNew
        For I As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms.Item(I).Name <> "" Then
                If Application.OpenForms.Item(I).Name <> "frmMain" Then
                    If Application.OpenForms.Item(I).Name <> "frmConexion" Then
                        objForms = objForms + 1
                    End If
                End If
            End If
        Next
        If objForms >= 1 Then
            objMsgBoxVoz.Show("Imposible Cambiar de Usurio ó Empresa" & vbCrLf & "Debe Cerrar todas las Ventanas Abiertas", False, False, False, "", "")
            Exit Sub
        Else
            ' The steps after DoShow2 reload the general configuration, then the user, then
            ' reconnect Google Calendar and Google Drive. They see the new selection only if
            ' DoShow2 returns after the choice has been made.
            Me.RibbonControl1.Minimized = True
            objform = New frmConexionNew
            objform.DoShow2()
            CargarConfiguracionGeneral()
            CargarUsuario()
            objGoogleCalendario.ConectarGoogleCalendario()
            objGoogleDrive.ConectarGoogleDrive()
        End If
    End Sub
    Private Sub BackstageViewButtonItem1_ItemClick(sender As Object, e As BackstageViewItemEventArgs) Handles bvtiSalir.ItemClick
        Me.Close() ' Cerramos el formulario actual
    End Sub
    ''' <summary>
    ''' Despite its name, this tick only reclaims memory. It forces a full collection, waits for
    ''' finalizers so their objects can be freed, and on Windows NT calls SetProcessWorkingSetSize
    ''' with -1, -1, which asks the system to trim as much of the working set as it can. Any
    ''' exception is swallowed so a failed trim never breaks the UI.
    ''' </summary>
    Private Sub TimerMensajeGPS_Tick(sender As Object, e As EventArgs) Handles TimerMensajeGPS.Tick
        Try
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If (Environment.OSVersion.Platform = PlatformID.Win32NT) Then
                SetProcessWorkingSetSize(Process.GetCurrentProcess().Handle, -1, -1)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Set to True by IniciaBarraProgreso when a run starts and back to False when the bar reaches
    ''' its maximum. Other code can read it to tell whether a run is still in progress.
    ''' </summary>
    Property IsOperationInProgress() As Boolean
        Get
            Return _IsOperationInProgress
        End Get
        Set(ByVal Value As Boolean)
            _IsOperationInProgress = Value
        End Set
    End Property
    ''' <summary>
    ''' Called once per step, not once per run. Each call makes the bar visible, sets Maximum to
    ''' Max, adds 1 to EditValue and shows "Caption (n de Max)". With Max = 3, calls one and two
    ''' show "(1 de 3)" and "(2 de 3)", and the third reaches 3, hides the bar and resets it for the
    ''' next run. Fewer than Max calls leave the bar visible and IsOperationInProgress True. With
    ''' Max = 0, the first call already satisfies the end test and hides the bar at once.
    ''' </summary>
    Sub IniciaBarraProgreso(ByVal Max As Integer, ByVal Caption As String)
        Me.BarraProgresoMain.Visibility = BarItemVisibility.Always
        Me.btnTextoBarra.Visibility = BarItemVisibility.Always
        Me.BarraProgresoMain.Caption = ""
        Me.IsOperationInProgress = True
        Me.RepositoryItemProgressBar1.ShowTitle = True
        Me.RepositoryItemProgressBar1.Minimum = 0
        Me.RepositoryItemProgressBar1.Maximum = Max
        Me.BarraProgresoMain.Edit = Me.RepositoryItemProgressBar1
        Me.BarraProgresoMain.EditValue += 1
        Me.btnTextoBarra.Caption = Caption & " (" & Me.BarraProgresoMain.EditValue & " de " & Me.RepositoryItemProgressBar1.Maximum & ")"
        ' The caller's loop normally runs on the UI thread, so DoEvents is what lets the bar and
        ' caption repaint between steps.
        Application.DoEvents()
        If Me.BarraProgresoMain.EditValue >= Me.RepositoryItemProgressBar1.Maximum Then
            Me.BarraProgresoMain.Visibility = BarItemVisibility.Never
            Me.btnTextoBarra.Visibility = BarItemVisibility.Never
            ' Resetting Maximum and EditValue to 0 means the next call starts counting again from
            ' 1.
            Me.RepositoryItemProgressBar1.Maximum = 0
            Me.BarraProgresoMain.EditValue = 0
            Me.BarraProgresoMain.Caption = ""
            Me.btnTextoBarra.Caption = ""
            Me.IsOperationInProgress = False
            Application.DoEvents()
        End If
    End Sub

    Private Sub bbiAvisos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAvisos.ItemClick
        frmAvisos.MdiParent = frmPrincipal
        frmAvisos.Show()
        ' The ribbon item hides itself once the notices window is open; btnAvisos opens the same
        ' window under Me and stays visible.
        bbiAvisos.Visibility = BarItemVisibility.Never
    End Sub
    Private Sub bbiInfoVersion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiInfoVersion.ItemClick
        ' The file is looked for in the configured PDF folder. If it is not there, a message is
        ' shown instead of opening it. Its "\" become the system's separator, so that the check
        ' sees the folder (C:\Temp) where the update download and the other calls leave files.
        Dim sNovedades As String = Replace(objConfiguracion.struConfiUsuarios.RutaPDF & "\" & "NovedadesGPSII.xls", "\", IO.Path.DirectorySeparatorChar)
        If My.Computer.FileSystem.FileExists(sNovedades) Then
            objSuite.ArchivoHojaCalculoGPS(sNovedades)
        Else
            objMsgBoxVoz.Show("No se ha encontrado el Archivo.", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Same wait-form sequence as the other slow openings: the child form is shown while the wait
    ''' form is up, and focused after the wait form closes.
    ''' </summary>
    Private Sub btnNominaServAlqCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNominaServAlqCRM.ItemClick
        AbrirFrmEspereConBloqueo()
        frmNominaServAlqCRM.MdiParent = Me
        frmNominaServAlqCRM.Show()
        CerrarFrmEspereConBloqueo()
        frmNominaServAlqCRM.Focus()
    End Sub

    ''' <summary>
    ''' A new listing form is built each time, so the client and supplier listings can be open side
    ''' by side. bCliente and the title are set before Show. The supplier handler below differs only
    ''' in bCliente = False and its title text.
    ''' </summary>
    Private Sub btnIvaRepercutido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIvaRepercutido.ItemClick
        Dim Objfrm As New frmListadoDocumentos
        Objfrm.MdiParent = Me
        Objfrm.bCliente = True
        Objfrm.LabelControl17.Text = "LISTADO DE DOCUMENTOS DE CLIENTES"
        Objfrm.Show()
    End Sub

    Private Sub btnIvaSoportado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIvaSoportado.ItemClick
        Dim Objfrm As New frmListadoDocumentos
        Objfrm.MdiParent = Me
        Objfrm.bCliente = False
        Objfrm.LabelControl17.Text = "LISTADO DE DOCUMENTOS DE PROVEEDORES"
        Objfrm.Show()
    End Sub

    ''' <summary>
    ''' Close runs first and bCancelar is read afterwards, so whatever the closing sequence leaves
    ''' in bCancelar decides whether the updater executable is started. Shell starts it without
    ''' waiting for it to finish.
    ''' </summary>
    Private Sub cmdActuualizar_Click(sender As Object, e As EventArgs) Handles cmdActuualizar.Click
        Me.Close()
        If bCancelar = False Then
            Shell("C:\Temp\Actu_EXE_DLL_GPSII.exe")
        End If
    End Sub

    Private Sub btnAlmacenArti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlmacenArti.ItemClick
        AbrirFrmEspereConBloqueo()
        frmAlmacen.MdiParent = Me
        frmAlmacen.Show()
        CerrarFrmEspereConBloqueo()
        frmAlmacen.Focus()
    End Sub

    Private Sub BtnEventosRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEventosRef.ItemClick
        frmEventosPorRef.MdiParent = Me
        frmEventosPorRef.Show()
    End Sub

    Private Sub btnAvisos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAvisos.ItemClick
        frmAvisos.MdiParent = Me
        frmAvisos.Show()
    End Sub

    Private Sub btnAlertas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlertas.ItemClick
        ' Built anew and shown modally, so this handler waits until the dialog is closed.
        Dim objfrm As New frmNotasAlquier
        objfrm.ShowDialog()
    End Sub

    Private Sub btnRenumCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRenumCli.ItemClick
        Dim Objfrm As New Auxiliares.frmRenumerarClientes
        Objfrm.ShowDialog()
    End Sub

    Private Sub btnArtiClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArtiClientes.ItemClick
        frmArtiClientes.MdiParent = Me
        frmArtiClientes.Show()
        frmArtiClientes.Focus()
    End Sub

    Private Sub btnMtoPrev_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMtoPrev.ItemClick
        frmMtoPreventivo9001.MdiParent = Me
        frmMtoPreventivo9001.Show()
        frmMtoPreventivo9001.Focus()
    End Sub

    Private Sub btnEvalProve_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEvalProve.ItemClick
        frmEvaluacionPro.MdiParent = Me
        frmEvaluacionPro.Show()
        frmEvaluacionPro.Focus()
    End Sub

    Private Sub btnEvalClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEvalClientes.ItemClick
        frmEvaluacionCli.MdiParent = Me
        frmEvaluacionCli.Show()
        frmEvaluacionCli.Focus()
    End Sub

    Private Sub btnImagenesArti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImagenesArti.ItemClick
        frmImagenesArti.MdiParent = Me
        frmImagenesArti.Show()
        frmImagenesArti.Focus()
    End Sub

    Private Sub btnCategori_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCategori.ItemClick
        frmCategorias.MdiParent = Me
        frmCategorias.Show()
        frmCategorias.Focus()
    End Sub

    Private Sub cmdAsistenciaPersonal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAsistenciaPersonal.ItemClick
        frmControlHorarioNew.MdiParent = Me
        frmControlHorarioNew.Show()
        frmControlHorarioNew.Focus()
    End Sub

    Private Sub btnRenumPro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRenumPro.ItemClick
        ' Like the client renumbering dialog, this creates a fresh instance and shows it modally.
        Dim Objfrm As New Auxiliares.RenumerarProveedores
        Objfrm.ShowDialog()
    End Sub
End Class
