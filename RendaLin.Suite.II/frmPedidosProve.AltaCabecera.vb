' Controls which toolbar buttons and header controls are shown for each mode of the maintenance
' bar, and writes a new supplier order header row. VisualizacionBotonesBarra takes a mode string
' and sets Visible on a fixed set of controls per mode. AltaCabecera reads the header editors and
' the VAT summary control, adds each column name and its value to two matching lists, and runs a
' single INSERT into PedProveedores. The two methods share no state of their own and only read or
' set the form's controls.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The mode must match one of the four literals exactly, case included. Any other string
    ''' changes nothing. A control that a case does not mention keeps whatever visibility the
    ''' previous mode left. For example, EDITAR never touches nbWeb, nbCrm or aceUtilidades, so they
    ''' stay as CONSULTAS or ALTAS set them.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)
        Select Case sModo
            ' CANCELAR hides almost every action but shows lblUltimoNum, so only the last-number
            ' label stays visible among these controls.
            Case "CANCELAR"
                nbWeb.Visible = False
                nbCrm.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                picCerrado.Visible = False
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnDomicilios.Visible = False
                btnActuFechas.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False

                CtlBarraMtoGestion1.aceUtilidades.Visible = False
            Case "CONSULTAS"
                ' The CRM link appears only when the order carries an event id greater than 0.
                If txtIdEvento.EditValue > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If
                ' The web link is shown only when its caption has text, so an empty caption keeps
                ' it hidden.
                If nbWeb.Caption <> System.String.Empty Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnDomicilios.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                btnActuFechas.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True

                CtlBarraMtoGestion1.aceUtilidades.Visible = True
            Case "EDITAR"
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                ' The date update button is tied to the rental check box, here and in ALTAS. A
                ' non-rental order in edit or entry mode never shows it.
                If chkAlquiler.Checked = True Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                tnpAñadir.Visible = True
                ' EDITAR hides the due-dates action but leaves the utilities action and the
                ' electronic invoice action as they were.
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                lblUltimoNum.Visible = False
            Case "ALTAS"
                If nbWeb.Caption <> System.String.Empty Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If
                nbCrm.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                If chkAlquiler.Checked = True Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                tnpAñadir.Visible = True
                lblUltimoNum.Visible = False

                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' Each column name is appended to strFields and its value to strValues in the same step, so
    ''' the nth name matches the nth value. A new column must be added to both strings at once, or
    ''' the INSERT gets mismatched columns. No value is read back after the insert.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim strFields, strValues As String

        strFields = "strNumPedido"
        ' Doubling each apostrophe keeps the text inside its SQL string literal. Example: O'Brien
        ' becomes 'O''Brien'.
        strValues = "'" & txtNumeroDoc.Text.Replace("'", "''") & "'"

        strFields = strFields & ",strSerie"
        strValues = strValues & ",'" & slueSerie.Text.Replace("'", "''") & "'"

        strFields = strFields & ",numCdProvedor"
        strValues = strValues & "," & txtCodigo.EditValue        'Quitar apostrofes.

        strFields = strFields & ",strNomProve"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        'Verificamos que tenga fecha 
        If IsDate(dtFecha.EditValue) = True Then
            ' A date column is added only when the editor holds a valid date. If it does not, the
            ' column is left out of the INSERT entirely rather than written as an empty value. The
            ' value is written day first as text.
            strFields = strFields & ",fecFecha"
            strValues = strValues & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        'Verificamos que tenga fecha 
        If IsDate(dtFechaInicio.EditValue) = True Then
            strFields = strFields & ",fecFechaSolicitud"
            strValues = strValues & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        'Verificamos que tenga fecha 
        If IsDate(dtFechaDevol.EditValue) = True Then
            strFields = strFields & ",fecFechaEntrega"
            strValues = strValues & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        strFields = strFields & ",strDomicilio"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        strFields = strFields & ",strEnvio"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        strFields = strFields & ",strRecogida"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        strFields = strFields & ",numIdDomReco"
        ' Values for numeric columns are concatenated without quotes around them, unlike the text
        ' fields.
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)     'NO QUITAR APOSTROFES,Cdomicilio es un número.

        strFields = strFields & ",numCdCtaBancaria"
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)       'NO QUITAR APOSTROFES, numCdCtaBancaria es un numero.

        strFields = strFields & ",numIdEvento"
        strValues = strValues & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)        'NO QUITAR APOSTROFES
        strFields = strFields & ",bolImpresa"
        ' CLng turns True into -1 and False into 0, so every flag column written this way stores
        ' -1 or 0.
        strValues = strValues & "," & CLng(chkImpreso.Checked)
        strFields = strFields & ",bolEnviado"
        strValues = strValues & "," & CLng(chkEnviado.Checked)
        ' bolAlquiler is written only for rental orders. For other orders the column is not part
        ' of the statement.
        If chkAlquiler.Checked = True Then
            strFields = strFields & ",bolAlquiler"
            strValues = strValues & "," & CLng(chkAlquiler.Checked)
        End If

        strFields = strFields & ",strNifCif"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        strFields = strFields & ",strNomSolicita"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strFields = strFields & ",strGrupoMat"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        strFields = strFields & ",strSuDocumento"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        strFields = strFields & ",strIdOperario"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        strFields = strFields & ",strIdOperarioPrep"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        strFields = strFields & ",memNotas"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        strFields = strFields & ",strObserva"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strFields = strFields & ",numCdFormaPago"
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)     'NO QUITAR APOSTROFES, numFpagoId numerico
        strFields = strFields & ",nCdTipoEvento"
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)        'NO QUITAR APOSTROFES
        strFields = strFields & ",numCdTransportista"
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue) 'NO QUITAR APOSTROFES, numTransId, numerico.
        strFields = strFields & ",nCdTransporteReco"
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue) 'NO QUITAR APOSTROFES, numTransId, numerico.

        strFields = strFields & ",numImpBruto"
        ' Amounts go through CDec before formatting, so a non-numeric editor value raises a
        ' conversion error here, and no header is inserted.
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImpBruto.EditValue), False)
        strFields = strFields & ",numDtoTotal"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtDtoMaterial.EditValue), False)
        strFields = strFields & ",numPorDtoPP"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtPorDtoComerial.EditValue), False)
        strFields = strFields & ",numDescuentoPP"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImpDtoComercial.EditValue), False)
        strFields = strFields & ",numPortes"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtPortes.EditValue), False)
        strFields = strFields & ",numTotalImporte"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtBaseImponible.EditValue), False)
        strFields = strFields & ",numTotalIva"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtTotalIva.EditValue), False)
        strFields = strFields & ",numTotalRE"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtTotalRe.EditValue), False)
        strFields = strFields & ",numTotalPedido"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImporteTotal.EditValue), False)
        strFields = strFields & ",numTipoIva"
        strValues = strValues & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        strFields = strFields & ",bolMonoIva"
        strValues = strValues & "," & CLng(chkMonoIva.Checked)
        strFields = strFields & ",strRegiIva"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        strFields = strFields & ",numPeso"
        ' Weight, packages and watts use CSng, which keeps about seven significant digits. Larger
        ' figures are rounded before they are written.
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(txtPeso.EditValue), False)
        strFields = strFields & ",numBultos"
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(txtBultos.EditValue), False)
        strFields = strFields & ",numVatios"
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(txtTotVatios.EditValue), False)

        strFields = strFields & ",numImpoMATesp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImpoMATesp.EditValue), False)
        strFields = strFields & ",numImpoPEResp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImpoPEResp.EditValue), False)
        strFields = strFields & ",numImpoTRANSesp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImpoTRANSesp.EditValue), False)
        strFields = strFields & ",numBIesp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtBIesp.EditValue), False)
        strFields = strFields & ",numIVAesp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtIVAesp.EditValue), False)
        strFields = strFields & ",numREesp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtREesp.EditValue), False)
        strFields = strFields & ",numIMPTOTALesp"
        strValues = strValues & "," & objFunciones.PuntosXComas(CDec(txtImpTotalesp.EditValue), False)
        strFields = strFields & ",bolUtilPREesp"
        strValues = strValues & "," & CLng(chkUtilPREesp.Checked)

        strFields = strFields & ",strBancoCobro"
        ' The bank name is escaped by doubling apostrophes directly instead of going through
        ' CaracterNoValido as the other text fields do.
        strValues = strValues & ",'" & CStr(objFunciones.QuitarNulo(slueBancoCobro.Text)).Replace("'", "''") & "'"
        strFields = strFields & ",strInfo"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        strFields = strFields & ",numPorIrpf"
        ' IRPF and financial surcharge figures are taken from the CtlResumenIva1 summary control,
        ' not from editors on the form itself.
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtPorIrpf.EditValue), False)
        strFields = strFields & ",numImporteIrpf"
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtImporteIrpf.EditValue), False)
        strFields = strFields & ",numPorRecFin"
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtPorRecargoFin.EditValue), False)
        strFields = strFields & ",numImpRecFin"
        strValues = strValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtImpRecargoFin.EditValue), False)

        strFields = strFields & ",bDtoPorImp"
        strValues = strValues & "," & CLng(chkDtoPorImp.Checked)


        ' The whole header goes in one statement. Any column not listed above is left to the
        ' table's own handling.
        objFunciones.ExecuteSql("INSERT INTO PedProveedores (" & strFields & ") VALUES (" & strValues & ")")
    End Sub

End Class
