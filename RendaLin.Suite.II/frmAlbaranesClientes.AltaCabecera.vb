' Saves the header of a new customer delivery note by building one SQL INSERT for the AlbClientes
' table from the values on this form. AltaCabecera builds two strings side by side: a
' comma-separated column list and a matching value list, with each column appended together with
' its value. Text values are quoted, numeric values are written unquoted, and dates are quoted as
' day-first text. Some columns are added only when their control holds a date or a box is checked.
' The finished statement goes to objFunciones.ExecuteSql in a single call.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Auxiliares

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ABM"
    ''' <summary>
    ''' Reads the current state of the form's editors, check boxes and the CtlResumenIva1 summary
    ''' control, and writes it as one new AlbClientes row. The method takes no arguments and returns
    ''' nothing, so the caller must have filled the form before calling it.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim strCampos As String
        Dim strDatos As String
        strCampos = "strNumAlbaran"
        strDatos = "'" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'"
        strCampos = strCampos & ",strSerie"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"
        strCampos = strCampos & ",numCdCliente"
        strDatos = strDatos & "," & txtCodigo.EditValue
        strCampos = strCampos & ",strNomCliente"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' A date column is appended only when IsDate accepts the editor's value. Otherwise the
        ' column and its value are both left out of the INSERT, which keeps the two lists aligned.
        ' Accepted dates are written as quoted dd/MM/yyyy text, day first.
        If IsDate(dtFecha.EditValue) Then
            strCampos = strCampos & ",fecFecha"
            strDatos = strDatos & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaInicio.EditValue) Then
            strCampos = strCampos & ",fecFechaSolicitud"
            strDatos = strDatos & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            strCampos = strCampos & ",fecFechaEntrega"
            strDatos = strDatos & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' The four rental dates are read only when chkAlquiler is checked. When it is unchecked,
        ' these columns are left out even if their editors still hold dates.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                strCampos = strCampos & ",fecFechaMontaje"
                strDatos = strDatos & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                strCampos = strCampos & ",fecFechaDesMontaje"
                strDatos = strDatos & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                strCampos = strCampos & ",fecFechaRecogida"
                strDatos = strDatos & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                strCampos = strCampos & ",fecFechaDevolucion"
                strDatos = strDatos & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If
        strCampos = strCampos & ",strDomicilio"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strCampos = strCampos & ",strEnvio"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        strCampos = strCampos & ",strRecogida"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        strCampos = strCampos & ",numIdDomEnvio"
        ' Lookup and id editors pass through QuitarNuloN and are written unquoted, as numeric
        ' literals.
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strCampos = strCampos & ",numCdCtaBancaria"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        strCampos = strCampos & ",numIdEvento"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        ' The retention and financial-surcharge figures come from the CtlResumenIva1 summary
        ' control, not from this form's own editors. Like every other numeric amount here, they go
        ' through PuntosXComas with False.
        strCampos = strCampos & ",numPorRetencion"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
        strCampos = strCampos & ",numImpRectencion"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
        strCampos = strCampos & ",numPorRecFin"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        strCampos = strCampos & ",numImpRecFin"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        ' In Visual Basic, CLng(True) is -1 and CLng(False) is 0. Because this column is appended
        ' only when the box is checked, the value written for bolAsisTecnica is always -1.
        If chkAsistenciaTecnica.Checked Then
            strCampos = strCampos & ",bolAsisTecnica"
            strDatos = strDatos & "," & CLng(chkAsistenciaTecnica.Checked)
        End If
        strCampos = strCampos & ",numTarifa"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(txtTarifa.EditValue)

        ' These flags are always written, as -1 when checked or 0 when unchecked.
        strCampos = strCampos & ",bolImpresa"
        strDatos = strDatos & "," & CLng(chkImpreso.Checked)
        strCampos = strCampos & ",bolEnviado"
        strDatos = strDatos & "," & CLng(chkEnviado.Checked)
        ' As with bolAsisTecnica, bolAlquiler is included only when checked, so it is always
        ' written as -1.
        If chkAlquiler.Checked Then
            strCampos = strCampos & ",bolAlquiler"
            strDatos = strDatos & "," & CLng(chkAlquiler.Checked)
        End If
        strCampos = strCampos & ",bolModificado"
        strDatos = strDatos & "," & CLng(chkModificado.Checked)

        strCampos = strCampos & ",strNifCif"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        strCampos = strCampos & ",strNomSolicita"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strCampos = strCampos & ",strGrupoMat"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        strCampos = strCampos & ",strSuDocumento"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        strCampos = strCampos & ",strIdOperario"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        strCampos = strCampos & ",strIdOperarioPrep"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        strCampos = strCampos & ",memNotas"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        strCampos = strCampos & ",strObserva"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        ' Column names, including the mixed num and n prefixes, are passed verbatim into the SQL
        ' and must match the AlbClientes columns exactly as spelled.
        strCampos = strCampos & ",numCdFormaPago"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        strCampos = strCampos & ",nCdTipoEvento"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strCampos = strCampos & ",numCdTransportista"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        strCampos = strCampos & ",nCdTransporteReco"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        strCampos = strCampos & ",numCdRepresentante"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
        strCampos = strCampos & ",numComiRepre"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)

        ' The totals are copied from the displayed editors as they stand when saving. Nothing here
        ' recalculates them, so the form must already show the final figures.
        strCampos = strCampos & ",numImpBruto"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        strCampos = strCampos & ",numDtoTotal"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        strCampos = strCampos & ",numPorDtoPP"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        strCampos = strCampos & ",numDescuentoPP"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        strCampos = strCampos & ",numPortes"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)

        strCampos = strCampos & ",numTotalImporte"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        strCampos = strCampos & ",numTotalIva"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        strCampos = strCampos & ",numTotalRE"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        strCampos = strCampos & ",numTotalAlbaran"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        ' numTipoIva and bolMonoIva are stored side by side, each read from its own control.
        strCampos = strCampos & ",numTipoIva"
        strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        strCampos = strCampos & ",bolMonoIva"
        strDatos = strDatos & "," & CLng(chkMonoIva.Checked)
        strCampos = strCampos & ",strRegiIva"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        strCampos = strCampos & ",bolPortesPagados"
        strDatos = strDatos & "," & CLng(chkPortesPagados.Checked)
        strCampos = strCampos & ",strAux"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        ' fecFecAux follows the same IsDate rule as the other dates but does not depend on
        ' chkAlquiler.
        If IsDate(dtFechaAux.EditValue) Then
            strCampos = strCampos & ",fecFecAux"
            strDatos = strDatos & ",'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If

        strCampos = strCampos & ",numPeso"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        strCampos = strCampos & ",numBultos"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        strCampos = strCampos & ",numVatios"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        ' The amounts whose names end in esp are each read from their own editor and go through
        ' the same PuntosXComas call as the main totals.
        strCampos = strCampos & ",numImpoMATesp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        strCampos = strCampos & ",numImpoPEResp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        strCampos = strCampos & ",numImpoTRANSesp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        strCampos = strCampos & ",numBIesp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        strCampos = strCampos & ",numIVAesp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        strCampos = strCampos & ",numREesp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        strCampos = strCampos & ",numIMPTOTALesp"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        strCampos = strCampos & ",bolUtilPREesp"
        strDatos = strDatos & "," & CLng(chkUtilPREesp.Checked)

        strCampos = strCampos & ",strBancoCobro"
        ' The collection bank is the only text value that goes through QuitarNulo before
        ' CaracterNoValido.
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        strCampos = strCampos & ",strInfo"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        strCampos = strCampos & ",bGastosGenerales"
        strDatos = strDatos & "," & CLng(chkGastosGenerales.Checked)

        ' The RO fields are plain quoted text with no condition, so they are written even when
        ' empty.
        strCampos = strCampos & ",sTipoRO"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"
        strCampos = strCampos & ",sDirectorRO"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"
        strCampos = strCampos & ",sDopRO"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"
        strCampos = strCampos & ",sGafferRO"
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"
        strCampos = strCampos & ",bDtoPorImp"
        strDatos = strDatos & "," & CLng(chkDtoPorImp.Checked)
        ' The statement is assembled and run exactly once, after every column has been appended.
        ' Only columns added above appear in it. Nothing in this method reads back a generated key
        ' or checks the result of ExecuteSql.
        objFunciones.ExecuteSql("INSERT INTO AlbClientes (" & strCampos & ") VALUES (" & strDatos & ")")
    End Sub
#End Region

End Class
