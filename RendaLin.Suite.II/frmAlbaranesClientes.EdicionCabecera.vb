' Saves the header of a customer delivery note, sets the rental flag and rental dates from the
' chosen series, and starts a new note for a given customer. EditaCabecera reads nearly every
' header control and writes them in one UPDATE on AlbClientes, keyed by the note number in
' txtNumeroDoc. ControlCheckAlquiler sets chkAlquiler, and that box decides which rental dates
' EditaCabecera writes. AutoAltas runs Altas(True), loads the customer and opens the line-entry
' panel. All three work on the form's controls and on CtlBarraMtoGestion1.ModoBarra, which decides
' whether defaults are applied.
Imports System.Data.SqlClient
Imports System.Windows.Forms.ToolStripItem
Imports System.Math


Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Métodos Privados"

    ''' <summary>
    ''' Builds the SET list as text, one column after another, and sends it as a single UPDATE at
    ''' the end. Text values go through CaracterNoValido before they are placed inside quotes, and
    ''' decimal values go through PuntosXComas.
    ''' </summary>
    Private Sub EditaCabecera()

        Dim sSQL As String

        ' Only this first fragment has no leading comma. Every later fragment starts with "," so
        ' the SET list stays well formed whichever optional columns are skipped.
        sSQL = "strSerie='" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"
        sSQL = sSQL & ",numCdCliente=" & txtCodigo.EditValue
        sSQL = sSQL & ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' Each date is written only when its control holds a date, so an empty control leaves the
        ' stored column as it was instead of clearing it. Dates go in as dd/MM/yyyy text; for
        ' example, 5 March 2025 becomes '05/03/2025'.
        If IsDate(dtFecha.EditValue) Then sSQL = sSQL & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        If IsDate(dtFechaInicio.EditValue) Then sSQL = sSQL & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        If IsDate(dtFechaDevol.EditValue) Then sSQL = sSQL & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"

        ' The four rental dates are written only for rental notes. On a non-rental note these
        ' columns keep whatever was stored before.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then sSQL = sSQL & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            If IsDate(dtFechaDesmontaje.EditValue) Then sSQL = sSQL & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            If IsDate(deFRecogida.EditValue) Then sSQL = sSQL & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            If IsDate(deFDevolucion.EditValue) Then sSQL = sSQL & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
        End If

        sSQL = sSQL & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sSQL = sSQL & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sSQL = sSQL & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        sSQL = sSQL & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sSQL = sSQL & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        sSQL = sSQL & ",numPorRetencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
        sSQL = sSQL & ",numImpRectencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
        sSQL = sSQL & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sSQL = sSQL & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        ' In VB, CLng of a Boolean gives -1 for True and 0 for False, so a checked box is stored
        ' as -1.
        sSQL = sSQL & ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
        sSQL = sSQL & ",numTarifa=" & objFunciones.QuitarNuloN(txtTarifa.EditValue)
        sSQL = sSQL & ",bolImpresa=" & CLng(chkImpreso.Checked)
        sSQL = sSQL & ",bolEnviado=" & CLng(chkEnviado.Checked)
        sSQL = sSQL & ",bolAlquiler=" & CLng(chkAlquiler.Checked)
        sSQL = sSQL & ",bolModificado=" & CLng(chkModificado.Checked)
        sSQL = sSQL & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sSQL = sSQL & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        sSQL = sSQL & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        sSQL = sSQL & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sSQL = sSQL & ",strIdOperario='" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sSQL = sSQL & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        sSQL = sSQL & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sSQL = sSQL & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sSQL = sSQL & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sSQL = sSQL & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sSQL = sSQL & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sSQL = sSQL & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        sSQL = sSQL & ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
        sSQL = sSQL & ",numComiRepre=" & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
        sSQL = sSQL & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        sSQL = sSQL & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        sSQL = sSQL & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        sSQL = sSQL & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        sSQL = sSQL & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        sSQL = sSQL & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        sSQL = sSQL & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        sSQL = sSQL & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        sSQL = sSQL & ",numTotalAlbaran=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        sSQL = sSQL & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sSQL = sSQL & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
        sSQL = sSQL & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sSQL = sSQL & ",bolPortesPagados=" & CLng(chkPortesPagados.Checked)
        sSQL = sSQL & ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        If IsDate(dtFechaAux.EditValue) Then sSQL = sSQL & ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        sSQL = sSQL & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        sSQL = sSQL & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        sSQL = sSQL & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        sSQL = sSQL & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        sSQL = sSQL & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        sSQL = sSQL & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        sSQL = sSQL & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        sSQL = sSQL & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        sSQL = sSQL & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        sSQL = sSQL & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        sSQL = sSQL & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
        sSQL = sSQL & ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        sSQL = sSQL & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        sSQL = sSQL & ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)
        sSQL = sSQL & ",sTipoRO='" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"
        sSQL = sSQL & ",sDirectorRO='" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"
        sSQL = sSQL & ",sDopRO='" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"
        sSQL = sSQL & ",sGafferRO='" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"
        sSQL = sSQL & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)
        ' The row is matched by txtNumeroDoc, so the header must already exist under that number.
        ' If no row matches, the statement changes nothing.
        objFunciones.ExecuteSql("UPDATE AlbClientes SET " & sSQL & " WHERE strNumAlbaran='" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'")

    End Sub

    ''' <summary>
    ''' Sets chkAlquiler from the series' bolAlquiler value in SeriesCli, looked up with Vinculo. It
    ''' fills in rental dates only while a new note is being created (ALTAS).
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)

        Dim nCdTabla As String

        chkAlquiler.Checked = False
        nCdTabla = "SeriesCli"
        chkAlquiler.Checked = objFunciones.Vinculo(nCdTabla, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.CodigoLogico, "")

        If chkAlquiler.Checked Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' Empty start and return dates default to the note date, so the duration step
                ' below has a date to work from.
                If IsDate(dtFechaInicio.EditValue) = False Then dtFechaInicio.EditValue = dtFecha.EditValue
                If IsDate(dtFechaDevol.EditValue) = False Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If
        End If

        ' With DiasDuraEvento 3, a note dated 10 June with empty start and return dates gets both
        ' set to 10 June above. The return date then becomes 13 June.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 0 Then
            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        ' The start date is preferred and the return date is the fallback. The
                        ' return date is recomputed on every call in ALTAS, which replaces any
                        ' return date typed before.
                        Dim FechaDevolucion As Date = If(IsDate(dtFechaInicio.EditValue), dtFechaInicio.EditValue, dtFechaDevol.EditValue)
                        FechaDevolucion = FechaDevolucion.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = FechaDevolucion
                    End If

                End If
            End If
        End If

    End Sub

