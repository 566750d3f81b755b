' Ribbon click handlers on the main MDI form that open the application's other windows and run a
' few utility actions. Non-modal windows use the Visual Basic default form instance: each gets
' this form as MDI parent, is shown and focused, and some are wrapped between
' AbrirFrmEspereConBloqueo and CerrarFrmEspereConBloqueo. Modal dialogs are created fresh on each
' click and block the handler with ShowDialog until they close. Several handlers first read a
' setting for the current user through objFunciones.Vinculo with objFunciones.UsuarioNum; when the
' check fails they show a message through objMsgBoxVoz and exit. Two handlers close every open
' form other than frmMain by walking Application.OpenForms, and one of them then starts an update
' download.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Popup
Imports System
Imports DevExpress.XtraEditors.CalendarControl
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraLayout
Imports System.Windows.Forms
Imports System.Globalization.CultureInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Environment
Imports DevExpress.XtraBars.Docking.Helpers
Imports DevExpress.XtraRichEdit.Import.OpenXml

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub btnLlamamientos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLlamamientos.ItemClick
        ' The default instance is shared across clicks, so a second click shows and focuses the
        ' window already open instead of creating another; once it has been closed and disposed,
        ' the next access creates a new one.
        frmLlamamientosOperarios.MdiParent = Me
        frmLlamamientosOperarios.Show()
        frmLlamamientosOperarios.Focus()
    End Sub


    Private Sub btnFactuPorAños_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFactuPorAños.ItemClick
        frmFacturacionPorAños.MdiParent = Me
        frmFacturacionPorAños.Show()
        frmFacturacionPorAños.Focus()
    End Sub

    Private Sub nbReclamacionesAlq_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbReclamacionesAlq.ItemClick
        frmReclamacionesAlquiler.MdiParent = Me
        frmReclamacionesAlquiler.Show()
        frmReclamacionesAlquiler.Focus()
    End Sub

    Private Sub nbFusionarPreCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbFusionarPreCli.ItemClick
        ' A new instance is created on each click, and ShowDialog keeps the handler waiting until
        ' the dialog closes.
        Dim frm As New frmFusionarPresuCli
        frm.ShowDialog()
    End Sub

    Private Sub btnConfiguraciones_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConfigUsu.ItemClick
        Dim frm As New frmConfiUsuarios
        frm.ShowDialog()
        '3-1-2022
        Me.RibbonControl1.AllowGlyphSkinning = False
        ' These lines run only after the user configuration dialog has closed, so the ribbon and
        ' these five items end up with glyph skinning switched off.
        Me.btiTareas.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.bbiInfoVersion.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.btnConfigUsu.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.bbiCambioConexion.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.bbiAvisos.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
    End Sub

    Private Sub btnConfigGral_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConfigGral.ItemClick
        Dim frm As New frmConfiGeneral
        frm.ShowDialog()
        ' This is the same reset as in the user configuration handler, applied once this dialog
        ' returns.
        Me.RibbonControl1.AllowGlyphSkinning = False
        Me.btiTareas.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.bbiInfoVersion.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.btnConfigUsu.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.bbiCambioConexion.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
        Me.bbiAvisos.ImageOptions.AllowGlyphSkinning = DefaultBoolean.False
    End Sub


    Private Sub btnFichar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFichar.ItemClick
        Dim frm As New frmFicharNew
        frm.ShowDialog()
    End Sub

    Private Sub btnResumenDispoPed_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnResumenDispoPed.ItemClick
        frmControlDisponibilidad.MdiParent = Me
        frmControlDisponibilidad.Show()
        frmControlDisponibilidad.Focus()
    End Sub

    Private Sub btnContratosPresu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnContratosPresu.ItemClick
        Dim frm As New frmContratosPresupuestos
        frm.ShowDialog()
    End Sub

    Private Sub btnCerrarVentanas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCerrarVentanas.ItemClick
        'uso openforms y recorro una coleccion que tiene el numero de formularios abiertos

        Dim lngTop As Integer = Application.OpenForms.Count
        ' Closing a form removes it from OpenForms and shifts later items down one place, so i is
        ' stepped back to visit the same index again; a form that refuses to close stays in its place,
        ' and the next one is visited. The bound stays at the starting count, so once the list
        ' shrinks, later indices run past the end, and the empty Catch lets the loop finish.
        For i = 1 To lngTop
            Try
                ' Forms with an empty Name are left open, as is frmMain.
                If Application.OpenForms.Item(i).Name <> "" Then
                    'SI NO ES EL FORMULARIO PRINCIPAL
                    If Application.OpenForms.Item(i).Name <> "frmMain" Then
                        ' The count is taken before Close so the loop can tell whether the form
                        ' actually left OpenForms.
                        Dim nAbiertas As Integer = Application.OpenForms.Count
                        Application.OpenForms.Item(i).Close()
                        If Application.OpenForms.Count < nAbiertas Then i = i - 1
                    End If
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub btnImportarTarifas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportarTarifas.ItemClick
        ' The wait form covers the importer's creation and first Show, where its Load runs. It is
        ' closed before Focus so that focus ends on the importer.
        AbrirFrmEspereConBloqueo()
        frmImportadorTarifas.MdiParent = Me
        frmImportadorTarifas.Show()
        CerrarFrmEspereConBloqueo()
        frmImportadorTarifas.Focus()
    End Sub

    Private Sub btnCrmVistaEventos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCrmVistaEventos.ItemClick
        AbrirFrmEspereConBloqueo()
        frmVistaEventos.MdiParent = Me
        frmVistaEventos.Show()
        CerrarFrmEspereConBloqueo()
        frmVistaEventos.Focus()
    End Sub

    Private Sub btnCambiarTarifas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCambiarTarifas.ItemClick
        Dim frm As New Auxiliares.frmCambiarTarifas
        frm.ShowDialog()
    End Sub

    Private Sub btnPaquetes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPaquetes.ItemClick
        Dim frm As New frmPaquetes
        frm.ShowDialog()
    End Sub


    Private Sub btnBloqueoAlmacen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBloqueoAlmacen.ItemClick
        Dim strContra As String
        ' This reads sClaveBlocSalidasAlma from ConfiguracionUsuarios for the row whose
        ' numIdUsuario is the current user.
        strContra = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
        ' Both an empty value and "0" count as no password, so the flag is not written and the
        ' lock dialog is not opened.
        If strContra = "" Or strContra = "0" Then
            objMsgBoxVoz.Show("Para Utilizar esta Opción debe establecer una Contraseña en la Configuración de Usuarios", False, False, False, "", "")
            Exit Sub
        End If
        'filtro a true
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bBlocSalidasAlma=1 WHERE numIdUsuario=" & objFunciones.UsuarioNum)
        Dim frm As New frmBloqueoAlmacen
        frm.ShowDialog()
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        'uso openforms y recorro una coleccion que tiene el numero de formularios abiertos
        Dim lngTop As Integer = Application.OpenForms.Count
        ' This is the same close-all-children loop as btnCerrarVentanas, including the swallowed
        ' errors once indices run past the shrinking list.
        For i = 1 To lngTop
            Try
                If Application.OpenForms.Item(i).Name <> "" Then
                    'SI NO ES EL FORMULARIO PRINCIPAL
                    If Application.OpenForms.Item(i).Name <> "frmMain" Then
                        Dim nAbiertas As Integer = Application.OpenForms.Count
                        Application.OpenForms.Item(i).Close()
                        If Application.OpenForms.Count < nAbiertas Then i = i - 1
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        ' The download form is created but never shown. DescargarActu is called on it directly
        ' once the child windows are closed.
        Dim frm As New frmDescargarActu
        frm.DescargarActu()

    End Sub

    Private Sub btnNuestrosBancos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNuestrosBancos.ItemClick
        ' The WHERE clause limits the bank list to rows whose numCPRTA is 0, and this form is
        ' passed as the last argument.
        CargarBancos("BancosRemesas", "numId", 0, "BANCOSREMESAS", "Bancos", "La", 0, "", " WHERE numCPRTA=0", Me)
    End Sub

    Private Sub btnComparativaPresuCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnComparativaPresuCli.ItemClick
        Dim frm As New frmComparativaPresu
        frm.ShowDialog()
    End Sub

    Private Sub btnCrearUsu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCrearUsu.ItemClick
        Dim frm As New frmNuevoUsuario
        frm.ShowDialog()
    End Sub

    Private Sub cmdHistoCompras_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdHistoCompras.ItemClick
        ' The same routine serves both histories, and the "Compras" or "Ventas" argument picks
        ' which one is shown.
        objAuxiliares.RelacionHistorico("Compras")
    End Sub

    Private Sub cmdHistoVentas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdHistoVentas.ItemClick
        objAuxiliares.RelacionHistorico("Ventas")
    End Sub

    Private Sub btnCierreGastosMes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCierreGastosMes.ItemClick
        '2-10-21
        'Permitir acceso solo a user con permisos
        Dim bAcceso As Boolean
        ' The Boolean read from bAccesoEstraFinan for the current user gates this window. False
        ' shows the refusal message, and nothing is opened or locked.
        bAcceso = objFunciones.Vinculo("ConfiguracionUsuarios", "bAccesoEstraFinan", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Booleano, "")
        If bAcceso = False Then
            objMsgBoxVoz.Show("No tiene Permiso para Utilizar esta Opción", False, False, False, "", "")
            Exit Sub
        End If
        AbrirFrmEspereConBloqueo()
        ' The window becomes an MDI child only after the permission check has passed.
        frmEstratComerFinanciera.MdiParent = Me
        frmEstratComerFinanciera.Show()
        CerrarFrmEspereConBloqueo()
        frmEstratComerFinanciera.Focus()
    End Sub

    Private Sub btnEstrategiaComercial_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEstrategiaComercial.ItemClick
        '7-6-2023
        AbrirFrmEspereConBloqueo()
        ' This handler has no permission check and opens the window for any user.
        frmEstrategiaComercial.MdiParent = Me
        frmEstrategiaComercial.Show()
        CerrarFrmEspereConBloqueo()
        frmEstrategiaComercial.Focus()
    End Sub

    Private Sub btnEventosPOrdiasOper_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEventosPOrdiasOper.ItemClick
        '22-2-24
        AbrirFrmEspereConBloqueo()
        ' This follows the same open, show, close-wait, focus order as the other non-modal
        ' windows.
        frmEventosPorDiasOperarios.MdiParent = Me
        frmEventosPorDiasOperarios.Show()
        CerrarFrmEspereConBloqueo()
        frmEventosPorDiasOperarios.Focus()
    End Sub

    Private Sub btnCalenGeral_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCalenGeral.ItemClick
        '21-3-24
        'consulto el numero de operario de session
        Dim iCdOperario As Integer
        ' This looks up the Operarios row whose numCdUsuario equals the current user. A result of
        ' 0 means no operator is linked, and access is refused before any window opens.
        iCdOperario = objFunciones.Vinculo("Operarios", "numCodigo", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
        If iCdOperario = 0 Then
            objMsgBoxVoz.Show("ACCESO DENEGADO" & vbCrLf & "Debe de Vincular su Perfil con su Operario" & vbCrLf _
                              & "Abra la ficha de Operarios y Vincule su Operario con su Usuario", False, False, False, "", "")
            Exit Sub
        End If
        AbrirFrmEspereConBloqueo()
        frmCalendarioGeneral.MdiParent = Me
        ' On first display, Show runs the calendar's Load before nCdOperario is assigned two lines
        ' below, so code in Load sees the value the form had before this handler ran.
        frmCalendarioGeneral.Show()
        'enviar el codigo del operario de session
        frmCalendarioGeneral.nCdOperario = iCdOperario
        CerrarFrmEspereConBloqueo()
        ' Focus is given after the wait form closes so the calendar, not the wait form, is the
        ' active window.
        frmCalendarioGeneral.Focus()
    End Sub
End Class
