' Saves a customer invoice header by turning the form's current control values into a single
' INSERT on the FacClientes table. AltaCabecera reads the controls in a fixed order, adding each
' column name to one list and its SQL literal to a parallel list, so the nth name matches the nth
' value. Text goes through objFunciones.CaracterNoValido and is wrapped in single quotes. Optional
' keys go through QuitarNuloN, amounts through CSng and PuntosXComas, and check boxes through
' CLng. Some date and flag columns are added only under conditions, so the column list can differ
' from one call to the next, and the controls must already hold the header data when the method
' runs.
Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos Formulario"

    ''' <summary>
    ''' The statement is sent only at the very end, so if any conversion below throws, for example
    ''' CSng on non-numeric text, this method writes nothing.
    ''' </summary>
    Private Sub AltaCabecera()

        ' These two accumulators must grow in step. A new column has to be added to both at the
        ' same position, or the INSERT column and value lists will not line up.
        Dim sFields As String = ""
        Dim sValues As String = ""

        ' Only the first pair is appended without a leading comma, and every later append adds
        ' one. This pair must stay first, or both lists would start with a comma.
        sFields = "strNumFactura"
        sValues = "'" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'"

        sFields = sFields & ",strSerie"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"

        sFields = sFields & ",numCdCliente"
        ' EditValue is concatenated as it stands, without quotes, so the client code goes in as a
        ' numeric literal in whatever string form the value converts to.
        sValues = sValues & "," & txtCodigo.EditValue

        sFields = sFields & ",strNomCliente"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' A date column is added only when IsDate accepts the editor value. An empty editor drops
        ' the column altogether, so the table's default or NULL applies. Format with "dd/MM/yyyy"
        ' puts the day first: day 5 of month 3 becomes "05/03/" followed by the four-digit year.
        If IsDate(dtFecha.EditValue) Then
            sFields = sFields & ",fecFecha"
            sValues = sValues & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            sFields = sFields & ",fecFechaSolicitud"
            sValues = sValues & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            sFields = sFields & ",fecFechaEntrega"
            sValues = sValues & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The four rental dates are written only when chkAlquiler is checked. Otherwise they are
        ' left out even if their editors hold dates.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                sFields = sFields & ",fecFechaMontaje"
                sValues = sValues & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                sFields = sFields & ",fecFechaDesMontaje"
                sValues = sValues & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                sFields = sFields & ",fecFechaRecogida"
                sValues = sValues & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                sFields = sFields & ",fecFechaDevolucion"
                sValues = sValues & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        ' Free-text fields follow one pattern: CaracterNoValido's result is placed between single
        ' quotes. Any new text column must keep both quotes or the value list breaks.
        sFields = sFields & ",strDomicilio"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        sFields = sFields & ",strEnvio"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        sFields = sFields & ",strRecogida"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"


        sFields = sFields & ",numIdDomEnvio"
        ' QuitarNuloN's result is inserted without quotes, so these reference codes are written as
        ' numbers.
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        sFields = sFields & ",numCdCtaBancaria"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        sFields = sFields & ",numIdEvento"
        sValues = sValues & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        sFields = sFields & ",numPorRetencion"
        ' The retention and finance-surcharge figures come from the embedded CtlResumenIva1
        ' control, not from this form's own boxes. CSng narrows each one to Single, which keeps
        ' only about seven significant digits, and CSng of Nothing gives 0.
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtPorRetencion.EditValue), False)

        sFields = sFields & ",numImpRectencion"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtImpRetencion.EditValue), False)

        sFields = sFields & ",numPorRecFin"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtPorRecargoFin.EditValue), False)

        sFields = sFields & ",numImpRecFin"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(CtlResumenIva1.txtImpRecargoFin.EditValue), False)

        '--- Asistencia tecnica ---
        If chkAsistenciaTecnica.Checked Then
            ' Because this pair is added only inside the check, the value written is always
            ' CLng(True), which is -1. When the box is unchecked, the column is omitted instead of
            ' being written as 0.
            sFields = sFields & ",bolAsisTecnica"
            sValues = sValues & "," & CLng(chkAsistenciaTecnica.Checked)
        End If

        sFields = sFields & ",numTarifa"
        sValues = sValues & "," & objFunciones.QuitarNuloN(txtTarifa.EditValue)

        sFields = sFields & ",bolImpresa"
        ' CLng turns a Boolean into -1 for True and 0 for False, so these flag columns receive -1
        ' or 0.
        sValues = sValues & "," & CLng(chkImpreso.Checked)

        sFields = sFields & ",bolEnviado"
        sValues = sValues & "," & CLng(chkEnviado.Checked)

        If chkAlquiler.Checked Then
            ' As with bolAsisTecnica, bolAlquiler is either -1 or missing from the statement,
            ' never 0.
            sFields = sFields & ",bolAlquiler"
            sValues = sValues & "," & CLng(chkAlquiler.Checked)
        End If

        sFields = sFields & ",bolModificado"
        sValues = sValues & "," & CLng(chkModificado.Checked)

        sFields = sFields & ",strNifCif"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        sFields = sFields & ",strNomSolicita"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"

        sFields = sFields & ",strGrupoMat"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"


        sFields = sFields & ",strSuDocumento"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        sFields = sFields & ",strIdOperario"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        sFields = sFields & ",strIdOperarioPrep"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        sFields = sFields & ",strNumOrden"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtOrdenRep.Text) & "'"

        sFields = sFields & ",memNotas"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

        sFields = sFields & ",strObserva"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        sFields = sFields & ",numCdFormaPago"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)


        ' nCdTipoEvento reads the event-type lookup slueEvento. It is separate from numIdEvento
        ' above, which comes from txtIdEvento.
        sFields = sFields & ",nCdTipoEvento"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        sFields = sFields & ",numCdTransportista"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        sFields = sFields & ",nCdTransporteReco"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        sFields = sFields & ",numCdRepresentante"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)

        sFields = sFields & ",numComiRepre"
        ' Every money and quantity value from here on follows the same path: CSng, then
        ' PuntosXComas with False, then inserted unquoted. The string PuntosXComas returns must
        ' therefore be a valid numeric literal for the database.
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtComiRepre.EditValue), False)

        sFields = sFields & ",numImpBruto"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImpBruto.EditValue), False)

        sFields = sFields & ",numDtoTotal"
        ' Column and control names do not pair by wording. numDtoTotal takes txtDtoMaterial, and
        ' the PP columns take the commercial-discount boxes, so map a column by its code here, not
        ' by its name.
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtDtoMaterial.EditValue), False)

        sFields = sFields & ",numPorDtoPP"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtPorDtoComerial.EditValue), False)

        sFields = sFields & ",numDescuentoPP"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImpDtoComercial.EditValue), False)

        sFields = sFields & ",numPortes"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtPortes.EditValue), False)



        ' numTotalImporte is filled from txtBaseImponible, so it holds the taxable base, not the
        ' gross figure stored in numImpBruto.
        sFields = sFields & ",numTotalImporte"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtBaseImponible.EditValue), False)

        sFields = sFields & ",numTotalIva"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtTotalIva.EditValue), False)

        sFields = sFields & ",numTotalRE"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtTotalRe.EditValue), False)

        sFields = sFields & ",numTotalFactura"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImporteTotal.EditValue), False)

        sFields = sFields & ",numTipoIva"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        sFields = sFields & ",bolMonoIva"
        sValues = sValues & "," & CLng(chkMonoIva.Checked)

        sFields = sFields & ",strRegiIva"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        sFields = sFields & ",bolPortesPagados"
        sValues = sValues & "," & CLng(chkPortesPagados.Checked)


        sFields = sFields & ",strAux"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"

        ' The auxiliary date follows the same IsDate rule as the dates above, while its companion
        ' text strAux is always written.
        If IsDate(dtFechaAux.EditValue) Then
            sFields = sFields & ",fecFecAux"
            sValues = sValues & ",'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If

        sFields = sFields & ",numPeso"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtPeso.EditValue), False)

        ' numBultos goes through the same Single conversion as the amounts, so a whole count is
        ' written in the form PuntosXComas returns for a Single.
        sFields = sFields & ",numBultos"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtBultos.EditValue), False)

        sFields = sFields & ",numVatios"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtTotVatios.EditValue), False)

        ' The "esp" columns repeat the material, staff, transport, base, VAT, surcharge and total
        ' amounts from a second set of boxes. bolUtilPREesp, just below, stores that box's check
        ' state next to them.
        sFields = sFields & ",numImpoMATesp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImpoMATesp.EditValue), False)

        sFields = sFields & ",numImpoPEResp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImpoPEResp.EditValue), False)

        sFields = sFields & ",numImpoTRANSesp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImpoTRANSesp.EditValue), False)

        sFields = sFields & ",numBIesp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtBIesp.EditValue), False)

        sFields = sFields & ",numIVAesp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtIVAesp.EditValue), False)

        sFields = sFields & ",numREesp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtREesp.EditValue), False)

        sFields = sFields & ",numIMPTOTALesp"
        sValues = sValues & "," & objFunciones.PuntosXComas(CSng(txtImpTotalesp.EditValue), False)

        sFields = sFields & ",bolUtilPREesp"
        sValues = sValues & "," & CLng(chkUtilPREesp.Checked)

        sFields = sFields & ",strBancoCobro"
        ' This is the only text value passed through QuitarNulo before CaracterNoValido. Both
        ' calls run before the quotes are added.
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"

        sFields = sFields & ",strInfo"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        sFields = sFields & ",bGastosGenerales"
        sValues = sValues & "," & CLng(chkGastosGenerales.Checked)

        sFields = sFields & ",numCdContrato"
        sValues = sValues & "," & objFunciones.QuitarNuloN(slueContrato.EditValue)

        sFields = sFields & ",numCdPartida"
        sValues = sValues & "," & objFunciones.QuitarNuloN(sluePartida.EditValue)

        sFields = sFields & ",sTipoRO"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"

        sFields = sFields & ",sDirectorRO"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"

        sFields = sFields & ",sDopRO"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"

        sFields = sFields & ",sGafferRO"
        sValues = sValues & ",'" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"

        sFields = sFields & ",bDtoPorImp"
        sValues = sValues & "," & CLng(chkDtoPorImp.Checked)

        ' Both lists are joined into one INSERT and passed to objFunciones.ExecuteSql. Nothing is
        ' read back here, so any generated key for the new header must be obtained elsewhere.
        objFunciones.ExecuteSql("INSERT INTO FacClientes (" & sFields & ") VALUES (" & sValues & ")")

    End Sub

#End Region

End Class