#End Region

#Region "Métodos Públicos"

    ''' <summary>
    ''' Starts a new note for the customer nCdCodigo. It returns without doing anything when
    ''' ControlLicencia is False. Altas(True) clears the form without opening the customer list, so
    ''' the name can be set here.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)

        Dim bControlLicencia As Boolean

        bControlLicencia = ControlLicencia()
        If Not bControlLicencia Then Exit Sub

        Altas(True)
        slueNombre.Text = sNombre
        ' Lets pending UI messages run after the name is set and before the customer data is
        ' loaded.
        System.Windows.Forms.Application.DoEvents()

        ' MostrarDatosCliente takes a WHERE clause. The code is numeric, so it is not quoted.
        MostrarDatosCliente(" WHERE numCdCliente =" & nCdCodigo)

        ' The warehouse is the user's AlmaPredetV when that is nonzero; otherwise it is warehouse
        ' 1.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If
        ' Takes txtTarifa as it stands after the customer has been loaded.
        seTarifa.EditValue = txtTarifa.EditValue
        GridDetalles.Visible = True
        NavigationFramePie.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        tnpAñadir.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()
        ' The customer list opens only when no name ended up in slueNombre.
        If slueNombre.Text = "" Then slueNombre.ShowPopup()
    End Sub

#End Region


End Class
