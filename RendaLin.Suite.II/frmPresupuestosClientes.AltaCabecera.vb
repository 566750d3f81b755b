' Builds and runs one SQL INSERT that stores the header record of a client quotation in the
' PreClientes table, taking every value from the form's editors and from the CtlResumenIva1
' summary control. Two strings grow in lockstep: vstrCampos holds the comma-separated column names
' and vstrValores the matching values, and each column append is directly followed by its value so
' that positions in both lists line up. Text is passed through objFunciones.CaracterNoValido and
' wrapped in single quotes, amounts go through PuntosXComas, optional keys through QuitarNuloN,
' and checkboxes become 1 or 0. Date columns and several groups of columns are added only under
' conditions. The finished statement is handed to objFunciones.ExecuteSql.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes a new quotation header from the current state of the form. It reads the controls but
    ''' changes none of them, so the caller must have filled the form before calling it. The row is
    ''' only written through the single ExecuteSql call at the end.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim vstrValores As String
        Dim vstrCampos As String
        ' The first column is added without a leading comma. Every later append starts with a
        ' comma, so a new field must be added after this line or it will break the list syntax.
        vstrCampos = "strNumPresupuesto"
        ' Text values use a fixed pattern: the control text goes through CaracterNoValido and is
        ' then enclosed in single quotes. The same pattern is repeated for every string column
        ' below.
        vstrValores = "'" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'"
        vstrCampos = vstrCampos & ",strSerie"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"
        vstrCampos = vstrCampos & ",numCdCliente"
        ' The client code is added as it stands, without quotes and without QuitarNuloN, unlike
        ' the other numeric keys in this method.
        vstrValores = vstrValores & "," & txtCodigo.EditValue
        vstrCampos = vstrCampos & ",strNomCliente"
        vstrValores = vstrValores & ",'" & objfunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' Each date column is added only when IsDate accepts the editor's value, so an empty date
        ' editor leaves that column out of the statement entirely rather than sending an empty
        ' string. The value is formatted as two-digit day, two-digit month and four-digit year,
        ' separated by slashes, and quoted as text.
        If IsDate(dtFecha.EditValue) Then
            vstrCampos = vstrCampos & ",fecFecha"
            vstrValores = vstrValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaInicio.EditValue) Then
            vstrCampos = vstrCampos & ",fecFechaSolicitud"
            vstrValores = vstrValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            vstrCampos = vstrCampos & ",fecFechaEntrega"
            vstrValores = vstrValores & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' The assembly, dismantling, pickup and return dates belong to rentals. They are
        ' considered only when chkAlquiler is ticked, and even then each one is still added only
        ' if its editor holds a date.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                vstrCampos = vstrCampos & ",fecFechaMontaje"
                vstrValores = vstrValores & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                vstrCampos = vstrCampos & ",fecFechaDesMontaje"
                vstrValores = vstrValores & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                vstrCampos = vstrCampos & ",fecFechaRecogida"
                vstrValores = vstrValores & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                vstrCampos = vstrCampos & ",fecFechaDevolucion"
                vstrValores = vstrValores & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If
        ' From here the address, shipping and pickup texts are always written, even when they are
        ' empty, because they have no IsDate-style guard.
        vstrCampos = vstrCampos & ",strDomicilio"
        vstrValores = vstrValores & ",'" & objfunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        vstrCampos = vstrCampos & ",strEnvio"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        vstrCampos = vstrCampos & ",strRecogida"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        vstrCampos = vstrCampos & ",numIdDomEnvio"
        ' Lookup keys such as the shipping address, bank account and event are passed through
        ' QuitarNuloN before being added unquoted, since the editors may hold no selection.
        vstrValores = vstrValores & "," & objfunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        vstrCampos = vstrCampos & ",numCdCtaBancaria"
        vstrValores = vstrValores & "," & objfunciones.QuitarNuloN(slueIdBanco.EditValue)
        vstrCampos = vstrCampos & ",numIdEvento"
        vstrValores = vstrValores & "," & objfunciones.QuitarNuloN(txtIdEvento.EditValue)
        vstrCampos = vstrCampos & ",numTotalCosteCA"
        ' Amount fields go through PuntosXComas with False before being added unquoted. Every
        ' numeric total below follows the same pattern.
        vstrValores = vstrValores & "," & objfunciones.PuntosXComas(txtTotalCosteCA.EditValue, False)
        vstrCampos = vstrCampos & ",numTotalBeneCA"
        vstrValores = vstrValores & "," & objfunciones.PuntosXComas(txtTotalBeneCA.EditValue, False)
        vstrCampos = vstrCampos & ",bolAsisTecnica"
        ' Checked * -1 turns the Boolean into 1 or 0: True converts to -1, so -1 * -1 = 1, and
        ' False converts to 0, so 0 * -1 = 0. Every bol and b flag column in this method uses this
        ' conversion.
        vstrValores = vstrValores & "," & chkAsistenciaTecnica.Checked * -1
        vstrCampos = vstrCampos & ",numTarifa"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(txtTarifa.EditValue)
        vstrCampos = vstrCampos & ",bolImpresa"
        vstrValores = vstrValores & "," & chkImpreso.Checked * -1
        vstrCampos = vstrCampos & ",bolEnviado"
        vstrValores = vstrValores & "," & chkEnviado.Checked * -1
        ' bolAlquiler is added only inside this check, so when it is written its value is always
        ' 1. For a non-rental quotation the column does not appear in the statement at all.
        If chkAlquiler.Checked Then
            vstrCampos = vstrCampos & ",bolAlquiler"
            vstrValores = vstrValores & "," & chkAlquiler.Checked * -1
        End If
        vstrCampos = vstrCampos & ",bolModificado"
        vstrValores = vstrValores & "," & chkModificado.Checked * -1
        vstrCampos = vstrCampos & ",strNifCif"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        vstrCampos = vstrCampos & ",strNomSolicita"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        vstrCampos = vstrCampos & ",strGrupoMat"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        vstrCampos = vstrCampos & ",strEstado"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(cboEstado.Text) & "'"
        ' The confirmation date is optional and follows the same IsDate rule as the other dates.
        ' The contract-signed date a few lines below is handled the same way.
        If IsDate(dtFConfirmado.EditValue) Then
            vstrCampos = vstrCampos & ",fecFechaConfirmado"
            vstrValores = vstrValores & ",'" & Format(dtFConfirmado.EditValue, "dd/MM/yyyy") & "'"
        End If
        vstrCampos = vstrCampos & ",strEstadoContrato"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(cboEstadoContrato.Text) & "'"
        If IsDate(dtFContratoFirmado.EditValue) Then
            vstrCampos = vstrCampos & ",FContratoFirmado"
            vstrValores = vstrValores & ",'" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' The validity days and the version number are numeric and are passed through QuitarNuloN,
        ' so an empty editor does not reach the list as a raw empty value.
        vstrCampos = vstrCampos & ",numDiasValidez"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(txtDiasValidez.EditValue)
        vstrCampos = vstrCampos & ",bCalculoAvanzado"
        vstrValores = vstrValores & "," & chkCalculoAvanzado.Checked * -1
        vstrCampos = vstrCampos & ",numVersion"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(txtVersion.EditValue)
        vstrCampos = vstrCampos & ",strSuDocumento"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        vstrCampos = vstrCampos & ",strIdOperario"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        vstrCampos = vstrCampos & ",strIdOperarioPrep"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        vstrCampos = vstrCampos & ",memNotas"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        vstrCampos = vstrCampos & ",strObserva"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        ' The payment method, event type, both carriers and the representative are lookup keys,
        ' and each one goes through QuitarNuloN.
        vstrCampos = vstrCampos & ",numCdFormaPago"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        vstrCampos = vstrCampos & ",nCdTipoEvento"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        vstrCampos = vstrCampos & ",numCdTransportista"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        vstrCampos = vstrCampos & ",nCdTransporteReco"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        vstrCampos = vstrCampos & ",numCdRepresentante"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
        vstrCampos = vstrCampos & ",numComiRepre"
        ' The commission and the whole chain of totals below, from gross amount through discounts,
        ' shipping, taxable base, VAT, RE and the grand total, are copied from the form's text
        ' editors. They are not recalculated here, so the form must already show up-to-date
        ' totals.
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
        vstrCampos = vstrCampos & ",numBenefMB"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtBenefMB.EditValue, False)
        vstrCampos = vstrCampos & ",numImpBruto"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        vstrCampos = vstrCampos & ",numDtoTotal"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        vstrCampos = vstrCampos & ",numPorDtoPP"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        vstrCampos = vstrCampos & ",numDescuentoPP"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        vstrCampos = vstrCampos & ",numPortes"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        vstrCampos = vstrCampos & ",numTotalImporte"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        vstrCampos = vstrCampos & ",numTotalIva"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        vstrCampos = vstrCampos & ",numTotalRE"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        vstrCampos = vstrCampos & ",numTotalPresupuesto"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        vstrCampos = vstrCampos & ",numPorRetencion"
        ' The retention and financial-surcharge percentages and amounts come from the
        ' CtlResumenIva1 child control rather than from editors on this form.
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
        vstrCampos = vstrCampos & ",numImpRectencion"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
        vstrCampos = vstrCampos & ",numPorRecFin"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        vstrCampos = vstrCampos & ",numImpRecFin"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        vstrCampos = vstrCampos & ",numTipoIva"
        vstrValores = vstrValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        vstrCampos = vstrCampos & ",bolMonoIva"
        vstrValores = vstrValores & "," & chkMonoIva.Checked * -1
        vstrCampos = vstrCampos & ",strRegiIva"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        vstrCampos = vstrCampos & ",bolPortesPagados"
        vstrValores = vstrValores & "," & chkPortesPagados.Checked * -1
        vstrCampos = vstrCampos & ",strAux"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        If IsDate(dtFechaAux.EditValue) Then
            vstrCampos = vstrCampos & ",fecFecAux"
            vstrValores = vstrValores & ",'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' Weight, packages and wattage go through PuntosXComas like the money amounts, even though
        ' they are not currency.
        vstrCampos = vstrCampos & ",numPeso"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        vstrCampos = vstrCampos & ",numBultos"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        vstrCampos = vstrCampos & ",numVatios"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        ' The block of esp amounts together with the bolUtilPREesp flag forms a separate set of
        ' figures stored alongside the main totals.
        vstrCampos = vstrCampos & ",numImpoMATesp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        vstrCampos = vstrCampos & ",numImpoPEResp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        vstrCampos = vstrCampos & ",numImpoTRANSesp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        vstrCampos = vstrCampos & ",numBIesp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        vstrCampos = vstrCampos & ",numIVAesp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        vstrCampos = vstrCampos & ",numREesp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        vstrCampos = vstrCampos & ",numIMPTOTALesp"
        vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        vstrCampos = vstrCampos & ",bolUtilPREesp"
        vstrValores = vstrValores & "," & chkUtilPREesp.Checked * -1

        vstrCampos = vstrCampos & ",strBancoCobro"
        ' The bank text goes through QuitarNulo before CaracterNoValido. This is the only string
        ' field, apart from the category fields, that gets this extra step.
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        vstrCampos = vstrCampos & ",strInfo"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        ' strOrdenCarga is written only when the general configuration flag UtilEan is on and the
        ' quotation is a rental. The And operator evaluates both sides.
        If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked Then
            vstrCampos = vstrCampos & ",strOrdenCarga"
            vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(cboOrdenCarga.Text) & "'"
        End If
        vstrCampos = vstrCampos & ",bGastosGenerales"
        vstrValores = vstrValores & "," & chkGastosGenerales.Checked * -1
        ' The category base, the category quotation number and the category name are written
        ' together, and only when cboCategoria has text. With no category, none of the three
        ' columns is sent.
        If Not cboCategoria.Text = "" Then

            vstrCampos = vstrCampos & ",numBiCat"
            vstrValores = vstrValores & "," & objFunciones.PuntosXComas(txtBiCat.EditValue, False)
            vstrCampos = vstrCampos & ",strNumPresuCat"
            vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNumPresuCat.Text)) & "'"
            vstrCampos = vstrCampos & ",strCategoria"
            vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboCategoria.Text)) & "'"
        End If

        ' The RO text fields and the five memo blocks are always written, even when they are
        ' empty.
        vstrCampos = vstrCampos & ",sTipoRO"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"
        vstrCampos = vstrCampos & ",sDirectorRO"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"
        vstrCampos = vstrCampos & ",sDopRO"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"
        vstrCampos = vstrCampos & ",sGafferRO"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"
        vstrCampos = vstrCampos & ",memGenerales"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
        vstrCampos = vstrCampos & ",memEspeciales"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"
        vstrCampos = vstrCampos & ",memAdicionales"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"
        vstrCampos = vstrCampos & ",memExtraordiarias"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"
        vstrCampos = vstrCampos & ",memRepreLegal"
        vstrValores = vstrValores & ",'" & objFunciones.CaracterNoValido(memRepreLegal.Text) & "'"

        vstrCampos = vstrCampos & ",bDtoPorImp"
        vstrValores = vstrValores & "," & chkDtoPorImp.Checked * -1

        vstrCampos = vstrCampos & ",bolEnviamos"
        vstrValores = vstrValores & "," & chkEnviamos.Checked * -1

        ' Both lists are joined into one INSERT statement. The number and order of columns must
        ' match the number and order of values, so any field added above needs both of its
        ' appends.
        objFunciones.ExecuteSql("INSERT INTO PreClientes (" & vstrCampos & ") VALUES (" & vstrValores & ")")


    End Sub

End Class
