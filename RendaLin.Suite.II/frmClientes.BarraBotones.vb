' Handles the client form's maintenance-bar events and the small buttons beside its lookup fields.
' Most bar events pass straight to Cancelar, Validar, Buscar, Informes or Incidencias, which live
' elsewhere in the class; some are blocked when the user is bound to a single client. Duplicating
' keeps the loaded client's remaining settings, resets the code to 0 and clears identity and
' contact fields. The lookup buttons open an auxiliary maintenance dialog on one table, then
' reload the matching SearchLookUpEdit and refocus it. The bank and address summary boxes are
' rebuilt from the selected lookup row after each reload and each dropdown close.
Imports Funciones.Ficheros
Imports Funciones.Aplicacion


Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports System.ComponentModel
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository

Imports Funciones.Formularios
Imports Funciones.Sistema
Imports Auxiliares
Imports Informes

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Control Barra Clientes"
    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        ' A non-zero ClienteAsignado blocks cancelling, and the same check guards duplicate, F7
        ' search and reports. Validate, incidents, attachments and tracking have no such check.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()

    End Sub

    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' A code of 0 means no client is loaded, so there is nothing to copy from.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        ' Switches NavigationUtilidades back to its first page before the form enters DUPLICAR
        ' mode.
        NavigationUtilidades.SelectedPageIndex = 0
        ''No permito grabar, ni validar. La finalidad de esta opción, es hacer el duplicar y que me permita cambiar los campos que proceda.
        ''Despues hay que grabar con un nuevo código.
        CtlBarraMto.ControlModo("DUPLICAR")

        nbModoBarra.Caption = "DUPLICAR CLIENTE"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        ' The code is reset before the two lookups are reloaded, so both are filled using code 0
        ' instead of the source client's code.
        txtCodigo.EditValue = 0
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        'Cargo infoBancos y Domicilios
        Dim aRowBan = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

        ' GetRowByKeyValue returns Nothing when the current bank value is not in the reloaded
        ' list, and the summary is then emptied. Otherwise columns 1 and 2 of the row are joined
        ' with three spaces, e.g. "A" and "B" give "A   B".
        If aRowBan Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            txtInfoBanco.Text = CStr(CType(aRowBan, DataRowView).Row.ItemArray(1))
            txtInfoBanco.Text = txtInfoBanco.Text & "   " & CStr(CType(aRowBan, DataRowView).Row.ItemArray(2))
        End If

        Dim aRowDom = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        ' Same pattern for the address summary, but it uses columns 1, 3, 4, 5 and 6 and skips
        ' column 2.
        If aRowDom Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            txtInfoDomicilio.Text = CStr(CType(aRowDom, DataRowView).Row.ItemArray(1))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(3))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(4))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(5))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(6))

        End If

        ' Name, tax id, address and contact fields are cleared so the copy must be given its own.
        ' Fields not listed here, such as payment terms and the other lookups, keep the source
        ' client's values.
        txtCif.Text = ""
        txtNombre.Text = ""
        txtNomComercial.Text = ""
        txtDomicilio.Text = ""
        txtCodPos.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""
        txtTel.Text = ""
        txtFax.Text = ""
        txtMovil.Text = ""
        txtExtension.Text = ""
        txtEmail.Text = ""
        txtWeb.Text = ""
        txtContacto.Text = ""
        memConfidencial.Text = ""
        memNotas.Text = ""
        memUltvisita.Text = ""

        ComprobarControlesObligados(False)
        ' Validate runs every rule on the provider, so the required fields just blanked show their
        ' error marks straight away.
        DxValidationProvider1.Validate()

        ' Record navigation is hidden while duplicating because both navigation handlers call
        ' CargarDocumento when they move, which would load a stored client over the copy.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        CtlBarraMto.aceUtilidades.Visible = False

        ' The pending due dates and the chart are reloaded now that the code is 0.
        CargarVtosPendientes()
        LlenarGrafico()

        txtCodigo.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Buscar()
        ' After Buscar runs, the cursor goes to the search box of CtlBusquedas1 so the user can
        ' type at once.
        CtlBusquedas1.scBuscar.Focus()
    End Sub
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Me.Informes()

    End Sub


    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click

        ' Previous uses DESC order with "<" and next uses ASC with ">", so each call looks for the
        ' nearest numCdCliente on its side of txtCodigo. The form loads that record only when the
        ' call returns True.
        Dim bMover As Boolean = objFunciones.MoverRegistrosBotones("Clientes", "numCdCliente", "DESC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'")

        If bMover = True Then CargarDocumento()

    End Sub
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click

        Dim bMover As Boolean = objFunciones.MoverRegistrosBotones("Clientes", "numCdCliente", "ASC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'")

        If bMover = True Then CargarDocumento()

    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos

        ' Attachments need a loaded client; the code is passed as text and filed under "Cliente".
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("Cliente", CStr(txtCodigo.EditValue), False)

    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento

        ' The dialog title combines code and name, e.g. "Cliente: 57 - " followed by the name.
        ' Because ShowDialog is modal, the notification refresh runs only after the dialog closes.
        Dim frm As New frmSeguimiento

        frm.Text = "Cliente: " & CStr(txtCodigo.EditValue) & " - " & txtNombre.Text

        frm.MostrarSeguimiento(CStr(txtCodigo.EditValue), "Clientes")
        frm.ShowDialog()
        NotificacionesBarra() 'Muestro las notificaciones
    End Sub
