' Client maintenance form behaviour for cancelling an edit, loading one client by code, searching,
' and switching between the treasury, movements and documents panels. The pending code in
' sItemBuscarKeyDown feeds CargarDocumento, which reads the client, fills the lookups and summary
' boxes, then loads linked data. Panel changes go through NavigationUtilidades page indexes. A
' LimeGreen back colour on a navigation element marks the open panel, and the palette name sets
' the idle colours of the others. Several handlers only act in certain CtlBarraMto.ModoBarra modes
' or when txtCodigo holds a non-zero code.
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports Funciones.clsFunciones

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Leaves the current mode and puts the form back in search state. It first releases the
    ''' "Clientes" lock held by this user on the shown code, then changes the bar mode according to
    ''' the mode being left. Buscar runs last, so it sees the mode set here.
    ''' </summary>
    Private Sub Cancelar()
        objBloqueos.EliminaBloqueo("Clientes", txtCodigo.EditValue, objFunciones.UsuarioNum)
        ' ALTAS and DUPLICAR discard the unsaved record, EDITAR returns to viewing the same
        ' record, and CONSULTAS clears the form.
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS", "DUPLICAR"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceUtilidades.Visible = True
        ' Reset buttons, required-field marks and the utilities panel to their idle state,
        ' whatever mode was left.
        EnciendeBotones(False)
        EnciendeBotonesBarra(False)
        ComprobarControlesObligados(True)
        NavigationUtilidades.SelectedPageIndex = 0
        cmdEtiquetasTrasnporte.Visible = True
        txtCodigo.Enabled = True

        ' Only the Calmness and Sharpness palettes get idle colours here; under any other palette
        ' the navigation elements keep their current appearance.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbArticulos.Appearance.BackColor = Color.WhiteSmoke
            nbArticulos.Appearance.ForeColor = Color.Black
            nbContratos.Appearance.BackColor = Color.WhiteSmoke
            nbContratos.Appearance.ForeColor = Color.Black
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbArticulos.Appearance.BackColor = Color.Transparent
            nbArticulos.Appearance.ForeColor = Color.White
            nbContratos.Appearance.BackColor = Color.Transparent
            nbContratos.Appearance.ForeColor = Color.White
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
        End If

        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub
    ''' <summary>
    ''' Loads the client whose code is waiting in sItemBuscarKeyDown. The record is read only while
    ''' the bar is in CONSULTAS mode; in any other mode a pending code is written into txtCodigo and
    ''' nothing else happens. The field is cleared on exit, so each call uses the pending code once.
    ''' </summary>
    Private Sub CargarDocumento()
        If sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = sItemBuscarKeyDown
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then

                ' The bank and delivery address lookups are filled for this client before the
                ' record loads, so the stored key values can resolve to rows in them.
                objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")
                objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
                obRegistros = objFunciones.ConsultarRegistroNew("Clientes", CStr(txtCodigo.Tag), CLng(txtCodigo.EditValue), 0)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' The row position within the returned table tells CargarDatosNew which row to
                    ' copy into the form controls.
                    iPos = obRegistros.dsDatos.Tables("Clientes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Clientes", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                    ' The VAT and surcharge percentages come from the focused row of the VAT type
                    ' grid, which reflects the VAT type just loaded.
                    txtPorIva.Text = slueViewTipoIva.GetFocusedRowCellValue("numTpcIva")
                    txtPorRe.Text = slueViewTipoIva.GetFocusedRowCellValue("numTpcRe")


                    ' The bank summary joins columns 1 and 2 of the selected bank row with three
                    ' spaces between them. An empty or unmatched key gives an empty summary.
                    Dim slueFilaAux As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If slueFilaAux Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(2)
                    End If

                    ' The address summary joins columns 1, 3, 4, 5 and 6 of the selected row,
                    ' giving "c1   c3   c4   c5   c6". Column 2 is left out.
                    slueFilaAux = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If slueFilaAux Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else
                        txtInfoDomicilio.Text = CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(1)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(3)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(4)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(5)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(slueFilaAux, System.Data.DataRowView).Row.ItemArray(6)
                    End If
                    EnciendeBotonesBarra(True)
                Else
                    ' Unknown code: warn the user, clear the form and return focus to the code box
                    ' so another code can be typed.
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                ' Linked data loads whether or not the client was found.
                CargarDatosVinculados()
            End If
        Else
            If sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            End If
            ' With no pending code, the form returns to its empty state and the pending-receipts
            ' list and chart are reloaded.
            CtlBarraMto.ControlModo("CANCELAR")
            objFunciones.BorrarPantalla(Me)
            CargarVtosPendientes()
            LlenarGrafico()
        End If
        sItemBuscarKeyDown = ""
    End Sub
    ''' <summary>
    ''' Only acts while the bar is in CONSULTAS mode. It reloads the client list with an empty
    ''' filter, shows the first main page and switches the bar to CANCELAR, while the caption stays
    ''' "CONSULTAS".
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroClientes("")
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub
    ''' <summary>
    ''' Shows the treasury panel (utilities page 2) for the current client. The maturities control
    ''' is told it works with clients and given the table and column names to use. CLng fails if
    ''' txtCodigo holds no number.
    ''' </summary>
    Private Sub TesoreriaCliente()
        CtlVencimientosII1.GridTesoreria.Enabled = True
        NavigationUtilidades.SelectedPageIndex = 2
        CtlVencimientosII1.sTipoCliPro = "Cliente"
        CtlVencimientosII1.nCodigo = CLng(txtCodigo.EditValue)
        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Clientes", "Clientes", False)
        CtlVencimientosII1.CompruebaDocSelec(False)
    End Sub


    ''' <summary>
    ''' Pressing Enter anywhere on the form converts its text to upper case, but only when the
    ''' general configuration asks for capitals.
    ''' </summary>
    Private Sub frmClientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If objConfiguracion.struConfiGeneral.Mayusculas Then objFunciones.ConverMinusMayus(Me)
        End If
    End Sub

    Private Sub btnCondiEspDto_Click(sender As Object, e As EventArgs) Handles btnCondiEspDto.Click
        ' Code 0 means no client is loaded, so the special discount and price dialog is not
        ' opened.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        Dim apeticion As New frmDtoPrecioEspecial

        apeticion.lblInfoCliente.Text = "     " & txtCodigo.EditValue & " " & txtNombre.Text
        apeticion.sTipo = "Cliente"

        ' The grid of special conditions is filled for this client before the modal dialog is
        ' shown.
        apeticion.CargarRejilla(txtCodigo.EditValue)

        apeticion.ShowDialog()
    End Sub

    ''' <summary>
    ''' Walks every client with a code above zero, in code order. For each one it queues the code,
    ''' loads it through CargarDocumento, processes pending window messages so the form repaints,
    ''' then calls Editar and Validar. Because CargarDocumento only reads records in CONSULTAS mode,
    ''' each pass depends on the bar being in that mode when it starts.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        lSql = ("SELECT * from clientes where numcdcliente>0 ORDER BY numcdcliente")
        Dim rs As DataTable
        Dim row As DataRow

        rs = objFunciones.LlenarDataTable(lSql)
        If rs.Rows.Count > 0 Then
            For Each row In rs.Rows
                sItemBuscarKeyDown = row("numCdCliente")
                CargarDocumento()
                Application.DoEvents()
                Editar()

                Validar()

            Next
        End If
    End Sub

    ''' <summary>
    ''' Raised by the maturities control to create a receipt. The receipt form gets the client's
    ''' identity, address, payment method, bank list and collection days copied from this form, so
    ''' it opens already filled in.
    ''' </summary>
    Private Sub CtlVencimientos1_ReciboNuevo() Handles CtlVencimientosII1.ReciboNuevo
        Dim recibos As New frmGenRecibos
        recibos.nCdCodigo = CLng(txtCodigo.EditValue)
        recibos.txtNombre.Text = txtNombre.Text
        recibos.txtNif.Text = txtCif.Text
        recibos.txtDomicilio.Text = txtDomicilio.Text
        recibos.txtCodPos.Text = txtCodPos.Text
        recibos.txtPoblacion.Text = txtPoblacion.Text
        recibos.txtPais.Text = txtPais.Text

        objSlueGrid.CargarFormasPago(recibos.slueViewFormaPago, recibos.slueFormaPago)
        recibos.slueFormaPago.EditValue = slueFormaPago.EditValue

        ' The bank lookup is loaded for this client before its value is set, so the chosen bank
        ' key can match a row.
        objSlueGrid.CargarBancoCli(recibos.slueViewIdBanco, recibos.slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")

        recibos.txtDiasCobro1.EditValue = txtDiasCobro1.EditValue
        recibos.txtDiasCobro2.EditValue = txtDiasCobro2.EditValue
        recibos.cboMesNcobro.Text = cboMesNcobro.Text
        recibos.slueIdBanco.EditValue = slueIdBanco.EditValue


        recibos.ShowDialog()

        ' After the dialog closes, the treasury panel is reloaded only if it is the page on view,
        ' so a new receipt shows straight away.
        If NavigationUtilidades.SelectedPageIndex = 2 Then TesoreriaCliente()
    End Sub

    ''' <summary>
    ''' Opens the transport label dialog for the current client. It does nothing during ALTAS, and
    ''' asks for a client when the code is 0.
    ''' </summary>
    Private Sub cmdEtiquetasTrasnporte_Click(sender As Object, e As EventArgs) Handles cmdEtiquetasTrasnporte.Click
        If CtlBarraMto.ModoBarra = "ALTAS" Then Exit Sub
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        Dim etiquetas As New Auxiliares.frmEtiquetaTrans
        etiquetas.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
        ' The delivery address is set before CargarRegistros fills the address list, so the dialog
        ' gets this client's addresses and the current address value.
        etiquetas.CargarRegistros(CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        etiquetas.slueTransportista.EditValue = slueTransportista.EditValue
        etiquetas.nCodigo = CLng(txtCodigo.EditValue)
        etiquetas.ShowDialog()
    End Sub

    ''' <summary>
    ''' On Enter, outside CONSULTAS mode, checks whether the typed NIF already belongs to a client
    ''' and shows that client's name. It only warns; entry is not blocked.
    ''' </summary>
    Private Sub txtCif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCif.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                    ' A non-empty result from the lookup on strNif means a matching client row
                    ' exists.
                    Dim sCodigo As String = objFunciones.Vinculo("Clientes", "strNif", "strNif", txtCif.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                    If sCodigo <> "" Then
                        Dim Cliente As String = objFunciones.Vinculo("Clientes", "strNombre", "strNif", txtCif.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                        objMsgBoxVoz.Show("Este CIF lo Utiliza el Cliente:" & vbNewLine & Cliente, False, False, False, "", "")
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Toggles the movements panel. Every other navigation element is first reset to its idle
    ''' colours. A LimeGreen back colour means the panel is already open. First click: the colour is
    ''' not LimeGreen, so movements load, page 3 shows and the element turns LimeGreen. Second
    ''' click: it is LimeGreen, so page 0 shows and the idle colours return.
    ''' </summary>
    Private Sub nbMovimientos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbMovimientos.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black

            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black

            nbArticulos.Appearance.BackColor = Color.WhiteSmoke
            nbArticulos.Appearance.ForeColor = Color.Black

            nbContratos.Appearance.BackColor = Color.WhiteSmoke
            nbContratos.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White

            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White

            nbArticulos.Appearance.BackColor = Color.Transparent
            nbArticulos.Appearance.ForeColor = Color.White

            nbContratos.Appearance.BackColor = Color.Transparent
            nbContratos.Appearance.ForeColor = Color.White
        End If
        ' Movements load only when the panel is being opened, not when it is closed.
        If nbMovimientos.Appearance.BackColor <> Color.LimeGreen Then
            ControlCargaMovimientos()
            NavigationUtilidades.SelectedPageIndex = 3
            nbMovimientos.Appearance.BackColor = Color.LimeGreen
            nbMovimientos.Appearance.ForeColor = Color.White
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
                nbMovimientos.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbMovimientos.Appearance.BackColor = Color.Transparent
                nbMovimientos.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as nbMovimientos_ElementClick, but for documents: opening loads them through
    ''' ControlCargaDocumentos and shows page 1, and closing returns to page 0.
    ''' </summary>
    Private Sub nbDocumentoss_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDocumentos.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black

            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black

            nbArticulos.Appearance.BackColor = Color.WhiteSmoke
            nbArticulos.Appearance.ForeColor = Color.Black

            nbContratos.Appearance.BackColor = Color.WhiteSmoke
            nbContratos.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White

            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White

            nbArticulos.Appearance.BackColor = Color.Transparent
            nbArticulos.Appearance.ForeColor = Color.White

            nbContratos.Appearance.BackColor = Color.Transparent
            nbContratos.Appearance.ForeColor = Color.White
        End If
        If nbDocumentos.Appearance.BackColor <> Color.LimeGreen Then
            ControlCargaDocumentos()
            NavigationUtilidades.SelectedPageIndex = 1
            nbDocumentos.Appearance.BackColor = Color.LimeGreen

            nbDocumentos.Appearance.ForeColor = Color.White
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            ' Under a palette other than Calmness or Sharpness the element stays LimeGreen after
            ' closing, so the next click is read as a close again.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
                nbDocumentos.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbDocumentos.Appearance.BackColor = Color.Transparent
                nbDocumentos.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
End Class
