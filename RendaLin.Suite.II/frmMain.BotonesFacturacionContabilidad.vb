' Ribbon handlers on the main MDI form for the billing, purchasing, accounting, tax-model,
' treasury and auxiliary-table buttons. The five document buttons (client invoices, supplier
' quotes, purchase orders, purchase delivery notes, purchase invoices) follow one pattern. A modal
' frmBusquedasDocs dialog runs first. The handler then reads the shared bNuevoDocumento flag and
' sItemBuscarKeyDown, and checks the ModoBarra of a single shared document form before either
' starting a new record (Altas) or loading the chosen one (CargarDocumento). The remaining buttons
' open MDI children, either shared form objects or new instances per click, or a modal frmAuxiliar
' pointed at one table through sTabla.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports Funciones.clsFunciones


Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm



    ''' <summary>
    ''' Client-invoice button. It lets the user search or ask for a new invoice, then either opens
    ''' frmFacturasClientes in creation mode or loads the chosen invoice, unless that form is
    ''' already busy in another mode.
    ''' </summary>
    Private Sub btnFacturasV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFacturasV.ItemClick
        Dim frmSelTp As New frmBusquedasDocs

        ' The flag is cleared before the dialog opens and read after it closes, so only what
        ' happens inside the dialog can make it True; without the reset, a "new" choice from an
        ' earlier click would leak into this one.
        bNuevoDocumento = False
        ' The dialog's caption shows the user which document type the search is for.
        frmSelTp.nbNuevo.Caption = "FACTURAS CLIENTES"
        frmSelTp.FacturaV()
        ' ShowDialog blocks until the search form closes, so bNuevoDocumento and
        ' sItemBuscarKeyDown are final when the checks below run.
        frmSelTp.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here once
        ' its results are no longer needed.
        frmSelTp.Dispose()

        ' True means the user chose to create a document; False means an existing one may have
        ' been picked for viewing.
        If bNuevoDocumento = True Then
            ' The shared form may already be in use. An empty ModoBarra or "CONSULTAS" lets the
            ' request through; any other mode blocks it. For example, ModoBarra = "CONSULTAS"
            ' passes the inner test and a new invoice is started, while a non-empty mode other
            ' than "CONSULTAS" shows the message below and only focuses the form.
            If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    ' The wait screen is closed before the message box so the message is not
                    ' hidden behind it; every path that reaches creation or the blocked message
                    ' closes it.
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear una Factura de Clientes", False, False, False, "Hay uno en MODO " & frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    ' Focus brings the busy form forward so the user can finish the pending work
                    ' there.
                    frmFacturasClientes.Focus()
                Else
                    frmFacturasClientes.MdiParent = frmPrincipal
                    frmFacturasClientes.Show()
                    ' Altas is called only after Show, so creation mode starts on a visible form.
                    frmFacturasClientes.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmFacturasClientes.MdiParent = frmPrincipal
                frmFacturasClientes.Show()
                frmFacturasClientes.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Viewing an existing document obeys the same mode rule as creation, so work that is
            ' not yet finished is not replaced by a loaded document.
            If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar una Factura de Clientes", False, False, False, "Hay uno en MODO " & frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra, "")
                    frmFacturasClientes.Focus()
                    Exit Sub
                Else
                    ' An empty search key means the dialog closed without a selection, and nothing
                    ' is opened.
                    If sItemBuscarKeyDown <> "" Then
                        ' The wait screen covers the time CargarDocumento takes to load, and is
                        ' closed before focus returns to the document.
                        AbrirFrmEspereConBloqueo()
                        frmFacturasClientes.MdiParent = Me
                        frmFacturasClientes.Show()
                        ' The form is shown before loading so CargarDocumento works on a visible
                        ' MDI child.
                        frmFacturasClientes.CargarDocumento()
                        CerrarFrmEspereConBloqueo()
                        frmFacturasClientes.Focus()
                    Else
                    End If
                End If
            Else
                ' Same load path as above, for a form with no active mode.
                If sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmFacturasClientes.MdiParent = Me
                    frmFacturasClientes.Show()
                    frmFacturasClientes.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmFacturasClientes.Focus()
                Else
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' frmFacturasAuto is a single shared form object, so later clicks bring the same window
    ''' forward instead of opening another.
    ''' </summary>
    Private Sub btnFactuArtiClientes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFactuArtiClientes.ItemClick
        frmFacturasAuto.MdiParent = Me
        frmFacturasAuto.Show()
        frmFacturasAuto.Focus()
    End Sub


    ''' <summary>
    ''' Same shared-instance pattern as the button above, for frmInfoDia.
    ''' </summary>
    Private Sub btnInfoDia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnInfoDia.ItemClick
        frmInfoDia.MdiParent = Me
        frmInfoDia.Show()
        frmInfoDia.Focus()
    End Sub

    ''' <summary>
    ''' Supplier-quote button. The flow is the same as the client-invoice handler, but it opens
    ''' frmPresupuestosProve and the dialog is set up with PresupuestoC.
    ''' </summary>
    Private Sub btnPresupuestosC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPresupuestosC.ItemClick
        Dim frmSelTp As New frmBusquedasDocs

        bNuevoDocumento = False
        frmSelTp.nbNuevo.Caption = "PRESUPUESTOS PROVEEDORES"
        frmSelTp.PresupuestoC()
        frmSelTp.ShowDialog()
        frmSelTp.Dispose()

        If bNuevoDocumento = True Then
            ' A non-empty mode other than "CONSULTAS" blocks creation; an empty mode or
            ' "CONSULTAS" lets Altas run.
            If frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear un Presupuesto de Proveedores", False, False, False, "Hay uno en MODO " & frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPresupuestosProve.Focus()
                Else
                    frmPresupuestosProve.MdiParent = frmPrincipal
                    frmPresupuestosProve.Show()
                    frmPresupuestosProve.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmPresupuestosProve.MdiParent = frmPrincipal
                frmPresupuestosProve.Show()
                frmPresupuestosProve.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Viewing obeys the same mode rule; with no search key left by the dialog, nothing is
            ' loaded.
            If frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Presupuesto de Proveedores", False, False, False, "Hay uno en MODO " & frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPresupuestosProve.Focus()
                    Exit Sub
                Else
                    If sItemBuscarKeyDown <> "" Then
                        AbrirFrmEspereConBloqueo()
                        frmPresupuestosProve.MdiParent = Me
                        frmPresupuestosProve.Show()
                        frmPresupuestosProve.CargarDocumento()
                        CerrarFrmEspereConBloqueo()
                        frmPresupuestosProve.Focus()
                    Else
                    End If
                End If
            Else
                If sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmPresupuestosProve.MdiParent = Me
                    frmPresupuestosProve.Show()
                    frmPresupuestosProve.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmPresupuestosProve.Focus()
                Else
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Purchase-order button. It repeats the document pattern with frmPedidosProve and the PedidoC
    ''' dialog setup.
    ''' </summary>
    Private Sub btnPedidosC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPedidosC.ItemClick
        Dim frmSelTp As New frmBusquedasDocs

        bNuevoDocumento = False
        frmSelTp.nbNuevo.Caption = "PEDIDOS COMPRAS"
        frmSelTp.PedidoC()
        frmSelTp.ShowDialog()
        frmSelTp.Dispose()

        If bNuevoDocumento = True Then
            ' The mode of the shared order form decides whether creation can proceed. Only "" and
            ' "CONSULTAS" allow it.
            If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear un Pedido de Proveedores", False, False, False, "Hay uno en MODO " & frmPedidosProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPedidosProve.Focus()
                Else
                    frmPedidosProve.MdiParent = frmPrincipal
                    frmPedidosProve.Show()
                    frmPedidosProve.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmPedidosProve.MdiParent = frmPrincipal
                frmPedidosProve.Show()
                frmPedidosProve.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Loading an existing order needs the same free mode and a non-empty
            ' sItemBuscarKeyDown from the search dialog.
            If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Pedido de Proveedores", False, False, False, "Hay uno en MODO " & frmPedidosProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmPedidosProve.Focus()
                    Exit Sub
                Else
                    If sItemBuscarKeyDown <> "" Then
                        AbrirFrmEspereConBloqueo()
                        frmPedidosProve.MdiParent = Me
                        frmPedidosProve.Show()
                        frmPedidosProve.CargarDocumento()
                        CerrarFrmEspereConBloqueo()
                        frmPedidosProve.Focus()
                    Else
                    End If
                End If
            Else
                If sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmPedidosProve.MdiParent = Me
                    frmPedidosProve.Show()
                    frmPedidosProve.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmPedidosProve.Focus()
                Else
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Purchase delivery-note button. It repeats the document pattern with frmAlbaranesProve and
    ''' the AlbaranC dialog setup.
    ''' </summary>
    Private Sub btnAlbaranesC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAlbaranesC.ItemClick
        Dim frmSelTp As New frmBusquedasDocs

        bNuevoDocumento = False
        frmSelTp.nbNuevo.Caption = "ALBARANES COMPRAS"
        frmSelTp.AlbaranC()
        frmSelTp.ShowDialog()
        frmSelTp.Dispose()

        If bNuevoDocumento = True Then
            ' Creation is refused while the delivery-note form is in any mode other than "" or
            ' "CONSULTAS".
            If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear un Albarán de Proveedores", False, False, False, "Hay uno en MODO " & frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmAlbaranesProve.Focus()
                Else
                    frmAlbaranesProve.MdiParent = frmPrincipal
                    frmAlbaranesProve.Show()
                    frmAlbaranesProve.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmAlbaranesProve.MdiParent = frmPrincipal
                frmAlbaranesProve.Show()
                frmAlbaranesProve.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Loading follows the same mode rule. CargarDocumento runs after Show and inside the
            ' wait screen.
            If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar un Albarán de Proveedores", False, False, False, "Hay uno en MODO " & frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmAlbaranesProve.Focus()
                    Exit Sub
                Else
                    If sItemBuscarKeyDown <> "" Then
                        AbrirFrmEspereConBloqueo()
                        frmAlbaranesProve.MdiParent = Me
                        frmAlbaranesProve.Show()
                        frmAlbaranesProve.CargarDocumento()
                        CerrarFrmEspereConBloqueo()
                        frmAlbaranesProve.Focus()
                    Else
                    End If
                End If
            Else
                If sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmAlbaranesProve.MdiParent = Me
                    frmAlbaranesProve.Show()
                    frmAlbaranesProve.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmAlbaranesProve.Focus()
                Else
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Purchase-invoice button. It repeats the document pattern with frmFacturasProve and the
    ''' FacturaC dialog setup.
    ''' </summary>
    Private Sub btnFacturasC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFacturasC.ItemClick
        Dim frmSelTp As New frmBusquedasDocs

        bNuevoDocumento = False
        frmSelTp.nbNuevo.Caption = "FACTURAS COMPRAS"
        frmSelTp.FacturaC()
        frmSelTp.ShowDialog()
        frmSelTp.Dispose()

        If bNuevoDocumento = True Then
            ' The same mode gate as the other document buttons: an empty mode or "CONSULTAS"
            ' allows Altas, and any other mode only shows the message.
            If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Crear una Factura de Proveedores", False, False, False, "Hay uno en MODO " & frmFacturasProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmFacturasProve.Focus()
                Else
                    frmFacturasProve.MdiParent = frmPrincipal
                    frmFacturasProve.Show()
                    frmFacturasProve.Altas(False)
                    CerrarFrmEspereConBloqueo()
                End If
            Else
                frmFacturasProve.MdiParent = frmPrincipal
                frmFacturasProve.Show()
                frmFacturasProve.Altas(False)
                CerrarFrmEspereConBloqueo()
            End If
        Else
            ' Loading a purchase invoice needs a free form and a search key set by the dialog.
            If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "" Then
                If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CerrarFrmEspereConBloqueo()
                    objMsgBoxVoz.Show("No se puede Consultar una Factura de Proveedores", False, False, False, "Hay uno en MODO " & frmFacturasProve.CtlBarraMtoGestion1.ModoBarra, "")
                    frmFacturasProve.Focus()
                    Exit Sub
                Else
                    If sItemBuscarKeyDown <> "" Then
                        AbrirFrmEspereConBloqueo()
                        frmFacturasProve.MdiParent = Me
                        frmFacturasProve.Show()
                        frmFacturasProve.CargarDocumento()
                        CerrarFrmEspereConBloqueo()
                        frmFacturasProve.Focus()
                    Else
                    End If
                End If
            Else
                If sItemBuscarKeyDown <> "" Then
                    AbrirFrmEspereConBloqueo()
                    frmFacturasProve.MdiParent = Me
                    frmFacturasProve.Show()
                    frmFacturasProve.CargarDocumento()
                    CerrarFrmEspereConBloqueo()
                    frmFacturasProve.Focus()
                Else
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shared journal form, reused on each click.
    ''' </summary>
    Private Sub btnDiario_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDiario.ItemClick
        frmDiario.MdiParent = Me
        frmDiario.Show()
        frmDiario.Focus()
    End Sub

    'Traspasar Asientos
    Private Sub btnTraspasoAsi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTraspasoAsi.ItemClick
        ' Shared instance, so repeated clicks focus the existing transfer window.
        frmTraspasoAsientos.MdiParent = Me
        frmTraspasoAsientos.Show()
        frmTraspasoAsientos.Focus()
    End Sub


    Private Sub btnIntroAsientos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnIntroAsientos.ItemClick
        ' Manual journal entry is handed to objAuxiliares, which opens whatever it needs itself.
        objAuxiliares.AsientosManual()
    End Sub


    Private Sub btnCtasContables_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCtasContables.ItemClick
        ' frmAuxiliar is generic. sTabla picks which table it edits and is set before ShowDialog,
        ' so the form has the table name when it loads. Here it is "SubCuentas".
        Dim frmCtas As New Auxiliares.frmAuxiliar
        frmCtas.sTabla = "SubCuentas"
        frmCtas.ShowDialog()

    End Sub


    Private Sub btn303_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn303.ItemClick
        ' A new frmMod303 is created on every click, so several of these windows can be open at
        ' once. Unlike most children here, it is parented to frmPrincipal.
        Dim frm303 As New frmMod303
        frm303.MdiParent = frmPrincipal
        frm303.Show()
        frm303.Focus()
    End Sub


    Private Sub btn111_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn111.ItemClick
        ' Same per-click new instance as the 303 button, for frmMod111.
        Dim frm111 As New frmMod111
        frm111.MdiParent = frmPrincipal
        frm111.Show()
        frm111.Focus()
    End Sub


    Private Sub btn347_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn347.ItemClick
        ' Unlike the 303 and 111 buttons, this one reuses one shared frmMod347 object.
        frmMod347.MdiParent = Me
        frmMod347.Show()
        frmMod347.Focus()
    End Sub


    Private Sub btnGestionCajas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGestionCajas.ItemClick
        ' The shared form is shown but not focused, so a window that is already open may stay
        ' behind others.
        frmGestionCajas.MdiParent = Me
        frmGestionCajas.Show()
    End Sub


    Private Sub btnIvaCaja_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnIvaCaja.ItemClick
        ' Shared instance, shown and focused.
        frmIvaCaja.MdiParent = Me
        frmIvaCaja.Show()
        frmIvaCaja.Focus()
    End Sub


    Private Sub btnCajas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCajas.ItemClick
        ' Generic auxiliary editor pointed at the "Cajas" table and shown modally.
        Dim frmCajas As New Auxiliares.frmAuxiliar
        frmCajas.sTabla = "Cajas"
        frmCajas.ShowDialog()
    End Sub


    Private Sub btnTesoreria_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTesoreriaCli.ItemClick
        ' The wait screen covers building frmTesoreria and setting up its control. It is closed
        ' before Show so the finished form is not covered.
        AbrirFrmEspereConBloqueo()
        Dim frmTeso As New frmTesoreria
        ' CargarVariablesPublicas receives the client-side set of names. The supplier button below
        ' makes the same call with its own values, so one control serves both views.
        frmTeso.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        ' The label tells the user which side of treasury this window shows.
        frmTeso.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE CLIENTES"
        frmTeso.MdiParent = Me
        CerrarFrmEspereConBloqueo()
        frmTeso.Show()
    End Sub


    Private Sub btnTesoreriaPro_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTesoreriaPro.ItemClick
        AbrirFrmEspereConBloqueo()
        Dim frmTeso As New frmTesoreria
        ' Supplier-side values for the same control setup used by the client button.
        frmTeso.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "Tesorería", "Proveedores", False)
        frmTeso.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE PROVEEDORES"
        ' This hidden control is the only extra difference from the client treasury window besides
        ' the names and the label.
        frmTeso.CtlVencimientosII1.nbRemesados.Visible = False
        frmTeso.MdiParent = Me
        CerrarFrmEspereConBloqueo()
        frmTeso.Show()
    End Sub


    Private Sub btnFormasPago_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFormasPago.ItemClick
        ' Generic auxiliary editor pointed at "FormasPago", shown modally.
        Dim frmFPago As New Auxiliares.frmAuxiliar
        frmFPago.sTabla = "FormasPago"
        frmFPago.ShowDialog()
    End Sub


    Private Sub btnImpagados_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImpagados.ItemClick
        ' Shared instance, shown without a Focus call.
        frmReclamacionesImpagados.MdiParent = Me
        frmReclamacionesImpagados.Show()
    End Sub


    Private Sub btnRemesaPagare_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRemesaPagare.ItemClick
        ' Shared instance, reused across clicks.
        frmRemPagare.MdiParent = Me
        frmRemPagare.Show()
        frmRemPagare.Focus()
    End Sub


    Private Sub btnRemesasClientes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRemesasClientes.ItemClick
        ' Shared instance, reused across clicks.
        frmRemesasCli.MdiParent = Me
        frmRemesasCli.Show()
        frmRemesasCli.Focus()
    End Sub


    ''' <summary>
    ''' Opens the "FE_CentrosAdmin" table. All settings go in before ShowDialog, so the form starts
    ''' with them applied.
    ''' </summary>
    Private Sub frmEF_CentroAdmin_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCentroAdmin.ItemClick
        Dim frmAdmin As New Auxiliares.frmAuxiliar
        frmAdmin.sTabla = "FE_CentrosAdmin"
        ' bTodosCentrosAdmin is turned on only for this table.
        frmAdmin.bTodosCentrosAdmin = True
        ' The bar panel is hidden, and docking the grid with Fill lets it take the freed space.
        frmAdmin.PanelBarra.Visible = False
        frmAdmin.GridControl.Dock = DockStyle.Fill
        frmAdmin.ShowDialog()
    End Sub

    Private Sub btnTiposIva_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTiposIva.ItemClick
        ' Generic auxiliary editor pointed at "TiposIva", shown modally.
        Dim frmIvas As New Auxiliares.frmAuxiliar
        frmIvas.sTabla = "TiposIva"
        frmIvas.ShowDialog()
    End Sub

    Private Sub btnEstadoEmp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEstadoEmp.ItemClick
        ' The work is handed to objAuxiliares.EstadoEmprea.
        objAuxiliares.EstadoEmprea()
    End Sub

    Private Sub btnEstadVentasRepre_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEstadVentasRepre.ItemClick

        ' A new sales-representative statistics window is created and shown on each click.
        Dim frmEstadVentasRepre As New frmVentasRepresentantes
        frmEstadVentasRepre.MdiParent = Me
        frmEstadVentasRepre.Show()
    End Sub

End Class