#End Region


    Private Sub cmdBancoCobro_Click(sender As Object, e As EventArgs) Handles cmdBancoCobro.Click

        ' Opens the auxiliary dialog on BancosRemesas, limited to rows with numCPRTA=0. After it
        ' closes, both the client's bank lookup and the collection-bank lookup (loaded with id 0)
        ' are refreshed.
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "BancosRemesas"
        frm.sTipo = "Bancos Cobro"
        frm.sFiltro = " WHERE numCPRTA=0"
        frm.ShowDialog()

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")
        objSlueGrid.CargarBancoCli(slueBancoCobroView, slueBancoCobro, 0, "Bancos de Cobro", "BancosRemesas")    ''cargo Bco cobro
        slueBancoCobro.Focus()

    End Sub

    Private Sub cmdDomicilios_Click(sender As Object, e As EventArgs) Handles cmdDomicilios.Click


        ' Addresses are edited only for a client that is already saved: the code must be non-zero
        ' and the bar must not be in ALTAS mode.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear o Modificar un Domicilio no puede estar en MODO ALTAS", False, False, False, "", "")
            Exit Sub
        End If

        ' Opens the address editor on DomEnvioClien, keyed by numIdDomEnvio and starting at the
        ' current selection. It is limited to this client's rows, e.g. code 57 gives " WHERE
        ' numIdCliente=57"; CInt keeps the filter numeric.
        CargarDomicilios("DomEnvioClien", "numIdDomEnvio", CLng(slueDomiEnvio.EditValue), "DOMICILIOSCLIENTES", "Domicilio del Cliente", "El", CLng(txtCodigo.EditValue), txtNombre.Text, " WHERE numIdCliente=" & CStr(CInt(txtCodigo.EditValue)), "numIdCliente", Me)

        ' The lookup is reloaded after the editor returns so added or changed addresses appear.
        ' The summary is then rebuilt from the same column positions used when duplicating.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        'Cargo infoBancos y Domicilios
        Dim aRowDom = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        If aRowDom Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            txtInfoDomicilio.Text = CStr(CType(aRowDom, DataRowView).Row.ItemArray(1))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(3))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(4))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(5))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(aRowDom, DataRowView).Row.ItemArray(6))

        End If

    End Sub

    Private Sub cmdBanco_Click(sender As Object, e As EventArgs) Handles cmdBanco.Click

        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        ' Same rule as addresses: banks can be maintained only for a saved client outside ALTAS
        ' mode.
        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear o Modificar un Banco no puede estar en MODO ALTAS", False, False, False, "", "")
            Exit Sub
        End If

        ' The bank editor works on BancosClientes keyed by numId, filtered by numCPRTA equal to
        ' the client code.
        CargarBancos("BancosClientes", "numId", CLng(slueIdBanco.EditValue), "BANCOSCLIENTES", "Bancos del Cliente", "El", CLng(txtCodigo.EditValue), txtNombre.Text, " WHERE numCPRTA=" & CStr(CInt(txtCodigo.EditValue)), Me)

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")

        'Cargo infoBancos y Domicilios
        Dim aRowBan = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

        If aRowBan Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            txtInfoBanco.Text = CStr(CType(aRowBan, DataRowView).Row.ItemArray(1))
            txtInfoBanco.Text = txtInfoBanco.Text & "   " & CStr(CType(aRowBan, DataRowView).Row.ItemArray(2))
        End If

    End Sub


    Private Sub nbWeb_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbWeb.ElementClick
        ' An empty web address is ignored instead of being passed to CargarWeb.
        If txtWeb.Text = "" Then Exit Sub
        objSuite.CargarWeb(txtWeb.Text)

    End Sub

    Private Sub cmdTipoIva_Click(sender As Object, e As EventArgs) Handles cmdTipoIva.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "TiposIva"
        ' ShowDialog blocks until the dialog closes, so the tax-type lookup is refilled only after
        ' any changes the user made. The Zonas, Rutas, Grupos, tipos, Clasificación and
        ' payment-method buttons follow the same pattern.
        frm.ShowDialog()
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        slueTipoIva.Focus()

    End Sub

    Private Sub btnFormaPago_ClickBoton(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "FormasPago"
        frm.ShowDialog()
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        slueFormaPago.Focus()

    End Sub

    Private Sub btnTransporte_ClickBoton(sender As Object, e As EventArgs) Handles btnTransporte.Click
        ' The carrier form uses its default instance as an MDI child of frmPrincipal, not a modal
        ' dialog, and the lookup is reloaded right after Show.
        frmTransportistas.MdiParent = frmPrincipal
        frmTransportistas.Show()     'ahora o añado uno o no hago nada
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
    End Sub

    Private Sub btnRepre_ClickBoton(sender As Object, e As EventArgs) Handles btnRepre.Click
        ' Same as carriers, but the sales-rep form is also given focus before its lookup is
        ' reloaded.
        frmRepresentantes.MdiParent = frmPrincipal
        frmRepresentantes.Show()     'ahora o añado uno o no hago nada
        frmRepresentantes.Focus()
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
    End Sub

    Private Sub btnRuta_ClickBoton(sender As Object, e As EventArgs) Handles btnRuta.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "Rutas"
        frm.ShowDialog()
        objSlueGrid.CargarRutas(slueViewRuta, slueRuta)
        slueRuta.Focus()
    End Sub

    Private Sub btnZona_ClickBoton(sender As Object, e As EventArgs) Handles btnZona.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "Zonas"
        frm.ShowDialog()
        objSlueGrid.CargarZonas(slueViewZona, slueZona)
        slueZona.Focus()
    End Sub

    Private Sub btnGrupo_ClickBoton(sender As Object, e As EventArgs) Handles btnGrupo.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "Grupos"
        frm.ShowDialog()
        objSlueGrid.CargarGrupos(slueViewGrupos, slueGrupos)
        slueGrupos.Focus()
    End Sub

    Private Sub btnTipo_ClickBoton(sender As Object, e As EventArgs) Handles btnTipo.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "TiposCliPro"
        frm.ShowDialog()
        objSlueGrid.CargarTipos(slueViewTipoCli, slueTipoCli)
        slueTipoCli.Focus()
    End Sub

    Private Sub btnClasificacion_ClickBoton(sender As Object, e As EventArgs) Handles btnClasificacion.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "ClasificaCli"
        frm.ShowDialog()
        objSlueGrid.CargarClasificacion(slueViewClasi, slueClasi)
        slueClasi.Focus()
    End Sub

    Private Sub btnAlma_ClickBoton(sender As Object, e As EventArgs) Handles btnAlma.Click
        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "Almacenes"
        ' The warehouse dialog is followed only by a refocus; no lookup reload happens here.
        frm.ShowDialog()
        slueAlmacen.Focus()

    End Sub

    Private Sub dtFechaAlta_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFechaAlta.KeyDown

        ' The Enter key handlers set a custom field order; here the date moves on to the trade
        ' name instead of the next control in tab order.
        If e.KeyCode = Keys.Enter Then
            txtNomComercial.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub chkB2B_KeyDown(sender As Object, e As KeyEventArgs) Handles chkB2B.KeyDown

        ' Enter on the B2B check jumps to the payment method.
        If e.KeyCode = Keys.Enter Then
            slueFormaPago.Focus()
            Exit Sub
        End If

    End Sub


    Private Sub cboRegiIva_KeyDown(sender As Object, e As KeyEventArgs) Handles cboRegiIva.KeyDown

        ' Enter on the VAT regime jumps to the quote format lookup.
        If e.KeyCode = Keys.Enter Then
            slueFormatoPre.Focus()
            Exit Sub
        End If

    End Sub


    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus

        ' The postal-code fill-in is skipped when the box is empty or in CONSULTAS mode, so
        ' browsing never overwrites stored values.
        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If
        ''Muevo el resto de datos

        ''poblaciÓn
        txtPoblacion.Text = CStr(objFunciones.Vinculo("CodPos", CStr(txtPoblacion.Tag), "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, ""))
        ' Each Vinculo call searches CodPos on strCodigo for the typed code and returns the field
        ' named in that textbox's Tag. This lets one lookup fill town, province and country.
        txtProvincia.Text = CStr(objFunciones.Vinculo("Codpos", CStr(txtProvincia.Tag), "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, ""))
        txtPais.Text = CStr(objFunciones.Vinculo("Codpos", CStr(txtPais.Tag), "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, ""))

        ' Only fields that came back non-empty have their validation error removed; an empty
        ' result leaves any existing error mark.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)

    End Sub


    Private Sub btnContactos_Click(sender As Object, e As EventArgs) Handles btnContactos.Click

        ' Contacts are created only for a saved client; ALTAS mode is refused with a spoken
        ' message.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear un Contacto Nuevo debe estar en MODO EDICIÓN ó CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If

        Dim frm As frmAuxiliar = New frmAuxiliar
        frm.sTabla = "ConCliente"
        frm.nCodigo = CInt(txtCodigo.EditValue)
        frm.sDescriNombre = txtNombre.Text
        ' The contact dialog is limited to this client and sorted by strNombre descending, e.g. "
        ' WHERE numCdCliente=57 ORDER BY strNombre DESC".
        frm.sFiltro = " WHERE numCdCliente=" & CStr(txtCodigo.EditValue) & " ORDER BY strNombre DESC"
        frm.ShowDialog()

    End Sub


    Private Sub txtWeb_EditValueChanged(sender As Object, e As EventArgs) Handles txtWeb.EditValueChanged
        ' Keeps the web link caption the same as the address typed.
        nbWeb.Caption = txtWeb.Text

    End Sub

    Private Sub slueFormatoRec_KeyDown(sender As Object, e As KeyEventArgs) Handles slueFormatoRec.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter on the receipt format jumps to the no-collection month box.
            cboMesNcobro.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub btnCondiEspPre_KeyDown(sender As Object, e As KeyEventArgs) Handles chkCondiEspPre.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter on the special-conditions check jumps to the notes memo.
            memNotas.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub slueBancoCobro_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueBancoCobro.QueryCloseUp

        ' In CONSULTAS mode, closing the collection-bank dropdown sends focus on to the tax type.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then slueTipoIva.Focus()

    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup

        ' All lookup popups pass their sender and arguments to the shared sluePopupIntro handler.
        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        ' Builds the bank summary from the focused popup row by column name, joined by one space,
        ' while the reload paths above use three spaces.
        txtInfoBanco.Text = CStr(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & CStr(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp

        ' Builds the address summary by column name from the focused popup row: name, street,
        ' postal code, town and province, separated by three spaces.
        txtInfoDomicilio.Text = CStr(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) _
                              & "   " & CStr(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) _
                              & "   " & CStr(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) _
                              & "   " & CStr(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) _
                              & "   " & CStr(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))

    End Sub

    Private Sub slueBancoCobro_Popup(sender As Object, e As EventArgs) Handles slueBancoCobro.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueZona_Popup(sender As Object, e As EventArgs) Handles slueZona.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRuta_Popup(sender As Object, e As EventArgs) Handles slueRuta.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueGrupos_Popup(sender As Object, e As EventArgs) Handles slueGrupos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


End Class
