' Handles the main form's ribbon buttons for master files, warehouse, after-sales service and
' sales documents, each button wired through a Handles clause. Lookup tables open in a new modal
' frmAuxiliar that is told which table to maintain through sTabla. Most other screens use the
' form's shared default instance as an MDI child, bracketed by AbrirFrmEspereConBloqueo and
' CerrarFrmEspereConBloqueo. The article, quote, order and delivery-note buttons first show a
' modal search dialog and then read two shared values, bNuevoDocumento and
' clsFunciones.sItemBuscarKeyDown, to decide whether to create a document, load one, or do
' nothing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Ribbon
Imports System.Xml.Serialization
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.Skins
Imports Funciones.clsFunciones
Imports Informes
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.FolderBrowserDialog
Imports DevExpress.Utils.Menu

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Referring to frmRepresentantes by its class name uses Visual Basic's default instance, so
    ''' every click reuses the same window instead of opening another. The wait screen is closed
    ''' before Focus, so focus lands on the form and not on the wait screen.
    ''' </summary>
    Private Sub btnRepresentantes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRepresentantes.ItemClick
        AbrirFrmEspereConBloqueo()
        frmRepresentantes.MdiParent = Me
        frmRepresentantes.Show()
        CerrarFrmEspereConBloqueo()
        frmRepresentantes.Focus()
    End Sub

    ''' <summary>
    ''' sTabla is the only property set before the dialog opens, so it alone decides which table the
    ''' dialog edits. ShowDialog blocks this handler until the dialog closes.
    ''' </summary>
    Private Sub btnAlmacenes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAlmacenes.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Almacenes"
        objAux.ShowDialog()
        objAux.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as the other lookup buttons: a new frmAuxiliar for each click, shown modally,
    ''' with "CodPos" as the table.
    ''' </summary>
    Private Sub btnCodPostal_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCodPostal.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "CodPos"
        objAux.ShowDialog()
    End Sub

    Private Sub btnClasificacion_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnClasificacion.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "ClasificaCli"
        objAux.ShowDialog()
    End Sub

    Private Sub btnGrupos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGrupos.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Grupos"
        objAux.ShowDialog()
    End Sub


    ''' <summary>
    ''' The handlers from here down to btnCoef differ only in the sTabla string passed to the shared
    ''' auxiliary dialog.
    ''' </summary>
    Private Sub btnSeriesFac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSeriesFac.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "SeriesCli"
        objAux.ShowDialog()
    End Sub

    Private Sub btnTiposClientes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTiposClientes.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "TiposCliPro"
        objAux.ShowDialog()
    End Sub

    Private Sub btnTecnicos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTecnicos.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Tecnicos"
        objAux.ShowDialog()
    End Sub

    Private Sub btnUndMedida_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUndMedida.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "UndMedida"
        objAux.ShowDialog()
    End Sub

    Private Sub btnRutas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRutas.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Rutas"
        objAux.ShowDialog()
    End Sub

    Private Sub btnZonas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnZonas.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Zonas"
        objAux.ShowDialog()
    End Sub

    Private Sub btnPartEstad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPartEstad.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "PartEstad"
        objAux.ShowDialog()
    End Sub

    Private Sub btnCoef_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCoef.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Coeficientes"
        objAux.ShowDialog()
    End Sub

    ''' <summary>
    ''' The EAN form is shown before CargarEanReferencia(False) runs, so its data loads into a
    ''' window that is already visible. The wait screen stays up through the load and the Focus
    ''' call.
    ''' </summary>
    Private Sub btnEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEan.ItemClick
        AbrirFrmEspereConBloqueo()
        frmAlmacenEAN2.MdiParent = Me
        frmAlmacenEAN2.Show()
        frmAlmacenEAN2.CargarEanReferencia(False)
        frmAlmacenEAN2.Focus()
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Runs the article search modally, then acts on what the search left in shared state. If
    ''' bNuevoDocumento is True, it opens frmArticulos in create mode. Otherwise, if
    ''' sItemBuscarKeyDown holds a value, it loads that article. Both paths are refused while
    ''' frmArticulos is in a bar mode other than "" or "CONSULTAS".
    ''' </summary>
    Private Sub btnArticulos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnArticulos.ItemClick
        ' Reset before the search opens, so True afterwards can only come from code that ran while
        ' the search dialog was open.
        bNuevoDocumento = False

        Dim objArt As New frmBusquedaArti
        objArt.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' explicitly.
        objArt.Dispose()

        If bNuevoDocumento = True Then
            ' An empty ModoBarra and "CONSULTAS" both let the new article proceed. Any other mode
            ' means the shared form is busy, so the handler shows a message and brings that form
            ' to the front instead of replacing its content.
            If frmArticulos.CtlBarraMtoArticulos1.ModoBarra <> "" Then
                If frmArticulos.CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
                    ' The wait screen is closed before the message box appears, so the message is
                    ' not hidden behind it.
                    CerrarFrmEspereConBloqueo()
                    ' The detail text is "Hay uno en MODO " followed by the current mode string.
                    ' For example, with ModoBarra equal to X the user reads "Hay uno en MODO X".
                    objMsgBoxVoz.Show("No se puede Crear un Artículo", False, False, False, "Hay uno en MODO " & frmArticulos.CtlBarraMtoArticulos1.ModoBarra, "")
                    frmArticulos.Focus()
                Else
                    frmArticulos.MdiParent = frmPrincipal
                    frmArticulos.Show()
                    ' Altas is called after Show, so create mode starts on a window that is
                    ' already displayed.
                    frmArticulos.Altas()
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmArticulos.MdiParent = frmPrincipal
                frmArticulos.Show()
                frmArticulos.Altas()
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Consult path: a busy bar mode stops the handler here, before any load. Note that the
            ' create path above does not exit early, but its If/Else already keeps the busy case
            ' from reaching Altas.
            If frmArticulos.CtlBarraMtoArticulos1.ModoBarra <> "" Then
                If frmArticulos.CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Artículo", False, False, False, "Hay uno en MODO " & frmArticulos.CtlBarraMtoArticulos1.ModoBarra, "")
                    frmArticulos.Focus()
                    Exit Sub
                End If

                ' A non-empty sItemBuscarKeyDown is what the search dialog left to open. An empty
                ' value, for example when the search is closed without choosing anything, means no
                ' form is shown at all.
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmArticulos.MdiParent = Me
                    frmArticulos.Show()
                    ' CargarDocumento runs after Show, so the loaded article appears in the
                    ' visible default instance.
                    frmArticulos.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmArticulos.Focus()
                End If

            Else
                ' With no mode set yet, the load goes ahead without the busy check. The rest of
                ' this branch matches the "CONSULTAS" branch.
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmArticulos.MdiParent = Me
                    frmArticulos.Show()
                    frmArticulos.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmArticulos.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' A new transfer window for each click, shown modally, so this handler waits until the
    ''' transfer dialog closes.
    ''' </summary>
    Private Sub btnTraspasoEntreAlm_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTraspasoEntreAlm.ItemClick
        Dim objTra As New frmTraspasoAlmacenes
        objTra.ShowDialog()
    End Sub

    Private Sub btnSubFamilias_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSubFamilias.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "SubFamilias"
        objAux.ShowDialog()
    End Sub

    Private Sub btnFamSubFam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFamilias.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "Familias"
        objAux.ShowDialog()
    End Sub

    Private Sub btnGruposRef_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGruposRef.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "GrupoRef"
        objAux.ShowDialog()
    End Sub

    Private Sub btnSubGruposRef_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSubGruposRef.ItemClick
        Dim objAux As New Auxiliares.frmAuxiliar
        objAux.sTabla = "SubGrupoRef"
        objAux.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shown non-modally as an MDI child. Because this is the default instance, later clicks show
    ''' the same window again.
    ''' </summary>
    Private Sub btnLotes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLotes.ItemClick
        frmLotes.MdiParent = Me
        frmLotes.Show()
    End Sub

    Private Sub btnAgrupaciones_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAgrupaciones.ItemClick
        frmAgrupaciones.MdiParent = Me
        frmAgrupaciones.Show()
    End Sub

    ''' <summary>
    ''' Unlike the default-instance screens, each click creates a separate evolution window. nAlma
    ''' is set before CargarReferencias so the references load with that value, and only then is the
    ''' window shown.
    ''' </summary>
    Private Sub btnEvolRef_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEvolRef.ItemClick
        Dim objEvo As New frmEvolucionRef
        objEvo.nAlma = 1
        objEvo.MdiParent = frmPrincipal
        objEvo.CargarReferencias()
        objEvo.Show()
    End Sub

    ''' <summary>
    ''' The shared default instance is shown modally, so this handler returns only after the
    ''' availability window closes.
    ''' </summary>
    Private Sub btnDisponibilidad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisponibilidad.ItemClick
        frmDisponibilidadMultiAlmacen.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opened under frmPrincipal while the wait screen is up. Focus runs after the wait screen
    ''' closes.
    ''' </summary>
    Private Sub btnAvisosAlquileres_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAvisosAlquileres.ItemClick
        AbrirFrmEspereConBloqueo()
        frmAvisosAlquilerNEW.MdiParent = frmPrincipal
        frmAvisosAlquilerNEW.Show()
        CerrarFrmEspereConBloqueo()
        frmAvisosAlquilerNEW.Focus()
    End Sub

    Private Sub btnEnRevision_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEnRevision.ItemClick
        Dim objRev As New frmOrdenCargaEANRevision
        objRev.ShowDialog()
    End Sub

    Private Sub BtnAvisosEnvioSat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAvisosEnvioSat.ItemClick
        ' The work is delegated entirely to objAuxiliares. No form is opened in this handler.
        objAuxiliares.AvisosEnviosSat()
    End Sub

    Private Sub btnOrdenRepar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOrdenRepar.ItemClick
        AbrirFrmEspereConBloqueo()
        frmSAT.MdiParent = Me
        frmSAT.Show()
        CerrarFrmEspereConBloqueo()
        frmSAT.Focus()
    End Sub

    Private Sub btnSatClientes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatClientes.ItemClick
        AbrirFrmEspereConBloqueo()
        frmSATclientes.MdiParent = Me
        frmSATclientes.Show()
        CerrarFrmEspereConBloqueo()
        frmSATclientes.Focus()
    End Sub

    Private Sub cmdAgendPend_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdAgendPend.ItemClick
        ' No wait screen here: the default agenda instance is attached, shown and focused
        ' directly.
        frmAgendaDev.MdiParent = Me
        frmAgendaDev.Show()
        frmAgendaDev.Focus()
    End Sub

    Private Sub btnEventosActivos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEventosActivos.ItemClick
        frmControlEventos.MdiParent = Me
        frmControlEventos.Show()
    End Sub

    Private Sub btnDevolMasiva_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDevolMasiva.ItemClick
        ' A new modal window for each click, the same as the review button above.
        Dim objDev As New frmOrdenCargaEANEntrada
        objDev.ShowDialog()
    End Sub

    Private Sub btnInventario_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnInventario.ItemClick
        ' The default inventory instance, shown non-modally as an MDI child of this form.
        frmInvenCodBar.MdiParent = Me
        frmInvenCodBar.Show()
    End Sub

    ''' <summary>
    ''' Same create-or-load flow as the article button, but against frmPresupuestosClientes and its
    ''' CtlBarraMtoGestion1 bar, with a shared frmBusquedasDocs as the search dialog.
    ''' </summary>
    Private Sub btnPresupuestosV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPresupuestosV.ItemClick
        Dim objPresu As New frmBusquedasDocs
        bNuevoDocumento = False
        ' The caption and PresupuestoV() both configure the generic search dialog before it is
        ' shown. Calling them after ShowDialog would have no effect, because ShowDialog blocks
        ' until the dialog closes.
        objPresu.nbNuevo.Caption = "PRESUPUESTOS CLIENTES"
        objPresu.PresupuestoV()
        objPresu.ShowDialog()
        objPresu.Dispose()

        If bNuevoDocumento = True Then
            ' The mode rule is the same as for articles: an empty mode or "CONSULTAS" allows a new
            ' quote, and any other mode shows its name in the message and focuses the busy form.
            If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear un Presupuesto de Clientes", False, False, False, "Hay uno en MODO " & frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPresupuestosClientes.Focus()
                Else
                    frmPresupuestosClientes.MdiParent = frmPrincipal
                    frmPresupuestosClientes.Show()
                    ' Altas(False) puts the already-shown quote form into create mode.
                    frmPresupuestosClientes.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmPresupuestosClientes.MdiParent = frmPrincipal
                frmPresupuestosClientes.Show()
                frmPresupuestosClientes.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Loading an existing quote is refused while the form is busy, and the early Exit Sub
            ' leaves the form untouched.
            If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Presupuesto de Clientes", False, False, False, "Hay uno en MODO " & frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPresupuestosClientes.Focus()
                    Exit Sub
                End If

                ' The selected quote is loaded only when the search stored a key. The empty Else
                ' branch leaves the screen unchanged when nothing was chosen.
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmPresupuestosClientes.MdiParent = Me
                    frmPresupuestosClientes.Show()
                    frmPresupuestosClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmPresupuestosClientes.Focus()
                Else

                End If
            Else
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmPresupuestosClientes.MdiParent = Me
                    frmPresupuestosClientes.Show()
                    frmPresupuestosClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmPresupuestosClientes.Focus()
                Else

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Orders follow the quote flow exactly. The only differences are the search setup through
    ''' PedidoV() and the target form, frmPedidosClientes.
    ''' </summary>
    Private Sub btnPedidosV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPedidosV.ItemClick
        Dim objPed As New frmBusquedasDocs
        bNuevoDocumento = False
        objPed.nbNuevo.Caption = "PEDIDOS CLIENTES"
        objPed.PedidoV()
        objPed.ShowDialog()
        objPed.Dispose()

        If bNuevoDocumento = True Then
            ' A busy order form blocks creation and its current mode is reported. An empty mode or
            ' "CONSULTAS" lets Altas(False) run.
            If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear un Pedido de Clientes", False, False, False, "Hay uno en MODO " & frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPedidosClientes.Focus()
                Else
                    frmPedidosClientes.MdiParent = frmPrincipal
                    frmPedidosClientes.Show()
                    frmPedidosClientes.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmPedidosClientes.MdiParent = frmPrincipal
                frmPedidosClientes.Show()
                frmPedidosClientes.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' The consult path checks the mode first, then loads only when sItemBuscarKeyDown is
            ' non-empty.
            If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Pedido de Clientes", False, False, False, "Hay uno en MODO " & frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPedidosClientes.Focus()
                    Exit Sub
                End If

                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmPedidosClientes.MdiParent = Me
                    frmPedidosClientes.Show()
                    frmPedidosClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmPedidosClientes.Focus()
                Else

                End If
            Else
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmPedidosClientes.MdiParent = Me
                    frmPedidosClientes.Show()
                    frmPedidosClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmPedidosClientes.Focus()
                Else

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delivery notes repeat the same flow, using AlbaranV() to set up the search and
    ''' frmAlbaranesClientes as the target form.
    ''' </summary>
    Private Sub btnAlbaranesV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAlbaranesV.ItemClick
        Dim objAlb As New frmBusquedasDocs
        bNuevoDocumento = False
        objAlb.nbNuevo.Caption = "ALBARANES CLIENTES"
        objAlb.AlbaranV()
        objAlb.ShowDialog()
        objAlb.Dispose()

        If bNuevoDocumento = True Then
            ' Creation of a delivery note is blocked while the shared form is in any mode other
            ' than "" or "CONSULTAS".
            If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear un Albarán de Clientes", False, False, False, "Hay uno en MODO " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmAlbaranesClientes.Focus()
                Else
                    frmAlbaranesClientes.MdiParent = frmPrincipal
                    frmAlbaranesClientes.Show()
                    frmAlbaranesClientes.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmAlbaranesClientes.MdiParent = frmPrincipal
                frmAlbaranesClientes.Show()
                frmAlbaranesClientes.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Consulting a delivery note exits early when the form is busy. Otherwise it loads the
            ' stored key, if there is one.
            If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Albarán de Clientes", False, False, False, "Hay uno en MODO " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmAlbaranesClientes.Focus()
                    Exit Sub
                End If

                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmAlbaranesClientes.MdiParent = Me
                    frmAlbaranesClientes.Show()
                    frmAlbaranesClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmAlbaranesClientes.Focus()
                Else

                End If
            Else
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmAlbaranesClientes.MdiParent = Me
                    frmAlbaranesClientes.Show()
                    frmAlbaranesClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmAlbaranesClientes.Focus()
                Else

                End If
            End If
        End If
    End Sub

End Class
