' Loads what hangs off the customer card besides its own fields: the data of the selected subpage,
' IVA and RE percentages, and the attachment, conversation and incidence counters on the toolbar.
' CargarDatosVinculados is the entry point once a customer is shown. It records the code in
' nCodigoCliActual, loads only the subpage currently selected, then refreshes counters and chart.
' The other routines support adding and deleting: print format lookups, default combo values, the
' accounting subaccount, a first shipping address, and a delete flow that refuses customers with
' movements.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports Funciones

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Receives the account code built by AltaSubCuenta.
    ''' </summary>
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' txtPorRe and txtPorIva are filled by CargarDatosVinculados from the TiposIva row whose code
    ''' is in slueTipoIva.
    ''' </summary>
    Private WithEvents txtPorRe As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorIva As DevExpress.XtraEditors.TextEdit

    Private Sub CargarDatosVinculados()
        ' frmClientes_KeyDown ignores keys while txtCodigo still equals nCodigoCliActual, so after
        ' this assignment no key is handled for the customer just loaded.
        nCodigoCliActual = txtCodigo.EditValue
        CargarVtosPendientes()

        'Tesoreria
        If NavigationUtilidades.SelectedPageIndex = 2 Then
            ' Only the subpage on show is loaded: index 2 treasury, 1 documents, 3 movements, 4
            ' articles, 5 contracts.
            TesoreriaCliente()
        End If


        ' Documents and movements load only while the main navigation is on the card page, index
        ' 1; the treasury, articles and contracts branches do not check it.
        If NavigationMAIN.SelectedPageIndex = 1 Then
            If NavigationUtilidades.SelectedPageIndex = 1 Then
                ControlCargaDocumentos()
            End If

            If NavigationUtilidades.SelectedPageIndex = 3 Then
                ControlCargaMovimientos()
            End If
        End If

        'Momento Comercial
        If NavigationUtilidades.SelectedPageIndex = 4 Then
            CargarArti()
        End If

        If NavigationUtilidades.SelectedPageIndex = 5 Then
            CtlContratos1.CargarContratos(txtCodigo.EditValue)
        End If

        'MasDatos
        txtPorIva.EditValue = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", slueTipoIva.EditValue)
        txtPorRe.EditValue = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", slueTipoIva.EditValue)

        cmdEtiquetasTrasnporte.Visible = True


        NotificacionesBarra()
        LlenarGrafico()
        ' Clearing the shared search value stops frmClientes_Activated from copying it back into
        ' txtCodigo on a later activation, until something sets it again.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    ''' <summary>
    ''' The filter comes from whichever document button in CtlDocumentosII1 is LimeGreen. Buttons
    ''' are checked as nbPreV, nbPedV, nbAlbV, nbFacV, so if several are green the last one wins,
    ''' and if none is green sFiltro keeps its previous text. For customer 25 with nbAlbV green the
    ''' filter is WHERE AlbClientes.numCdCliente=25.
    ''' </summary>
    Private Sub ControlCargaDocumentos()
        CtlDocumentosII1.GridControl.Enabled = True

        If CtlDocumentosII1.nbPreV.Appearance.BackColor = Color.LimeGreen Then
            CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdCliente=" & txtCodigo.EditValue
        End If
        If CtlDocumentosII1.nbPedV.Appearance.BackColor = Color.LimeGreen Then
            CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdCliente=" & txtCodigo.EditValue
        End If
        If CtlDocumentosII1.nbAlbV.Appearance.BackColor = Color.LimeGreen Then
            CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdCliente=" & txtCodigo.EditValue
        End If
        If CtlDocumentosII1.nbFacV.Appearance.BackColor = Color.LimeGreen Then
            CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdCliente=" & txtCodigo.EditValue
        End If

        CtlDocumentosII1.CargarDocumentos()
    End Sub
    ''' <summary>
    ''' Refreshes three toolbar buttons from row counts in Docu_Fotos, Documentos_Seg and Inciden,
    ''' each matched on the customer code as text and on a type string that differs per table. A
    ''' nonzero count turns the button red and puts the count in its caption, so three attachments
    ''' show Adjuntos (3).
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dt As DataTable

        lSql = "SELECT strNumDoc FROM Docu_Fotos " &
                                 " WHERE strTipoDoc='Cliente' AND strNumDoc='" & CStr(txtCodigo.EditValue) & "' "
        dt = objFunciones.LlenarDataTable(lSql)

        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & dt.Rows.Count & ")"
        Else
            ' Colours are first reset to Empty; Calmness and Sharpness then override them, and any
            ' other palette keeps the reset.
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If


            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        lSql = "SELECT numId FROM Documentos_Seg" &
               " WHERE strNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDoc='Clientes' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & dt.Rows.Count & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden" &
               " WHERE nNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDocumento='CLIENTES' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & dt.Rows.Count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If
    End Sub
    ''' <summary>
    ''' Fills six print format lookups from InformesNew rows with bFormato=1, one sGrupo per
    ''' document type; each group text must match the stored value exactly, accents included.
    ''' </summary>
    Private Sub CargarFormatosImpresion()
        Dim lSql As String
        Dim Diseño As DiseñoGrid = New DiseñoGrid()

        'Formatos de PRESUPUESTOS
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"
        ' The column layout is set once, and the same Diseño object is reused for every combo
        ' below.
        Diseño.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"},
                                 {"Descripción", "sDescripcion", "200", "Texto"}}

        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoPre, slueFormatoPre, lSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)
        With slueFormatoPre
            ' Display and value are both sNombreReport, so the saved choice is the report name;
            ' they are set after EnviarDiseñorComboSearch has configured the combo.
            .Properties.DisplayMember = "sNombreReport"
            .Properties.ValueMember = "sNombreReport"
        End With

        'Formatos de PEDIDOS
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoPed, slueFormatoPed, lSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)
        With slueFormatoPed
            .Properties.DisplayMember = "sNombreReport"
            .Properties.ValueMember = "sNombreReport"
        End With

        'Formatos de ALBARANES
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoAlb, slueFormatoAlb, lSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)
        With slueFormatoAlb
            .Properties.DisplayMember = "sNombreReport"
            .Properties.ValueMember = "sNombreReport"
        End With

        'Formatos de FACTURAS
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoFac, slueFormatoFac, lSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300)
        With slueFormatoFac
            .Properties.DisplayMember = "sNombreReport"
            .Properties.ValueMember = "sNombreReport"
        End With

        'Formatos de ORDENES DE REPARACION
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Orden de Reparación'"
        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoOR, slueFormatoOR, lSql, "InformesNew", "Listado Formatos de Ordenes de Reparación", 600, 300)
        With slueFormatoOR
            .Properties.DisplayMember = "sNombreReport"
            .Properties.ValueMember = "sNombreReport"
        End With

        'Formatos de RECIBOS
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Recibo de Clientes'"
        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoRec, slueFormatoRec, lSql, "InformesNew", "Listado Formatos de Recibos", 600, 300)
        With slueFormatoRec
            .Properties.DisplayMember = "sNombreReport"
            .Properties.ValueMember = "sNombreReport"
        End With

    End Sub
    ''' <summary>
    ''' Fills only blank combos, using the first item that frmClientes_Load adds to each list.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If
        If cboMesNcobro.Text = "" Then
            cboMesNcobro.EditValue = "00-Ninguno"
        End If
        If cboTipoFacturacion.Text = "" Then
            cboTipoFacturacion.EditValue = "Normal"
        End If
    End Sub
    ''' <summary>
    ''' Builds the subaccount as 43, then zero padding, then Codigo, to a total length of
    ''' DigitosConta. txtCtaContable is cleared first, so PadRight turns the empty string into
    ''' DigitosConta - 2 - Len(Codigo) zeros: with 10 digits and code 125 that is 5 zeros, giving
    ''' 4300000125. Codigo must be no longer than DigitosConta - 2, since a negative width makes
    ''' PadRight throw.
    ''' </summary>
    Private Sub AltaSubCuenta(Codigo As String, Titulo As String)
        Dim lSql As String
        txtCtaContable.Text = ""

        txtCtaContable.Text = "43" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) & Codigo
        ' Any subaccount with that code is deleted first, so after the insert exactly one remains.
        lSql = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(lSql)

        ' The row is flagged bolNoEditar=1, and its epigraph is the first two characters, which
        ' are always 43.
        lSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Microsoft.VisualBasic.Left(txtCtaContable.Text, 2) & "')"
        objFunciones.ExecuteSql(lSql)
    End Sub
    ''' <summary>
    ''' Creates a shipping address from the card's fields only when the customer has none in
    ''' DomEnvioClien, and makes it the customer's default.
    ''' </summary>
    Private Sub AltaDomicilio()
        Dim lSql As String

        Dim dt As DataTable
        lSql = "SELECT * FROM DomEnvioClien WHERE numIdCliente=" & CInt(txtCodigo.EditValue)
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count = 0 Then
            'Insertamos el Primer Domicilio
            Dim nCodDomi As Object, sCampos, sDatos As String
            ' The key comes from objFunciones.ContadorPorMaximo over numIdDomEnvio; sCampos and
            ' sDatos then grow in step, one column and one value each.
            nCodDomi = objFunciones.ContadorPorMaximo("DomEnvioClien", "numIdDomEnvio")

            sCampos = "numIdDomEnvio"
            sDatos = nCodDomi

            sCampos &= ",numIdCliente"
            sDatos &= "," & CInt(txtCodigo.EditValue)

            sCampos &= ",strNombre"
            sDatos &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombre.Text)) & "'"

            sCampos &= ",strNif"
            sDatos &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCif.Text)) & "'"

            sCampos &= ",strDomici"
            sDatos &= ",'" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "'"

            sCampos &= ",strCodPos"
            sDatos &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCodPos.Text)) & "'"

            sCampos &= ",strPoblaci"
            sDatos &= ",'" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "'"

            sCampos &= ",strProvinc"
            sDatos &= ",'" & objFunciones.CaracterNoValido(txtProvincia.Text) & "'"

            sCampos &= ",strPais"
            sDatos &= ",'" & objFunciones.CaracterNoValido(txtPais.Text) & "'"

            sCampos &= ",strTelefo"
            sDatos &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtTel.Text)) & "'"

            sCampos &= ",strFax"
            sDatos &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtFax.Text)) & "'"

            lSql = "INSERT INTO DomEnvioClien (" & sCampos & ") VALUES (" & sDatos & ")"
            objFunciones.ExecuteSql(lSql)

            ' The customer row is pointed at the new address and the lookup is set to it; the
            ' lookup is then reloaded with this customer's code.
            lSql = "UPDATE Clientes SET numCdDomiEnvio=" & CInt(nCodDomi) & " WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
            objFunciones.ExecuteSql(lSql)
            slueDomiEnvio.EditValue = nCodDomi

            With objSlueGrid
                .CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            End With

            Dim MovTabla As Object
            ' GetRowByKeyValue gives Nothing when the lookup has no row with that key, which
            ' blanks the summary; otherwise items 1 and 3 to 6 of the row are joined with three
            ' spaces.
            MovTabla = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If MovTabla Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = MovTabla.Row.ItemArray(1)
                txtInfoDomicilio.Text += "   " & MovTabla.Row.ItemArray(3)
                txtInfoDomicilio.Text += "   " & MovTabla.Row.ItemArray(4)
                txtInfoDomicilio.Text += "   " & MovTabla.Row.ItemArray(5)
                txtInfoDomicilio.Text += "   " & MovTabla.Row.ItemArray(6)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A customer for whom objFunciones.ControlDeMovimientosCliente returns True is not deleted;
    ''' the user is offered InfoCliente.txt from the RutaPDF folder instead.
    ''' </summary>
    Private Sub Eliminar()
        Dim dValor As Boolean

        dValor = objFunciones.ControlDeMovimientosCliente(txtCodigo.EditValue, txtNombre.Text)
        If dValor = True Then
            Dim result As MsgBoxResult
            result = objMsgBoxVoz.Show("No se puede Eliminar un Cliente con Movimientos" & vbCrLf &
                                   "¿Desea Ver el Informe de Movimientos?",, True)
            If result = MsgBoxResult.Yes Then
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoCliente.txt")
            End If
        Else
            nbModoBarra.Caption = "ELIMINAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            CtlBarraMto.ControlModo("ELIMINAR")

            If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?",, True) = MsgBoxResult.Yes Then
                ' The incidence is recorded first. Then the customer row, its shipping addresses
                ' and its ConCliente rows are removed, all keyed by txtCodigo, and all of this
                ' runs before BorrarPantalla is given the form.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", CStr(txtCodigo.EditValue), "ELIMINADO" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtNombre.Text)
                objFunciones.Eliminar_Registro("Clientes", "numCdCliente", CStr(txtCodigo.EditValue), "'", "", "")

                'Eliminamos los domicilios de envio.
                objFunciones.ExecuteSql("DELETE FROM DomEnvioClien WHERE numIdCliente=" & CStr(txtCodigo.EditValue))
                objFunciones.ExecuteSql("DELETE FROM ConCliente WHERE numCdCliente=" & CStr(txtCodigo.EditValue))
                objFunciones.BorrarPantalla(Me)
                NavigationUtilidades.SelectedPageIndex = 0

                ' After a delete the bar is cancelled, the caption returns to CONSULTAS in green,
                ' and EnciendeBotones and EnciendeBotonesBarra are called with False.
                CtlBarraMto.ControlModo("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                EnciendeBotones(False)
                EnciendeBotonesBarra(False)
            Else 'No
                ' On No nothing is removed; the bar returns to consulting mode and focus goes to
                ' the name.
                CtlBarraMto.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                txtNombre.Focus()
            End If
        End If
    End Sub
End Class
