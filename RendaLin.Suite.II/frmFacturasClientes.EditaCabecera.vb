' Writes the invoice header back to the FacClientes table from the form's controls. It also sets
' the rental flag and default rental dates when a series is chosen, and opens the form in add mode
' for a given client. EditaCabecera builds one UPDATE keyed on the document number.
' ControlCheckAlquiler reads bolAlquiler from SeriesCli, and the resulting chkAlquiler state later
' decides whether EditaCabecera writes the four rental dates. In "ALTAS" mode,
' ControlCheckAlquiler also fills empty start and return dates from the invoice date and pushes
' the return date forward by DiasDuraEvento. AutoAltas runs the add sequence: licence check,
' Altas(True), client load, then warehouse, rate and detail panels.
Imports DevExpress.Utils
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Informes

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Métodos "
    ''' <summary>
    ''' Collects every header control into one SET clause, so a column is changed only if it is
    ''' appended here.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sSql As String

        ' strSerie is the only field without a leading comma, so this assignment must stay first
        ' or the SET clause breaks.
        sSql = "strSerie='" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"
        sSql = sSql & ",numCdCliente=" & txtCodigo.EditValue
        sSql = sSql & ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' When the editor holds no date, fecFecha (and fecFecAux further down) keep their stored
        ' value, while the other dates are written as NULL.
        If IsDate(dtFecha.EditValue) Then sSql = sSql & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        If IsDate(dtFechaInicio.EditValue) Then sSql = sSql & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'" Else sSql = sSql & ",fecFechaSolicitud=NULL"
        If IsDate(dtFechaDevol.EditValue) Then sSql = sSql & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'" Else sSql = sSql & ",fecFechaEntrega=NULL"
        ' The four rental dates are written only for rental invoices; otherwise those columns keep
        ' whatever the row already held.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then sSql = sSql & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'" Else sSql = sSql & ",fecFechaMontaje=NULL"
            If IsDate(dtFechaDesmontaje.EditValue) Then sSql = sSql & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'" Else sSql = sSql & ",fecFechaDesMontaje=NULL"
            If IsDate(deFRecogida.EditValue) Then sSql = sSql & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'" Else sSql = sSql & ",fecFechaRecogida=NULL"
            If IsDate(deFDevolucion.EditValue) Then sSql = sSql & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'" Else sSql = sSql & ",fecFechaDevolucion=NULL"
        End If
        sSql = sSql & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sSql = sSql & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sSql = sSql & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        ' Lookup keys are written unquoted after QuitarNuloN, so the result must read as a number
        ' in SQL.
        sSql = sSql & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sSql = sSql & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        ' Amounts go through CSng and then PuntosXComas with False, and are placed unquoted as
        ' numeric literals.
        sSql = sSql & ",numPorRetencion=" & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtPorRetencion.EditValue), False)
        sSql = sSql & ",numImpRectencion=" & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtImpRetencion.EditValue), False)
        sSql = sSql & ",numPorRecFin=" & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtPorRecargoFin.EditValue), False)
        sSql = sSql & ",numImpRecFin=" & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtImpRecargoFin.EditValue), False)
        ' CLng of a Boolean gives -1 for True and 0 for False, so a ticked box is stored as -1.
        sSql = sSql & ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
        sSql = sSql & ",numTarifa=" & objFunciones.QuitarNuloN(txtTarifa.EditValue)
        sSql = sSql & ",bolImpresa=" & CLng(chkImpreso.Checked)
        sSql = sSql & ",bolEnviado=" & CLng(chkEnviado.Checked)
        sSql = sSql & ",bolAlquiler=" & CLng(chkAlquiler.Checked)
        sSql = sSql & ",bolModificado=" & CLng(chkModificado.Checked)
        sSql = sSql & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sSql = sSql & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        sSql = sSql & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        sSql = sSql & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sSql = sSql & ",strIdOperario='" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sSql = sSql & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        sSql = sSql & ",strNumOrden='" & objFunciones.CaracterNoValido(txtOrdenRep.Text) & "'"
        sSql = sSql & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sSql = sSql & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sSql = sSql & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sSql = sSql & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sSql = sSql & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sSql = sSql & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        sSql = sSql & ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
        sSql = sSql & ",numComiRepre=" & objFunciones.PuntosXComas(CSng(txtComiRepre.EditValue), False)
        sSql = sSql & ",numImpBruto=" & objFunciones.PuntosXComas(CSng(txtImpBruto.EditValue), False)
        sSql = sSql & ",numDtoTotal=" & objFunciones.PuntosXComas(CSng(txtDtoMaterial.EditValue), False)
        sSql = sSql & ",numPorDtoPP=" & objFunciones.PuntosXComas(CSng(txtPorDtoComerial.EditValue), False)
        sSql = sSql & ",numDescuentoPP=" & objFunciones.PuntosXComas(CSng(txtImpDtoComercial.EditValue), False)
        sSql = sSql & ",numPortes=" & objFunciones.PuntosXComas(CSng(txtPortes.EditValue), False)
        sSql = sSql & ",numTotalImporte=" & objFunciones.PuntosXComas(CSng(txtBaseImponible.EditValue), False)
        sSql = sSql & ",numTotalIva=" & objFunciones.PuntosXComas(CSng(txtTotalIva.EditValue), False)
        sSql = sSql & ",numTotalRE=" & objFunciones.PuntosXComas(CSng(txtTotalRe.EditValue), False)
        sSql = sSql & ",numTotalFactura=" & objFunciones.PuntosXComas(CSng(txtImporteTotal.EditValue), False)
        sSql = sSql & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sSql = sSql & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
        sSql = sSql & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sSql = sSql & ",bolPortesPagados=" & CLng(chkPortesPagados.Checked)
        sSql = sSql & ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        If IsDate(dtFechaAux.EditValue) Then sSql = sSql & ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        sSql = sSql & ",numPeso=" & objFunciones.PuntosXComas(CSng(txtPeso.EditValue), False)
        sSql = sSql & ",numBultos=" & objFunciones.PuntosXComas(CSng(txtBultos.EditValue), False)
        sSql = sSql & ",numVatios=" & objFunciones.PuntosXComas(CSng(txtTotVatios.EditValue), False)
        sSql = sSql & ",numImpoMATesp=" & objFunciones.PuntosXComas(CSng(txtImpoMATesp.EditValue), False)
        sSql = sSql & ",numImpoPEResp=" & objFunciones.PuntosXComas(CSng(txtImpoPEResp.EditValue), False)
        sSql = sSql & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(CSng(txtImpoTRANSesp.EditValue), False)
        sSql = sSql & ",numBIesp=" & objFunciones.PuntosXComas(CSng(txtBIesp.EditValue), False)
        sSql = sSql & ",numIVAesp=" & objFunciones.PuntosXComas(CSng(txtIVAesp.EditValue), False)
        sSql = sSql & ",numREesp=" & objFunciones.PuntosXComas(CSng(txtREesp.EditValue), False)
        sSql = sSql & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(CSng(txtImpTotalesp.EditValue), False)
        sSql = sSql & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
        ' The collecting bank's text is passed through QuitarNulo before the usual
        ' CaracterNoValido step, unlike the other text fields.
        sSql = sSql & ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        sSql = sSql & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        sSql = sSql & ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)
        sSql = sSql & ",numCdContrato=" & objFunciones.QuitarNuloN(slueContrato.EditValue)
        sSql = sSql & ",numCdPartida=" & objFunciones.QuitarNuloN(sluePartida.EditValue)
        sSql = sSql & ",sTipoRO='" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"
        sSql = sSql & ",sDirectorRO='" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"
        sSql = sSql & ",sDopRO='" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"
        sSql = sSql & ",sGafferRO='" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"
        sSql = sSql & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)

        ' The row is matched on strNumFactura, so an empty or changed document number updates no
        ' row, or a different one.
        objFunciones.ExecuteSql("UPDATE FacClientes SET " & sSql & " WHERE strNumFactura='" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'")

    End Sub

    Private Sub ControlCheckAlquiler(sSerie As String)
        chkAlquiler.Checked = False
        Dim sTabla As String = "SeriesCli"

        ' The SeriesCli row whose sIdSerie equals sSerie supplies bolAlquiler, converted with
        ' CBool to set the rental box.
        chkAlquiler.Checked = CBool(objFunciones.Vinculo(sTabla, "bolAlquiler", "sIdSerie", sSerie, NumTipoDato.Entero, NumTipoDato.[Boolean], ""))
        If chkAlquiler.Checked Then
            ' Only new documents get default dates, so editing an existing invoice never
            ' overwrites its stored start or return dates.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' Empty start and return dates take the invoice date, giving the duration rule
                ' below a base date.
                If Not IsDate(dtFechaInicio.EditValue) Then dtFechaInicio.EditValue = dtFecha.EditValue
                If Not IsDate(dtFechaDevol.EditValue) Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If
        End If

        ' Example: with DiasDuraEvento 3 and a start date on day 10, the return date becomes day
        ' 13. A value of 0 or less skips this step entirely.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 0 Then
            If chkAlquiler.Checked Then
                ' The return date is replaced even when the user had already entered one, as long
                ' as the mode is "ALTAS".
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        ' The start date is preferred, and the return date itself is used as the
                        ' base only when no start date is set.
                        Dim dFecha As Date = If(IsDate(dtFechaInicio.EditValue), CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue))
                        dFecha = dFecha.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dFecha
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub AutoAltas(ByVal sNombre As String, ByVal nCdCodigo As Long)
        ' Nothing happens without a valid licence; the form stays in its current mode.
        Dim bn As Boolean = ControlLicencia()
        If Not bn Then Exit Sub
        ' The header is cleared for a new document before the client's data is loaded into it.
        Altas(True)
        ' The name is set before the client load, and DoEvents lets pending control events run
        ' before MostrarDatosCliente fills the rest.
        slueNombre.Text = sNombre
        Application.DoEvents()
        ' The client is selected by its code, so the name passed in does not decide which client
        ' is loaded.
        MostrarDatosCliente(" WHERE numCdCliente=" & nCdCodigo)
        ' The user's default warehouse is used when set; otherwise warehouse 1 is used.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If
        ' Copying the client's rate into seTarifa can raise seTarifa_EditValueChanged, which
        ' reloads the price for the current reference.
        seTarifa.EditValue = txtTarifa.EditValue
        GridDetalles.Visible = True
        NavigationFramePie.Visible = True
        ' Page 1 and the detail panels open line entry straight away, with focus on the reference
        ' box.
        NavigationAltasRef.SelectedPageIndex = 1
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        tnpAñadir.Visible = True
        Call PanelAltaArticulos()
        txtReferencia.Focus()
        ' If no client name ended up in the box, the name lookup opens so the user can choose one.
        If slueNombre.Text = "" Then slueNombre.ShowPopup()
    End Sub
#End Region

End Class
