' Handles the supplier form's keyboard shortcuts, its startup, and the clicks on toolbar and side
' buttons, passing each one to the class's shared routines such as Altas, Editar, Validar and
' CargarDocumento. Function keys and CtlBarraMto toolbar events call the same routines. Load fills
' the search grid, the lookup editors and the fixed combo lists before anything else uses them.
' Many handlers rely on txtCodigo.EditValue, where 0 means no supplier is loaded, and on the
' CtlBarraMto.ModoBarra mode string. Buttons that open an auxiliary editor reload the matching
' lookup afterward.
Imports Funciones
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmProveedores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Page 0 of NavigationMAIN is where the search grid is shown, so no shortcut is handled
        ' there.
        If NavigationMAIN.SelectedPageIndex = 0 Then Exit Sub

        ' Once the code box holds the supplier that is already loaded (nCodigoProActual), the
        ' handler exits before the Select, so no key, function keys included, is processed in that
        ' state.
        If nCodigoProActual <> 0 AndAlso nCodigoProActual = txtCodigo.EditValue Then Exit Sub
        Dim KeyAsInteger = CType(e.KeyCode, Integer)

        ' Each key is compared by its integer key code so that it can be matched against the
        ' computed Case value below.
        Select Case KeyAsInteger
            ' The Boolean becomes -1 or 0 inside the bitwise And. In CONSULTAS mode the result is
            ' 13 And -1 = 13, so the case matches Enter. In any other mode the result is 0, so
            ' Enter never reaches this branch.
            Case Keys.Enter And CtlBarraMto.ModoBarra = "CONSULTAS"
                ' Builds a filter from the form's query fields and the current mode caption, then
                ' reloads the supplier list with the WHERE text it returns.
                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "Proveedores", nbModoBarra.Caption)
                CargarFicheroProveedores(objProcesoKeyDownForm.sWhereDevuelto)

                Dim nRowCount = CtlBusquedas1.grdBuscarView.RowCount
                ' One match opens that supplier at once, and several matches send the user to the
                ' list page. With zero matches nothing changes, and the user stays on the detail
                ' page.
                Select Case nRowCount
                    Case 1
                        ' The focused row is the only row in the grid, and its code is handed to
                        ' CargarDocumento through the shared sItemBuscarKeyDown.
                        clsFunciones.sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdProveedor")
                        NavigationMAIN.SelectedPageIndex = 1
                        CargarDocumento()

                    Case Is > 1
                        NavigationMAIN.SelectedPageIndex = 0
                End Select
            ' These function keys call the same routines as the matching CtlBarraMto toolbar
            ' events further down.
            Case Keys.F2
                Altas()
            Case Keys.F3
                Editar()
            Case Keys.F4
                Eliminar()
            Case Keys.F5
                Cancelar()
            Case Keys.F6
                Validar()
            Case Keys.F9
                Imprimir()
            Case Keys.F10
                Informes()
        End Select
    End Sub

    Private Sub frmProveedores_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub frmProveedores_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Scrolling is set up only when the user's configuration asks for it.
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If
        objFunciones.InicializaForm(Me, "")

        ' An empty filter loads the full supplier list into the search grid.
        CargarFicheroProveedores("")

        CtlBusquedas1.lblInfoDoc.Text = "     FICHA PROVEEDORES"
        ' The form's Name is passed so the grid's saved column layout, loaded on the next line,
        ' belongs to this form. The last argument is True here and False for the reference grid
        ' below.
        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Name, CtlBusquedas1.scBuscar, True)
        objBuscarGrid.CargaConfiguracionPosicionColGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView)

        ' Row colouring is attached to the supplier reference grid view.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdRefProveView, False)

        objBuscarGrid.InicializaControlBuscar(grdRefProve, grdRefProveView, Name, scBuscar, False)

        objSlueGrid.CargarReferenciasCustom(slueRefView, slueRef)

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        'Cargamos los Formatos de Impresion que pudiera Haber
        CargarFormatosImpresion()

        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        ' The two-digit prefix of each entry keeps the month number inside the text, with 00
        ' meaning none.
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")

        cboTipoFacturacion.Properties.Items.Add("Normal")
        cboTipoFacturacion.Properties.Items.Add("Diaria")
        cboTipoFacturacion.Properties.Items.Add("Semanal")
        cboTipoFacturacion.Properties.Items.Add("Quincenal")
        cboTipoFacturacion.Properties.Items.Add("Mensual")
        cboTipoFacturacion.Properties.Items.Add("Trimestral")


        ' The same SeriesPro series list feeds four separate lookups, one for each document type.
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePre, slueSeriePre, "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePed, slueSeriePed, "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieAlb, slueSerieAlb, "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieFac, slueSerieFac, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarGrupos(slueViewGrupos, slueGrupos)
        objSlueGrid.CargarRutas(slueViewRuta, slueRuta)
        objSlueGrid.CargarZonas(slueViewZona, slueZona)
        ' Collection banks load with 0 as the owner, which matches the numCPRTA=0 filter used by
        ' cmdBancoCobro_Click.
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, 1234567890, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, 1234567890, "Proveedor", "BancosProveedores")

        ' These parts of the shared document and movement controls are hidden on this form.
        CtlDocumentosII1.pcPro.Visible = False
        CtlDocumentosII1.nbPreV.Visible = False
        CtlDocumentosII1.nbPedV.Visible = False
        CtlDocumentosII1.nbAlbV.Visible = False
        CtlDocumentosII1.nbFacV.Visible = False
        CtlMovimientos1.pcCli.Visible = False

        CtlBarraMto.aceDuplicar.Text = "Duplicar Proveedor"
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg
        ' Duplication copies the supplier shown on screen, so a code of 0 is refused and focus
        ' returns to the code box.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If
        NavigationUtilidades.SelectedPageIndex = 0

        ' A red caption marks DUPLICAR mode, so it cannot be confused with a normal edit.
        CtlBarraMto.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR PROVEEDOR"

        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        ' The code is set to 0 so that saving creates a new supplier instead of overwriting the
        ' original.
        txtCodigo.EditValue = 0

        'Recargamos los slue Hijo para que no apunten al registro que lo tiene duplicado
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        ' After the reload the selected bank key may no longer exist among the rows for code 0. In
        ' that case GetRowByKeyValue returns Nothing and the info text is cleared.
        Dim FilaSel = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If FilaSel Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            ' Columns are read by position, so these indexes depend on the column order returned
            ' by CargarBancoCli.
            txtInfoBanco.Text = CType(FilaSel, DataRowView).Row.ItemArray(1) 'Nombre Banco
            txtInfoBanco.Text &= "   " & CStr(CType(FilaSel, DataRowView).Row.ItemArray(2)) 'Domicilio banco
        End If
        ' The address summary is rebuilt the same way, from positional columns 1 and 3 to 6 of the
        ' reloaded address lookup.
        Dim FilaSel1 = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
        If FilaSel1 Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            txtInfoDomicilio.Text = CType(FilaSel1, DataRowView).Row.ItemArray(1) 'Alias
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel1, DataRowView).Row.ItemArray(3)) 'Domicilio
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel1, DataRowView).Row.ItemArray(4)) 'Poblacion
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel1, DataRowView).Row.ItemArray(5)) 'Prov.
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel1, DataRowView).Row.ItemArray(6)) 'Pais
        End If


        ' Only identity and contact fields are blanked. Commercial settings such as series,
        ' payment method, VAT and routes stay, and the new supplier inherits them.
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
        memNotas.Text = ""
        memUltvisita.Text = ""

        ' Required-field checks run again on the now empty fields so the validation provider flags
        ' what must be filled in before saving.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        ' Record navigation is hidden because moving off the screen would leave the duplicate
        ' unsaved.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        CtlBarraMto.aceUtilidades.Visible = False

        ' The pending maturities and the chart are reloaded for the cleared code.
        CargarVtosPendientes()
        LlenarGrafico()
        txtCodigo.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub cmdRegAnterior_Click(sender As System.Object, e As System.EventArgs) Handles cmdRegAnterior.Click
        ' DESC ordering with the "<" operator finds the nearest lower code. The quote character is
        ' passed to the shared helper with them.
        Dim Resultado = objFunciones.MoverRegistrosBotones("Proveedores", "numCdProveedor", "DESC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        ' The record is reloaded only when the helper reports that it moved to another supplier.
        If Resultado = True Then CargarDocumento()

    End Sub

    Private Sub cmdRegSiguiente_Click(sender As System.Object, e As System.EventArgs) Handles cmdRegSiguiente.Click
        ' This mirrors the previous-record button, using ASC ordering and ">" to find the next
        ' higher code.
        Dim Resultado = objFunciones.MoverRegistrosBotones("Proveedores", "numCdProveedor", "ASC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'")


        If Resultado = True Then CargarDocumento()
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments need a saved supplier, so code 0 does nothing.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("Proveedor", txtCodigo.EditValue, False)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim objFormSeguimientos As New frmSeguimiento

        objFormSeguimientos.Text = "Proveedor: " & CStr(txtCodigo.EditValue) & " - " & txtNombre.Text
        objFormSeguimientos.MostrarSeguimiento(txtCodigo.EditValue, "PROVEEDORES")
        ' ShowDialog blocks until the follow-up window closes, so the toolbar notifications are
        ' refreshed only after any changes there.
        objFormSeguimientos.ShowDialog()
        NotificacionesBarra()
    End Sub

    Private Sub cmdBancoCobro_Click(sender As System.Object, e As System.EventArgs) Handles cmdBancoCobro.Click
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "BancosRemesas"
        ObjAuxiliar.sTipo = "Bancos Cobro"
        ' This editor lists only remittance banks whose numCPRTA is 0, the same owner value used
        ' when loading the collection-bank lookup.
        ObjAuxiliar.sFiltro = " WHERE numCPRTA=0"
        ObjAuxiliar.ShowDialog()
        ' Both bank lookups are reloaded because the dialog may have changed rows that either one
        ' shows.
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")
        objSlueGrid.CargarBancoCli(slueBancoCobroView, slueBancoCobro, 0, "Bancos de Cobro", "BancosRemesas")
        slueBancoCobro.Focus()


    End Sub

    Private Sub cmdDomicilios_Click(sender As System.Object, e As System.EventArgs) Handles cmdDomicilios.Click
        ' Addresses belong to an existing supplier, so the button does nothing without a code and
        ' refuses to run in ALTAS mode.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If

        ' The address editor is limited to rows whose numIdProve equals the current code and opens
        ' on the address selected now.
        CargarDomicilios("DomRecoProv", "numIdDomReco", slueDomiEnvio.EditValue, "DOMICILIOSPROVEEDORES", "Domicilio del Proveedor", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numIdProve=" & CInt(txtCodigo.EditValue), "numIdProve", Me)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        ' After the reload the summary line is rebuilt from the selected row, or cleared if the
        ' key is gone.
        Dim FilaSel = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
        If FilaSel Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            txtInfoDomicilio.Text = CType(FilaSel, DataRowView).Row.ItemArray(1) 'Alias
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel, DataRowView).Row.ItemArray(3)) 'Domicilio
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel, DataRowView).Row.ItemArray(4)) 'Poblacion
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel, DataRowView).Row.ItemArray(5)) 'Prov.
            txtInfoDomicilio.Text &= "   " & CStr(CType(FilaSel, DataRowView).Row.ItemArray(6)) 'Pais
        End If

    End Sub

    Private Sub cmdBanco_Click(sender As System.Object, e As System.EventArgs) Handles cmdBanco.Click
        ' This follows the same rules as the address button: a code is required, ALTAS mode is
        ' refused, and banks are filtered by numCPRTA equal to the supplier code.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If

        CargarBancos("BancosProveedores", "numId", slueIdBanco.EditValue, "BANCOSPROVEEDORES", "Bancos del Proveedor", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")
        Dim FilaSel = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If FilaSel Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            txtInfoBanco.Text = CType(FilaSel, DataRowView).Row.ItemArray(1) 'Nombre Banco
            txtInfoBanco.Text &= "   " & CStr(CType(FilaSel, DataRowView).Row.ItemArray(2)) 'Domicilio banco
        End If
    End Sub

    Private Sub nbWeb_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbWeb.ElementClick
        ' An empty web field is ignored.
        If txtWeb.Text = "" Then Exit Sub
        objSuite.CargarWeb(txtWeb.Text)
    End Sub

    Private Sub cmdTipoIva_Click(sender As System.Object, e As System.EventArgs) Handles cmdTipoIva.Click
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "TiposIva"
        ' The auxiliary editor is modal, so the lookup reload runs after the user has finished
        ' editing VAT types.
        ObjAuxiliar.ShowDialog()
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        slueTipoIva.Focus()
    End Sub

    Private Sub btnFormaPago_ClickBoton(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "FormasPago"
        ObjAuxiliar.ShowDialog()
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        slueFormaPago.Focus()
    End Sub

    Private Sub btnTransporte_ClickBoton(sender As Object, e As EventArgs) Handles btnTransporte.Click
        ' The transport companies form opens as a non-modal MDI child. Show returns at once, so
        ' the reload on the next lines runs while that window is still open.
        frmTransportistas.MdiParent = frmPrincipal
        frmTransportistas.Show()
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
    End Sub

    Private Sub btnRepre_ClickBoton(sender As Object, e As EventArgs) Handles btnRepre.Click
        ' This works like the transport button, and the representatives form is also brought to
        ' the front.
        frmRepresentantes.MdiParent = frmPrincipal
        frmRepresentantes.Show()
        frmRepresentantes.Focus()
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
    End Sub

    ''' <summary>
    ''' Routes, zones and groups each use the modal auxiliary editor, then reload their lookup and
    ''' focus it.
    ''' </summary>
    Private Sub btnRuta_ClickBoton(sender As Object, e As EventArgs) Handles btnRuta.Click
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "Rutas"
        ObjAuxiliar.ShowDialog()
        objSlueGrid.CargarRutas(slueViewRuta, slueRuta)
        slueRuta.Focus()
    End Sub

    Private Sub btnZona_ClickBoton(sender As Object, e As EventArgs) Handles btnZona.Click
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "Zonas"
        ObjAuxiliar.ShowDialog()
        objSlueGrid.CargarZonas(slueViewZona, slueZona)
        slueZona.Focus()
    End Sub

    Private Sub btnGrupo_ClickBoton(sender As Object, e As EventArgs) Handles btnGrupo.Click
        Dim ObjAuxiliar As New Auxiliares.frmAuxiliar
        ObjAuxiliar.sTabla = "Grupos"
        ObjAuxiliar.ShowDialog()
        objSlueGrid.CargarGrupos(slueViewGrupos, slueGrupos)
        slueGrupos.Focus()
    End Sub

    Private Sub dtFechaAlta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtFechaAlta.KeyDown
        ' Enter moves focus to a fixed next field instead of relying on the tab order.
        If e.KeyCode = Keys.Enter Then
            txtNomComercial.Focus()
        End If
    End Sub

    Private Sub cboRegiIva_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboRegiIva.KeyDown
        If e.KeyCode = Keys.Enter Then
            slueFormatoPre.Focus()
        End If
    End Sub

End Class
