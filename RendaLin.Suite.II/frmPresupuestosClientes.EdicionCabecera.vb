' Saves and prepares the header of a customer quote. EditaCabecera reads every header control into
' one SET clause and runs a single UPDATE on PreClientes for the quote number shown in
' txtNumeroDoc. ControlCheckAlquiler sets the rental flag from the chosen series and, in ALTAS
' mode, fills and extends the rental dates. That flag later decides which rental columns
' EditaCabecera writes. AutoAltas opens a new quote for a given customer and leaves the form ready
' to add lines. seTarifa_Click either shows the typed reference's data or resets the tariff and
' clears the line.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGauges.Core.Model
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The clause is built as a comma list: the first item has no leading comma and every later
    ''' item adds one. Text values go through objFunciones.CaracterNoValido and are wrapped in
    ''' single quotes. Numeric values go through QuitarNuloN or PuntosXComas and are written
    ''' unquoted.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sCadena As String = "strSerie='" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"
        sCadena = sCadena & ",numCdCliente=" & txtCodigo.EditValue
        sCadena = sCadena & ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' A date is written as a dd/MM/yyyy string only when the editor holds a date. Otherwise
        ' the column is left out of the SET, so the stored value stays as it was. For example, an
        ' empty dtFecha leaves fecFecha unchanged rather than clearing it.
        If IsDate(dtFecha.EditValue) Then
            sCadena = sCadena & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            sCadena = sCadena & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            sCadena = sCadena & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        sCadena = sCadena & ",numVersion=" & objFunciones.QuitarNuloN(txtVersion.EditValue)
        'ALQUILER
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                sCadena = sCadena & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                sCadena = sCadena & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                sCadena = sCadena & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                sCadena = sCadena & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        sCadena = sCadena & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sCadena = sCadena & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sCadena = sCadena & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        sCadena = sCadena & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sCadena = sCadena & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        sCadena = sCadena & ",numIdEvento=" & objFunciones.QuitarNuloN(txtIdEvento.EditValue)
        sCadena = sCadena & ",numTotalCosteCA=" & objFunciones.PuntosXComas(txtTotalCosteCA.EditValue, False)
        sCadena = sCadena & ",numTotalBeneCA=" & objFunciones.PuntosXComas(txtTotalBeneCA.EditValue, False)
        ' CLng of a Boolean gives -1 for True and 0 for False in VB. A checked box is therefore
        ' stored as -1, not 1, in this and every other flag column below.
        sCadena = sCadena & ",bCalculoAvanzado=" & CLng(chkCalculoAvanzado.Checked)
        sCadena = sCadena & ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
        sCadena = sCadena & ",numTarifa=" & objFunciones.QuitarNuloN(txtTarifa.EditValue)
        sCadena = sCadena & ",bolImpresa=" & CLng(chkImpreso.Checked)
        sCadena = sCadena & ",bolEnviado=" & CLng(chkEnviado.Checked)
        sCadena = sCadena & ",bolAlquiler=" & CLng(chkAlquiler.Checked)
        sCadena = sCadena & ",bolModificado=" & CLng(chkModificado.Checked)

        sCadena = sCadena & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sCadena = sCadena & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        sCadena = sCadena & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        sCadena = sCadena & ",strEstado='" & objFunciones.CaracterNoValido(cboEstado.Text) & "'"
        ' Unlike the other dates, the confirmation date is set to null when the editor has no
        ' date, so clearing the editor clears the stored value.
        If IsDate(dtFConfirmado.EditValue) Then
            sCadena = sCadena & ",fecFechaConfirmado='" & Format(dtFConfirmado.EditValue, "dd/MM/yyyy") & "'"
        Else
            sCadena = sCadena & ",fecFechaConfirmado=null"
        End If

        ' The contract-signed date follows the usual rule: with no date in the editor, the column
        ' is left out and the old value stays.
        If IsDate(dtFContratoFirmado.EditValue) Then
            sCadena = sCadena & ",FContratoFirmado='" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
        End If
        sCadena = sCadena & ",strEstadoContrato='" & objFunciones.CaracterNoValido(cboEstadoContrato.Text) & "'"
        sCadena = sCadena & ",numDiasValidez=" & objFunciones.QuitarNuloN(txtDiasValidez.EditValue)
        sCadena = sCadena & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sCadena = sCadena & ",strIdOperario='" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sCadena = sCadena & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        sCadena = sCadena & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sCadena = sCadena & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sCadena = sCadena & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sCadena = sCadena & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sCadena = sCadena & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sCadena = sCadena & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        sCadena = sCadena & ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
        sCadena = sCadena & ",numBenefMB=" & objFunciones.PuntosXComas(txtBenefMB.EditValue, False)
        sCadena = sCadena & ",numComiRepre=" & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
        sCadena = sCadena & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        sCadena = sCadena & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        sCadena = sCadena & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        sCadena = sCadena & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        sCadena = sCadena & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        sCadena = sCadena & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        sCadena = sCadena & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        sCadena = sCadena & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        sCadena = sCadena & ",numTotalPresupuesto=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        sCadena = sCadena & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sCadena = sCadena & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
        sCadena = sCadena & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sCadena = sCadena & ",bolPortesPagados=" & CLng(chkPortesPagados.Checked)
        sCadena = sCadena & ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        ' These four retention and surcharge values are read from editors inside the
        ' CtlResumenIva1 control, not from editors on the form itself.
        sCadena = sCadena & ",numPorRetencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
        sCadena = sCadena & ",numImpRectencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
        sCadena = sCadena & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sCadena = sCadena & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        If IsDate(dtFechaAux.EditValue) Then
            sCadena = sCadena & ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If

        sCadena = sCadena & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        sCadena = sCadena & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        sCadena = sCadena & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        'Nuevos importes
        sCadena = sCadena & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        sCadena = sCadena & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        sCadena = sCadena & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        sCadena = sCadena & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        sCadena = sCadena & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        sCadena = sCadena & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        sCadena = sCadena & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)

        sCadena = sCadena & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
        sCadena = sCadena & ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        sCadena = sCadena & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        ' The load order is written only when the general UtilEan setting is on and the quote is a
        ' rental. In every other case strOrdenCarga keeps its stored value.
        If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked Then
            sCadena = sCadena & ",strOrdenCarga='" & objFunciones.CaracterNoValido(cboOrdenCarga.Text) & "'"
        End If
        sCadena = sCadena & ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)
        sCadena = sCadena & ",sTipoRO='" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"
        sCadena = sCadena & ",sDirectorRO='" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"
        sCadena = sCadena & ",sDopRO='" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"
        sCadena = sCadena & ",sGafferRO='" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"
        sCadena = sCadena & ",memExtraordiarias='" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"
        sCadena = sCadena & ",memEspeciales='" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"
        sCadena = sCadena & ",memAdicionales='" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"
        sCadena = sCadena & ",memGenerales='" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
        sCadena = sCadena & ",memRepreLegal='" & objFunciones.CaracterNoValido(memRepreLegal.Text) & "'"
        sCadena = sCadena & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)
        sCadena = sCadena & ",bolEnviamos=" & CLng(chkEnviamos.Checked)

        ' Every row whose strNumPresupuesto equals the text in txtNumeroDoc gets the same values.
        ' If no row matches, nothing is changed.
        objFunciones.ExecuteSql("UPDATE PreClientes SET " & sCadena & " WHERE strNumPresupuesto='" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'")
    End Sub

    ''' <summary>
    ''' The checkbox is cleared first and then set from the bolAlquiler column of SeriesCli, looked
    ''' up with sIdSerie equal to sSerie.
    ''' </summary>
    Private Sub ControlCheckAlquiler(ByVal sSerie As String)
        chkAlquiler.Checked = False
        Dim sTablaDoc As String = "SeriesCli"
        chkAlquiler.Checked = objFunciones.Vinculo(sTablaDoc, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Logico, "")
        If chkAlquiler.Checked Then
            ' Only when creating a new quote: an empty start date or return date takes the
            ' document date from dtFecha.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If Not IsDate(dtFechaInicio.EditValue) Then dtFechaInicio.EditValue = dtFecha.EditValue
                If Not IsDate(dtFechaDevol.EditValue) Then dtFechaDevol.EditValue = dtFecha.EditValue

            End If
        End If

        ' When DiasDuraEvento is positive, on a new rental quote that has a return date, the
        ' return date is recalculated. It becomes the start date plus DiasDuraEvento, or the
        ' current return date plus that amount if there is no start date. For example, a start of
        ' the 10th with DiasDuraEvento 3 gives a return on the 13th. A return date typed by the
        ' user is replaced.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 0 Then
            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        Dim Fecha As Date
                        ' If() here returns an Object, and assigning it to Fecha converts it to
                        ' Date. Both operands have already been checked with IsDate on the path
                        ' that can reach this line.
                        Fecha = If(IsDate(dtFechaInicio.EditValue), dtFechaInicio.EditValue, dtFechaDevol.EditValue)
                        Fecha = Fecha.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = Fecha
                    End If

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens if ControlLicencia returns False. Altas(True) runs first so the name,
    ''' customer data and warehouse all land in the new document. DoEvents lets pending UI messages
    ''' run before MostrarDatosCliente loads the customer whose code is nCdCodigo.
    ''' </summary>
    Public Sub AutoAltas(ByVal sNombre As String, ByVal nCdCodigo As Long)
        If Not ControlLicencia() Then Exit Sub
        Me.Altas(True)
        slueNombre.Text = sNombre
        Application.DoEvents()
        MostrarDatosCliente(" WHERE numCdCliente =" & nCdCodigo)
        ' The warehouse is the user's default; when that default is 0, warehouse 1 is used.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV

        Else
            slueAlmacen.EditValue = 1
        End If
        ' The tariff is copied after the customer data is shown, so seTarifa takes whatever
        ' txtTarifa holds at that point.
        seTarifa.EditValue = txtTarifa.EditValue
        gridDetalles.Visible = True
        scBuscarDetalles.Visible = True
        NavigationFramePie.Visible = True
        ' These steps show the detail grid, search box, footer and line-entry panels, so lines can
        ' be added at once. Focus then goes to the reference field.
        NavigationAltasRef.SelectedPageIndex = 1
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        tnpAñadir.Visible = True
        lblInfoOrganizarLineas.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()
        ' If the name is still empty after the customer data is loaded, the name lookup opens so
        ' the user can pick a customer.
        If slueNombre.Text = "" Then slueNombre.ShowPopup()

    End Sub

    ''' <summary>
    ''' Vinculo searches the strReferencia column of Articulos for the typed reference. A non-empty
    ''' result means the reference exists, and its data is shown with InformacionRef. An empty
    ''' result resets seTarifa to the header tariff and clears the line data with BorrarDatos.
    ''' </summary>
    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        Dim strSinStock As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
        If strSinStock <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            seTarifa.EditValue = txtTarifa.EditValue
            BorrarDatos()
        End If
    End Sub

End Class
