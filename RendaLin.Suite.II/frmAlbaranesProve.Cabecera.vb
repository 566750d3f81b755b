' Writes the header of a supplier delivery note from the form's controls to the AlbProveedores
' table, and keeps the rental tick box and rental dates in step with the chosen series.
' AltaCabecera builds an INSERT and EditaCabecera builds an UPDATE keyed on the document number.
' Both read mostly the same controls and hand the finished text to objFunciones.ExecuteSql.
' ControlCheckAlquiler takes the rental flag for a series from objFunciones.Vinculo. While
' CtlBarraMtoGestion1 is in ALTAS mode, it also fills empty rental dates and pushes the return
' date out by the configured event length.
#Region "Imports"
Imports DevExpress.XtraEditors.Controls
Imports Funciones.clsFunciones
#End Region 'Imports

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos Locales"

    ''' <summary>
    ''' Builds the column list and the value list side by side. Each column name added to sCampos is
    ''' followed by its value added to sValores, so the n-th column receives the n-th value. Moving
    ''' or dropping one line of a pair shifts every later value into the wrong column. The statement
    ''' runs once at the end, so if a conversion throws while the lists are built, nothing is
    ''' written.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim sSql As String
        Dim sCampos As String = "strNumAlbaran"
        Dim sValores As String

        ' The document number identifies the row and is what EditaCabecera later matches on.
        ' Single quotes are doubled so that a value such as O'B becomes 'O''B' and stays inside
        ' the SQL string literal.
        sValores = "'" & Replace(txtNumeroDoc.Text, "'", "''") & "'" 'sNumAlbaran
        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & Replace(slueSerie.Text, "'", "''") & "'" 'sSerie
        sCampos = sCampos & ",numCdProvedor"
        ' CLng of a non-numeric EditValue throws here, before any SQL runs. An EditValue of
        ' Nothing converts to 0.
        sValores = sValores & "," & CLng(txtCodigo.EditValue) 'Codigo Proveedor
        sCampos = sCampos & ",strNomProve"
        ' Free text passes through objFunciones.CaracterNoValido before being placed between
        ' quotes. The document number and series above use Replace directly instead.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' Each date column is listed only when its editor holds a valid date. An empty date leaves
        ' the column out of the INSERT, so the table's default or NULL applies. Dates are written
        ' as text with the day first, then the month, then a four-digit year.
        If IsDate(dtFecha.EditValue) Then
            sCampos = sCampos & ",fecFecha"
            sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaInicio.EditValue) Then
            sCampos = sCampos & ",fecFechaSolicitud"
            sValores = sValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            sCampos = sCampos & ",fecFechaEntrega"
            sValores = sValores & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        sCampos = sCampos & ",strDomicilio"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sCampos = sCampos & ",strEnvio"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sCampos = sCampos & ",strRecogida"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        sCampos = sCampos & ",numIdDomReco"
        ' Numeric values are appended without quotes, so whatever objFunciones.QuitarNuloN returns
        ' must already be a valid SQL number or the whole INSERT fails.
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sCampos = sCampos & ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)
        sCampos = sCampos & ",bolImpresa"
        ' CLng of a Boolean gives -1 for True and 0 for False, so the flag columns store -1 for a
        ' ticked box.
        sValores = sValores & "," & CLng(chkImpreso.Checked)
        sCampos = sCampos & ",bolEnviado"
        sValores = sValores & "," & CLng(chkEnviado.Checked)
        ' bolAlquiler is listed only when the box is ticked. An unticked box leaves the column to
        ' its table default, unlike the UPDATE, which always writes it.
        If chkAlquiler.Checked = True Then
            sCampos = sCampos & ",bolAlquiler"
            sValores = sValores & "," & CLng(chkAlquiler.Checked)
        End If
        sCampos = sCampos & ",strNifCif"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sCampos = sCampos & ",strNomSolicita"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        sCampos = sCampos & ",strGrupoMat"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        sCampos = sCampos & ",strSuDocumento"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sCampos = sCampos & ",strIdOperario"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sCampos = sCampos & ",strIdOperarioPrep"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        sCampos = sCampos & ",memNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sCampos = sCampos & ",strObserva"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sCampos = sCampos & ",nCdTipoEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sCampos = sCampos & ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sCampos = sCampos & ",nCdTransporteReco"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        sCampos = sCampos & ",numImpBruto"
        ' Amounts pass through objFunciones.PuntosXComas with False and are appended unquoted, so
        ' its result has to be a number literal the database accepts.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        sCampos = sCampos & ",numDtoTotal"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        sCampos = sCampos & ",numPorDtoPP"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        sCampos = sCampos & ",numDescuentoPP"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        sCampos = sCampos & ",numPortes"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        sCampos = sCampos & ",numTotalImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        sCampos = sCampos & ",numTotalIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        sCampos = sCampos & ",numTotalRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        sCampos = sCampos & ",numTotalAlbaran"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        sCampos = sCampos & ",numTipoIva"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sCampos = sCampos & ",bolMonoIva"
        sValores = sValores & "," & CLng(chkMonoIva.Checked)
        sCampos = sCampos & ",strRegiIva"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sCampos = sCampos & ",numPeso"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        sCampos = sCampos & ",numBultos"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        sCampos = sCampos & ",numVatios"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        sCampos = sCampos & ",numImpoMATesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        sCampos = sCampos & ",numImpoPEResp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        sCampos = sCampos & ",numImpoTRANSesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        sCampos = sCampos & ",numBIesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        sCampos = sCampos & ",numIVAesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        sCampos = sCampos & ",numREesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        sCampos = sCampos & ",numIMPTOTALesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        sCampos = sCampos & ",bolUtilPREesp"
        sValores = sValores & "," & CLng(chkUtilPREesp.Checked)
        sCampos = sCampos & ",strBancoCobro"
        ' Apart from the document number and series, strBancoCobro is the only text escaped by
        ' doubling quotes, applied after QuitarNulo, instead of going through CaracterNoValido.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
        sCampos = sCampos & ",strInfo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        sCampos = sCampos & ",numPorIrpf"
        ' The IRPF and financial surcharge figures come from the embedded CtlResumenIva1 control
        ' rather than from editors placed directly on this form.
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        sCampos = sCampos & ",numImporteIrpf"
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
        sCampos = sCampos & ",numPorRecFin"
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sCampos = sCampos & ",numImpRecFin"
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        sCampos = sCampos & ",bDtoPorImp"
        sValores = sValores & "," & CLng(chkDtoPorImp.Checked)


        ' Column and value lists are wrapped in one statement, so their counts must match or the
        ' database rejects the INSERT.
        sSql = "INSERT INTO AlbProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Updates the row whose strNumAlbaran equals the document number, using one SET list of
    ''' column=value pairs built from the same controls as AltaCabecera. The number itself is never
    ''' in the SET, so it cannot be changed here. numIdEvento is not written either, so the value
    ''' stored at insert stays.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sSql As String
        Dim sValores As String

        sValores = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'" 'sSerie
        sValores = sValores & ",numCdProvedor=" & CLng(txtCodigo.EditValue) 'Codigo Proveedor
        sValores = sValores & ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' A date that is no longer valid is skipped rather than set to NULL. Clearing a date field
        ' on the form therefore leaves the previously saved date in the row.
        If IsDate(dtFecha.EditValue) Then
            sValores = sValores & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaInicio.EditValue) Then
            sValores = sValores & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            sValores = sValores & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        sValores = sValores & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sValores = sValores & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sValores = sValores & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        ' Lookup codes and amounts follow the same unquoted rule as in AltaCabecera, so an invalid
        ' numeric token breaks the whole UPDATE.
        sValores = sValores & ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sValores = sValores & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        sValores = sValores & ",bolImpresa=" & CLng(chkImpreso.Checked)
        sValores = sValores & ",bolEnviado=" & CLng(chkEnviado.Checked)
        ' Always written, so unticking the box resets the stored bolAlquiler to 0.
        sValores = sValores & ",bolAlquiler=" & CLng(chkAlquiler.Checked)
        sValores = sValores & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sValores = sValores & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        sValores = sValores & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        sValores = sValores & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sValores = sValores & ",strIdOperario='" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sValores = sValores & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        sValores = sValores & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sValores = sValores & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sValores = sValores & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sValores = sValores & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sValores = sValores & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sValores = sValores & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        sValores = sValores & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        sValores = sValores & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        sValores = sValores & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        sValores = sValores & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        sValores = sValores & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        sValores = sValores & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        sValores = sValores & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        sValores = sValores & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        sValores = sValores & ",numTotalAlbaran=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        sValores = sValores & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sValores = sValores & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
        sValores = sValores & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sValores = sValores & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        sValores = sValores & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        sValores = sValores & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        sValores = sValores & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        sValores = sValores & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        sValores = sValores & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        sValores = sValores & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        sValores = sValores & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        sValores = sValores & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        sValores = sValores & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        sValores = sValores & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
        sValores = sValores & ",strBancoCobro='" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
        sValores = sValores & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        sValores = sValores & ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        sValores = sValores & ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
        sValores = sValores & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sValores = sValores & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        sValores = sValores & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)

        ' Only the WHERE clause carries the document number, escaped by doubling quotes. If no row
        ' carries that number, no row is changed.
        sSql = "UPDATE AlbProveedores SET " & sValores & " WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Sets the rental tick box from the series passed in. When a note is being added, it also
    ''' prepares the rental start and return dates from the document date and the configured event
    ''' length.
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)

        ' Read before the fill-in step below, which may put a date into dtFechaDevol and would
        ' otherwise hide that the field started empty.
        Dim bolDevolVacia As Boolean = Not IsDate(dtFechaDevol.EditValue)
        ' Clearing first means that if the lookup throws, the box is left unticked instead of
        ' keeping the state from the previous series.
        chkAlquiler.Checked = False
        ' objFunciones.Vinculo is called with the SeriesPro, bolAlquiler and sIdSerie names and
        ' the given series, asking for a logical result. That result becomes the tick state.
        chkAlquiler.Checked = objFunciones.Vinculo("SeriesPro", "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.CadenaTexto, Funciones.NumTipoDato.Logicos, "")

        If chkAlquiler.Checked Then
            ' Dates are touched only in ALTAS mode, so in any other mode this method leaves the
            ' stored period of an existing note alone.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' Empty start and return dates default to the document date. If dtFecha is itself
                ' empty, they remain without a valid date, and the day offset below is then
                ' skipped.
                If Not IsDate(dtFechaInicio.EditValue) Then dtFechaInicio.EditValue = dtFecha.EditValue
                If Not IsDate(dtFechaDevol.EditValue) Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If
        End If


        ' A DiasDuraEvento of zero or less turns the extension off entirely, leaving the return
        ' date equal to the document date when it was filled above.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 0 Then
            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    ' The days are added only while adding and only when the return date was
                    ' empty on entry, so a date the user typed or a later call leaves it as is.
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso bolDevolVacia Then
                        ' Example: with DiasDuraEvento = 3 and a document date D copied in above,
                        ' the return date becomes D plus 3 days while the start date stays D.
                        Dim dtFechaSalida As Date = dtFechaDevol.EditValue
                        dtFechaSalida = dtFechaSalida.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dtFechaSalida


                    End If
                End If
            End If
        End If
    End Sub

#End Region

End Class
