' Drives the add, edit and save cycle of the customer maintenance form. Altas and Editar switch
' CtlBarraMto to ALTAS or EDITAR, toggle the buttons and attach the required-field rules through
' ComprobarControlesObligados(False). Validar then reads CtlBarraMto.ModoBarra to either update
' the loaded customer or create a new one, and returns the form to CONSULTAS with the rules
' cleared. Editar fills obRegistros and iPos, which Validar's EDITAR branch hands to the change
' log, and Validar reloads obRegistros after saving. The lookup Popup handlers all delegate to one
' shared helper.
Imports Funciones
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.Fields
Imports DevExpress.XtraTab

Imports Informes
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Each Popup handler in this group passes its sender and event args unchanged to
    ''' objFunciones.sluePopupIntro, so a new lookup needs its own handler wired the same way to
    ''' behave like the others.
    ''' </summary>
    Private Sub slueTipoCli_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueTipoCli.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueClasi_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueClasi.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoIva_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Runs as the VAT-type popup closes, copying the focused row's numTpcIva and numTpcRe into
    ''' txtPorIva and txtPorRe; e.Cancel is left untouched, so the popup always closes.
    ''' </summary>
    Private Sub slueTipoIva_QueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles slueTipoIva.QueryCloseUp

        txtPorIva.EditValue = slueViewTipoIva.GetFocusedRowCellValue("numTpcIva")
        txtPorRe.EditValue = slueViewTipoIva.GetFocusedRowCellValue("numTpcRe")

    End Sub

    Private Sub slueSeriePre_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueSeriePre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSeriePed_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueSeriePed.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieAlb_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueSerieAlb.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieFac_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueSerieFac.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieOR_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueSerieOR.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoPre_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueFormatoPre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoPed_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueFormatoPed.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoAlb_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueFormatoAlb.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoFac_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueFormatoFac.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoOR_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueFormatoOR.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoRec_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueFormatoRec.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    ''' <summary>
    ''' Prepares the form for a new customer: clears it, loads defaults, switches the bar to ALTAS
    ''' with a red caption, hides record navigation and utilities, and shows page 1 of
    ''' NavigationMAIN.
    ''' </summary>
    Public Sub Altas()


        objFunciones.BorrarPantalla(Me)
        AsignarValoresDefecto()

        NavigationUtilidades.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceUtilidades.Visible = False
        NavigationMAIN.SelectedPageIndex = 1

        EnciendeBotones(True)
        EnciendeBotonesBarra(False)
        dtFechaAlta.EditValue = Now
        ' Fills the lookups from the ValoresPorDefecto table; if that table has no rows, the
        ' values left by the clearing above stay.
        AsignaValoresDefecto()
        txtNombre.Focus()
        ' The rules are attached before Validate, so the empty new record shows warnings on the
        ' mandatory fields straight away.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        dtFechaAlta.EditValue = Now
    End Sub

    ''' <summary>
    ''' Reads only the first row of ValoresPorDefecto and copies its columns into the form. Text
    ''' columns go through QuitarNulo and numeric ones through QuitarNuloN before assignment, and
    ''' each lookup is refreshed right after its value is set. With no rows, nothing on the form
    ''' changes.
    ''' </summary>
    Private Sub AsignaValoresDefecto()


        Dim strConsulta As String
        Dim dtTablaT As DataTable
        Dim drFila As DataRow


        strConsulta = "SELECT * FROM ValoresPorDefecto"

        dtTablaT = objFunciones.LlenarDataTable(strConsulta)
        If dtTablaT.Rows.Count > 0 Then

            drFila = dtTablaT.Rows(0)


            cboRegiIva.SelectedItem = objFunciones.QuitarNulo(drFila.Item("strRegiIvaC"))

            slueFormatoPre.EditValue = objFunciones.QuitarNulo(drFila.Item("strFormatoPre")) : slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(drFila.Item("strFormatoPed")) : slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(drFila.Item("strFormatoAlb")) : slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(drFila.Item("strFormatoFac")) : slueFormatoFac.Refresh()
            slueFormatoOR.EditValue = objFunciones.QuitarNulo(drFila.Item("strFormatoOR")) : slueFormatoOR.Refresh()
            slueFormatoRec.EditValue = objFunciones.QuitarNulo(drFila.Item("strFormatoRec")) : slueFormatoRec.Refresh()

            slueSeriePre.EditValue = objFunciones.QuitarNulo(drFila.Item("strSeriePre")) : slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(drFila.Item("strSeriePed")) : slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(drFila.Item("strSerieAlb")) : slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(drFila.Item("strSerieFac")) : slueSerieFac.Refresh()
            slueSerieOR.EditValue = objFunciones.QuitarNulo(drFila.Item("strSerieOR")) : slueSerieOR.Refresh()


            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drFila.Item("numFormaPagoC")) : slueFormaPago.Refresh()
            slueRepresentante.EditValue = objFunciones.QuitarNuloN(drFila.Item("numRepresentanteC")) : slueRepresentante.Refresh()
            slueTransportista.EditValue = objFunciones.QuitarNuloN(drFila.Item("numTransportistaC")) : slueTransportista.Refresh()
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drFila.Item("numTipoIvaC")) : slueTipoIva.Refresh()
            slueTipoCli.EditValue = objFunciones.QuitarNuloN(drFila.Item("numTipoC")) : slueTipoCli.Refresh()
            slueGrupos.EditValue = objFunciones.QuitarNuloN(drFila.Item("numGrupoC")) : slueGrupos.Refresh()
            slueClasi.EditValue = objFunciones.QuitarNuloN(drFila.Item("numClasiC")) : slueClasi.Refresh()
            slueRuta.EditValue = objFunciones.QuitarNuloN(drFila.Item("numRutaC")) : slueRuta.Refresh()
            slueZona.EditValue = objFunciones.QuitarNuloN(drFila.Item("numZonaC")) : slueZona.Refresh()
            slueAlmacen.EditValue = objFunciones.QuitarNuloN(drFila.Item("numAlmacenC")) : slueAlmacen.Refresh()
            slueBancoCobro.EditValue = objFunciones.QuitarNuloN(drFila.Item("numBancoC")) : slueBancoCobro.Refresh()
            ' txtTarifa is a plain editor rather than a lookup, so it gets no Refresh call.
            txtTarifa.EditValue = objFunciones.QuitarNuloN(drFila.Item("numTarifa"))
            slueBancoCobro.EditValue = objFunciones.QuitarNuloN(drFila.Item("numBancoC")) : slueBancoCobro.Refresh()

        End If

    End Sub


    ''' <summary>
    ''' Loads the customer whose code is in txtCodigo and then tries to lock it. If
    ''' BloqueoDeRegistro returns True, the user is told another user holds the record and the form
    ''' stays out of edit mode, although the loaded data remains shown. If no record is found
    ''' (dsDatos is Nothing), nothing changes.
    ''' </summary>
    Private Sub Editar()
        Dim bBloqueo As Boolean
        obRegistros = objFunciones.ConsultarRegistroNew("Clientes", "numCdCliente", txtCodigo.EditValue, 1)
        If Not obRegistros.dsDatos Is Nothing Then
            ' iPos is the row's index inside the Clientes table of this same dataset, because
            ' CargarDatosNew and the later ControlCambios both index that dataset with it.
            iPos = obRegistros.dsDatos.Tables("Clientes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "Clientes", obRegistros.dsDatos, iPos)


            bBloqueo = objBloqueos.BloqueoDeRegistro("Clientes", txtCodigo.EditValue)

            If bBloqueo Then

                objMsgBoxVoz.Show("Cliente Bloqueado por otro Usuario", False, False, False, "", "")
                Exit Sub
            End If


            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red

            EnciendeBotones(True)
            EnciendeBotonesBarra(True)
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            CtlBarraMto.aceUtilidades.Visible = False

            ComprobarControlesObligados(False)
            DxValidationProvider1.Validate()


            ' The code is the record key, so it cannot be edited while in edit mode; Validar
            ' enables it again.
            txtCodigo.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Saves the form according to the bar mode. After the mode branch, the form returns to
    ''' CONSULTAS, the photo is stored, the lock is released and the record is reread. This also
    ''' happens when the mode matches neither case.
    ''' </summary>
    Private Sub Validar()
        AsignarValoresDefecto()

        ' When ControlForm returns True, the save is abandoned before anything is written, and the
        ' form keeps its current mode.
        If objFunciones.ControlForm(DxValidationProvider1) Then Return

        Dim struDatos As struDatos
        Dim cif As String

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' ControlCambios runs before Modificar_Registro, while obRegistros.dsDatos at iPos
                ' still holds the row loaded by Editar.
                objControlcambios.ControlCambios(Me, "Editar", "Clientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "CLIENTES", txtCodigo, True)

                'Traspaso de Clientes a subcuentas 02/05/2024

                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)

                'Alta al departamento Domicilios

                AltaDomicilio()

                objFunciones.Modificar_Registro(Me, "Clientes", "numCdCliente", CStr(txtCodigo.EditValue), "")

            Case "ALTAS", "DUPLICAR"

                ' Vinculo looks up the typed CIF in the strNif column of Clientes. Any non-empty
                ' result stops the save with focus on txtCif, so duplicates are caught before a
                ' code is assigned.
                cif = objFunciones.Vinculo("Clientes", "strNif", "strNif", (txtCif.Text), 1, 1, "")

                If cif <> "" Then
                    objMsgBoxVoz.Show("El Cif ya existe, Introduzca otro", False, False, False, "", "")
                    txtCif.Focus()
                    Exit Sub

                End If

                ' A code of 0 gets a value from ContadorPorMaximo over numCdCliente. For example,
                ' a field left at 0 receives a generated code, while a typed 150 is kept and
                ' checked for existence below.
                If CInt(txtCodigo.EditValue) = 0 Then txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Clientes", "numCdCliente")
                ' The key column is taken from txtCodigo.Tag; any dataset returned means the code
                ' is already used, and the save stops with focus on txtCodigo.
                struDatos = objFunciones.ConsultarRegistroNew("Clientes", txtCodigo.Tag, txtCodigo.EditValue, 0)

                If Not struDatos.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Código ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub

                End If


                ' Logs the creation with the code, the name and the registration date before the
                ' address, the sub-account and the customer row are written.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", CStr(txtCodigo.EditValue), "ALTA" & vbNewLine & CStr(txtCodigo.EditValue) & " " & txtNombre.Text & "     Fecha: " & CStr(dtFechaAlta.EditValue))


                'Alta al departamento Domicilios

                AltaDomicilio()


                'Traspaso de Clientes a subcuentas 02/05/2024

                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)

                objFunciones.Crear_Registro(Me, "Clientes")

        End Select
        ' Runs after either branch: the bar returns to CONSULTAS with a green caption, navigation
        ' and utilities come back, and the required-field rules are removed.
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"

        ' Saved after the branch so it uses the final code, including one just generated by
        ' ContadorPorMaximo.
        objFunciones.GuardarImagen("Clientes", "numCdCliente", "imgFoto", 0, picFoto.Image, txtCodigo.EditValue, "")
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceUtilidades.Visible = True

        EnciendeBotones(False)
        EnciendeBotonesBarra(True)
        txtCodigo.Enabled = True

        ComprobarControlesObligados(True)


        ' Releases the lock for this code and user; it is called after new records as well as
        ' after edits.
        objBloqueos.EliminaBloqueo("Clientes", txtCodigo.EditValue, objFunciones.UsuarioNum)

        ' Rereads the saved record so obRegistros matches what is now stored before the linked
        ' data is loaded.
        obRegistros = objFunciones.ConsultarRegistroNew("Clientes", txtCodigo.Tag, txtCodigo.EditValue, 0)

        CargarDatosVinculados()
    End Sub

    Private Sub Imprimir()

        ' The filter is built with CInt of the code, so only a number is put into the WHERE text,
        ' and a non-numeric code throws before the formats are shown.
        objInformes.MuestraFormatos("Clientes", "Clientes", " WHERE numcdcliente=" & CInt(txtCodigo.EditValue), False, "")
    End Sub

    Private Sub Informes()


        ' The customer code is set on struDatosEnvioEmail only while the reports screen runs and
        ' is reset to 0 afterwards, so later report calls don't inherit it.
        objInformes.struDatosEnvioEmail.nCodigoCliPro = txtCodigo.EditValue
        objInformes.MuestraInformes("Clientes")
        objInformes.struDatosEnvioEmail.nCodigoCliPro = 0
    End Sub

    Private Sub CargarVtosPendientes()


        ' Fills the pending due-dates lookup and the txtImpoPend total for the current customer,
        ' passing the numCdCliente column and the VtosClientes source.
        objSlueGrid.CargarVencimientosPendientes(slueViewVtosPendientes, slueVtosPendientes, (txtCodigo.EditValue), txtImpoPend, "numCdCliente", "VtosClientes")

    End Sub


    Private Sub LlenarGrafico()

        ' Both controls take the customer code from txtCodigo; the chart also receives the current
        ' calendar year.
        CtlGraficoRef1.ComprasVentas(txtCodigo.EditValue, Year(Now), "Cliente", 2)
        CtlRentabilidad1.ComprasVentas(txtCodigo.EditValue, "Cliente")

    End Sub

    ''' <summary>
    ''' With bCancelar False, one IsNotBlank warning rule is attached to each mandatory control, and
    ''' validation switches to Auto so the warnings update as the user edits. With True, validation
    ''' switches to Manual and the error marks are removed from the same controls. A new mandatory
    ''' field must be added to both lists.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        ' A single rule instance is shared by every control it is attached to.
        Dim vrule As ConditionValidationRule = New ConditionValidationRule()
        If Not bCancelar Then
            With vrule
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With
            DxValidationProvider1.ValidationMode = ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(txtNombre, vrule)
            DxValidationProvider1.SetValidationRule(txtCif, vrule)
            DxValidationProvider1.SetValidationRule(dtFechaAlta, vrule)
            DxValidationProvider1.SetValidationRule(txtDomicilio, vrule)
            DxValidationProvider1.SetValidationRule(txtCodPos, vrule)
            DxValidationProvider1.SetValidationRule(txtPoblacion, vrule)

            DxValidationProvider1.SetValidationRule(slueTipoIva, vrule)
            DxValidationProvider1.SetValidationRule(txtProvincia, vrule)
            DxValidationProvider1.SetValidationRule(slueFormaPago, vrule)
            DxValidationProvider1.SetValidationRule(slueTransportista, vrule)
            DxValidationProvider1.SetValidationRule(slueRepresentante, vrule)
            DxValidationProvider1.SetValidationRule(slueTipoIva, vrule)
            DxValidationProvider1.SetValidationRule(slueAlmacen, vrule)
            DxValidationProvider1.SetValidationRule(txtTarifa, vrule)

        Else
            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtCif)
            DxValidationProvider1.RemoveControlError(dtFechaAlta)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(slueTipoIva)
            DxValidationProvider1.RemoveControlError(txtProvincia)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
            DxValidationProvider1.RemoveControlError(slueTransportista)
            DxValidationProvider1.RemoveControlError(slueRepresentante)
            DxValidationProvider1.RemoveControlError(slueTipoIva)
            DxValidationProvider1.RemoveControlError(slueAlmacen)
            DxValidationProvider1.RemoveControlError(txtTarifa)
        End If
    End Sub

    Private Sub Incidencias()

        ' A code of 0 means no customer is loaded, so no incidents are shown.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        objAuxiliares.MostrarIncidenciasDoc(txtCodigo.EditValue, "Clientes", "Incidencias del Cliente " + txtNombre.Text, "", False)

    End Sub

End Class
