' Writes the supplier-invoice header back to FacProveedores, sets rental defaults from the chosen
' series, opens a new invoice already filled in for a given supplier, and keeps line quantities in
' step with linked supplier delivery notes and batch components. ControlLineaDocVinculado compares
' a grid row's quantity with the quantity stored for that line. It then either rescales the
' batch's component lines through ModificarCantidadLoteFactura or adds the difference to the
' served quantity of the linked note line. It relies on the stored quantity still holding the old
' value, so it has to run before the edited quantity is saved.
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports DevExpress.XtraGantt
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds one UPDATE for the invoice whose number is in txtNumeroDoc. Every header field is
    ''' written from the current controls, apart from dates that are not valid, which are skipped.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sql As String

        ' Despite its name, sWhere collects the comma-separated SET list, and the serie comes
        ' first so that each later field can start with a comma.
        Dim sWhere As String = "strSerie='" & TextoSql(slueSerie.Text) & "'"

        sWhere = sWhere & ",numCdProvedor=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        sWhere = sWhere & ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' An empty or invalid date adds nothing to the SET list, so the stored date stays as it
        ' was instead of being cleared.
        If IsDate(dtFecha.EditValue) Then
            sWhere = sWhere & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaInicio.EditValue) Then
            sWhere = sWhere & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            sWhere = sWhere & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        sWhere = sWhere & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sWhere = sWhere & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sWhere = sWhere & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        sWhere = sWhere & ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sWhere = sWhere & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        ' CLng of a Boolean gives -1 for checked and 0 for unchecked, and that is what the flag
        ' columns store.
        sWhere = sWhere & ",bolImpresa=" & CLng(chkImpreso.Checked)
        sWhere = sWhere & ",bolEnviado=" & CLng(chkEnviado.Checked)
        sWhere = sWhere & ",bolAlquiler=" & CLng(chkAlquiler.Checked)
        sWhere = sWhere & ",bolModificado=" & CLng(chkModificado.Checked)

        sWhere = sWhere & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sWhere = sWhere & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        sWhere = sWhere & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        sWhere = sWhere & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sWhere = sWhere & ",strIdOperario='" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sWhere = sWhere & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        sWhere = sWhere & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sWhere = sWhere & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sWhere = sWhere & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sWhere = sWhere & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sWhere = sWhere & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sWhere = sWhere & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        ' Every amount passes through PuntosXComas before it goes into the SQL text.
        sWhere = sWhere & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        sWhere = sWhere & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        sWhere = sWhere & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        sWhere = sWhere & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        sWhere = sWhere & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        sWhere = sWhere & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        sWhere = sWhere & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        sWhere = sWhere & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        sWhere = sWhere & ",numTotalFactura=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        sWhere = sWhere & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sWhere = sWhere & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
        sWhere = sWhere & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sWhere = sWhere & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        sWhere = sWhere & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        sWhere = sWhere & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        sWhere = sWhere & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        sWhere = sWhere & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        sWhere = sWhere & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        sWhere = sWhere & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        sWhere = sWhere & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        sWhere = sWhere & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        sWhere = sWhere & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)

        sWhere = sWhere & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
        sWhere = sWhere & ",strBancoCobro='" & TextoSql(slueBancoCobro.Text) & "'"
        sWhere = sWhere & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        sWhere = sWhere & ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        sWhere = sWhere & ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
        sWhere = sWhere & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sWhere = sWhere & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        sWhere = sWhere & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)

        ' The key is the document number alone, so all rows with that strNumFactura are updated.
        sql = "UPDATE FacProveedores SET " & sWhere & " WHERE strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'"
        objFunciones.ExecuteSql(sql)

    End Sub

    ''' <summary>
    ''' Reads the rental flag of the given series from SeriesPro and, for a new rental document,
    ''' fills in the start and return dates.
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)
        Dim sDato As String
        ' Recorded before anything is filled in, because the ALTAS step below may set the return
        ' date, and the event-length step must only extend a date that was empty on entry.
        Dim bolDevolVacia As Boolean = Not IsDate(dtFechaDevol.EditValue)

        ' Cleared first so that a series with no flag leaves the box unchecked rather than keeping
        ' the previous series' value.
        chkAlquiler.Checked = False

        sDato = "SeriesPro"
        chkAlquiler.Checked = objFunciones.Vinculo(sDato, "bolAlquiler", "sIdSerie", sSerie, NumTipoDato.Cadena, NumTipoDato.Logico, "")

        ' Only new rental documents get defaults: each empty start or return date takes the
        ' document date.
        If chkAlquiler.Checked = True Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If Not IsDate(dtFechaInicio.EditValue) Then
                    dtFechaInicio.EditValue = dtFecha.EditValue
                End If
                If Not IsDate(dtFechaDevol.EditValue) Then
                    dtFechaDevol.EditValue = dtFecha.EditValue
                End If
            End If
        End If

        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 0 Then
            If chkAlquiler.Checked = True Then
                If IsDate(dtFechaDevol.EditValue) Then
                    ' Example: document date 10th with DiasDuraEvento 3 and no return date gives a
                    ' return date of the 13th. A return date the user had already entered is left
                    ' alone.
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso bolDevolVacia Then
                        Dim dDateFechaS As Date = dtFechaDevol.EditValue
                        dDateFechaS = dDateFechaS.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dDateFechaS
                    End If
                End If
            End If


        End If

    End Sub

    ''' <summary>
    ''' Starts a new invoice for the supplier with code nCdCodigo and moves straight to line entry.
    ''' Nothing happens when ControlLicencia fails.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)
        Dim bValidaLicencia As Boolean = False

        bValidaLicencia = ControlLicencia()

        If bValidaLicencia <> True Then
            Exit Sub
        End If

        Altas(True)
        slueNombre.Text = sNombre
        Application.DoEvents()
        ' Supplier data is loaded by code, while the name set above only fills the lookup text.
        MostrarDatosProveedor(" WHERE numCdProveedor=" & nCdCodigo)

        ' The user's default warehouse is used, or warehouse 1 when none is set.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        GridDetalles.Visible = True
        NavigationFramePie.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        tnpAñadir.Visible = True

        PanelAltaArticulos()
        txtReferencia.Focus()

        ' With an empty name the supplier lookup opens so one can be picked.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the increase exceeds what is left on the linked note line, and True
    ''' in every other case.
    ''' </summary>
    Public Function ControlLineaDocVinculado(nRow As Integer) As Boolean
        Dim sSql As String
        Dim dt As DataTable
        Dim Rs As DataRow

        Dim nCantidadVinculada As Single = 0
        Dim nCantiaComparar As Single = 0
        Dim nCantiAAnyadir As Single = 0

        sSql = "SELECT numCantidad " &
                     "FROM ConFacProveedores " &
                     "WHERE nIdConFacProve= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConFacProve")) & " AND strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'"

        dt = objFunciones.LlenarDataTable(sSql)

        ' Takes the quantity as it is stored for this invoice line, before the edit. With no
        ' stored row it stays 0, so the whole grid quantity counts as new.
        For Each Rs In dt.Rows
            nCantidadVinculada = Rs("numCantidad")
        Next

        ' A line with no note number and no note line id is not linked. Only batch lines need more
        ' work, and the result is True either way.
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) = "" And
           objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) = 0 Then

            If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then

                sSql = "SELECT numCantidad, nIdConFacProve " &
                       "FROM ConFacProveedores " &
                       "WHERE nIdConFacProve= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConFacProve")) & " AND strNumFactura ='" & TextoSql(txtNumeroDoc.Text) & "'"

                dt = objFunciones.LlenarDataTable(sSql)

                For Each Rs In dt.Rows
                    nCantidadVinculada = objFunciones.QuitarNuloN(Rs("numCantidad"))
                Next

                ' Passes the row's reference as the batch key, together with the new parent
                ' quantity and the old one read just above.
                ModificarCantidadLoteFactura(txtNumeroDoc.Text, GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantidadVinculada, objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))

            End If

            ControlLineaDocVinculado = True

            Exit Function
        End If

        sSql = "SELECT numCantidad, numServidas " &
                     "FROM ConAlbProveedores " &
                     "WHERE nIdConAlbProve= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) & " AND strNumAlbaran='" & TextoSql(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & "'"

        dt = objFunciones.LlenarDataTable(sSql)

        For Each Rs In dt.Rows
            ' Quantity still open on the note line. When no row is found it stays 0, so any
            ' increase is refused.
            nCantiaComparar = Rs("numCantidad") - Rs("numServidas")
        Next

        ' Example: stored 5 and grid 8 give 3. On a note line of 10 with 6 served, 4 is open, so
        ' the change is accepted and served becomes 9. A grid value of 12 gives 7 and is refused
        ' with a maximum of 4.
        nCantiAAnyadir = GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantidadVinculada

        If nCantiAAnyadir > nCantiaComparar Then

            ' An open quantity of 0 gives a message without a maximum. Any other shortfall reports
            ' the maximum that can be added.
            If nCantiaComparar = 0 Then
                objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Albarán Nº: " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                Return False
            Else
                objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Albarán Nº:  " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & nCantiaComparar, "")
                Return False
            End If

        End If

        ' The difference may be negative, in which case a lower quantity hands units back to the
        ' note line's served count.
        sSql = "UPDATE ConAlbProveedores SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantiAAnyadir, False) & ") " &
               "WHERE strReferencia='" & TextoSql(GridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "' AND strNumAlbaran='" & TextoSql(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & "' AND " &
               "nIdConAlbProve=" & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve"))
        objFunciones.ExecuteSql(sSql)
        ControlLineaDocVinculado = True

    End Function

    ''' <summary>
    ''' Rescales each component line of one batch on an invoice in proportion to the change in the
    ''' parent quantity.
    ''' </summary>
    Private Sub ModificarCantidadLoteFactura(ByVal sNumeroFactura As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiActual As Single, numIdLoteConPed As Long)
        Dim nCantiLote As Single
        Dim Sql As String
        Dim nId As Integer
        Dim Rs As DataRow
        Dim dt As DataTable

        Sql = "SELECT nIdConFacProve, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, " &
              "nIdLoteCon, numCdAlmacen, strLote, sNumPedido, nIdConAlbProve " &
              "FROM ConFacProveedores " &
              "WHERE strNumFactura='" & TextoSql(sNumeroFactura) & "' AND strLote='" & TextoSql(sLote) & "' AND nIdLoteCon=" & numIdLoteConPed

        dt = objFunciones.LlenarDataTable(Sql)

        For Each Rs In dt.Rows
            If nCantiActual <> 0 Then
                ' Example: a component of 4 when the parent goes from 2 to 3 gives 4 / 2 * 3 = 6.
                ' With an old parent quantity of 0 the component keeps its quantity.
                nCantiLote = ((Rs("numCantidad") / nCantiActual) * nCanti)
            Else
                nCantiLote = Rs("numCantidad")
            End If
            ' CInt rounds to a whole number, and a halfway value goes to the nearest even number.
            nCantiLote = CInt(nCantiLote)

            ' A component is never set below the quantity already served from it.
            If Rs("numServidas") > nCantiLote Then nCantiLote = Rs("numServidas")

            ' The line id and the batch id together pick exactly this component row.
            Sql = "UPDATE ConFacProveedores SET numCantidad=" & objFunciones.PuntosXComas(nCantiLote, False) & "  WHERE strNumFactura='" & TextoSql(sNumeroFactura) & "' AND strReferencia='" & TextoSql(Rs("strReferencia")) & "' AND nIdConFacProve=" & Rs("nIdConFacProve") & " AND nIdLoteCon=" & numIdLoteConPed

            nId = objFunciones.Vinculo("ConFacProveedores", "numCantidad", "nIdConFacProve", Rs("nIdConFacProve"), NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            objFunciones.ExecuteSql(Sql)
        Next

    End Sub

    ''' <summary>
    ''' Looks up the typed reference as an exact match in Articulos.
    ''' </summary>
    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click

        Dim sDato As String
        sDato = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")

        ' A reference that exists reloads its article data; otherwise every entry field is
        ' cleared.
        If sDato <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            BorrarDatos()
        End If
    End Sub

End Class
