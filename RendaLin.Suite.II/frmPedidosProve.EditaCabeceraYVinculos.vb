' Saves the supplier order header and keeps quantities consistent between order lines, linked
' quote lines and lot component lines. EditaCabecera writes every header control into one UPDATE
' of PedProveedores keyed by the order number. ControlCheckAlquiler sets the rental check from the
' series and, in ALTAS mode, fills missing rental dates. AutoAltas starts a new order for a given
' supplier and prepares the line entry panel. ControlLineaDocVinculado checks an edited line's
' quantity against its linked quote line and moves the difference into that line's numServidas;
' for lot lines it hands the new quantity to ModificarCantidadLotePedido, which rescales the
' component lines and rebooks their availability.
Imports Funciones
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Services
Imports DevExpress.Office.Utils.Office2007Colors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.OfficeUtils

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub EditaCabecera()
        ' The SET list is built with no leading comma, and each later field adds its own. Text
        ' values go through objFunciones.CaracterNoValido before being quoted. Lookup values go
        ' through QuitarNuloN, and amounts go through PuntosXComas, before being concatenated.
        Dim strUpdate As String = "strSerie='" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"
        strUpdate = strUpdate & ",numCdProvedor=" & txtCodigo.EditValue
        strUpdate = strUpdate & ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Each date column is written only when its control holds a valid date, so an empty
        ' control leaves the stored value as it was instead of clearing it.
        If IsDate(dtFecha.EditValue) = True Then
            strUpdate = strUpdate & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) = True Then
            strUpdate = strUpdate & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) = True Then
            strUpdate = strUpdate & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        strUpdate = strUpdate & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strUpdate = strUpdate & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        strUpdate = strUpdate & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        strUpdate = strUpdate & ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strUpdate = strUpdate & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        ' CLng of a Boolean gives -1 for True and 0 for False, so check boxes are stored as -1 or
        ' 0.
        strUpdate = strUpdate & ",bolImpresa=" & CLng(chkImpreso.Checked)
        strUpdate = strUpdate & ",bolEnviado=" & CLng(chkEnviado.Checked)
        strUpdate = strUpdate & ",bolAlquiler=" & CLng(chkAlquiler.Checked)

        strUpdate = strUpdate & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        strUpdate = strUpdate & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strUpdate = strUpdate & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        strUpdate = strUpdate & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        strUpdate = strUpdate & ",strIdOperario='" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        strUpdate = strUpdate & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
        strUpdate = strUpdate & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        strUpdate = strUpdate & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strUpdate = strUpdate & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strUpdate = strUpdate & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        strUpdate = strUpdate & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        strUpdate = strUpdate & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        strUpdate = strUpdate & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        strUpdate = strUpdate & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        strUpdate = strUpdate & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        strUpdate = strUpdate & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        strUpdate = strUpdate & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        strUpdate = strUpdate & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        strUpdate = strUpdate & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        strUpdate = strUpdate & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        strUpdate = strUpdate & ",numTotalPedido=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        strUpdate = strUpdate & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        strUpdate = strUpdate & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
        strUpdate = strUpdate & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        strUpdate = strUpdate & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        strUpdate = strUpdate & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        strUpdate = strUpdate & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        strUpdate = strUpdate & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        strUpdate = strUpdate & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        strUpdate = strUpdate & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        strUpdate = strUpdate & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        strUpdate = strUpdate & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        strUpdate = strUpdate & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        strUpdate = strUpdate & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        strUpdate = strUpdate & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
        strUpdate = strUpdate & ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        strUpdate = strUpdate & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        ' The IRPF and financial surcharge values are read from the CtlResumenIva1 summary
        ' control, not from editors on the form itself.
        strUpdate = strUpdate & ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        strUpdate = strUpdate & ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
        strUpdate = strUpdate & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        strUpdate = strUpdate & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        strUpdate = strUpdate & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)

        ' The row is found by txtNumeroDoc, so the header must already have its number, and all
        ' the columns above are written in this single statement.
        objFunciones.ExecuteSql("UPDATE PedProveedores SET " & strUpdate & " WHERE strNumPedido='" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'")
    End Sub

    ''' <summary>
    ''' Sets chkAlquiler from the series, then fills rental dates for new orders and may push the
    ''' return date forward by the configured event length.
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)
        ' Captured before any defaults are filled, so the later extension only happens when the
        ' return date was empty on entry.
        Dim bolDevolVacia As Boolean = Not IsDate(dtFechaDevol.EditValue)

        chkAlquiler.Checked = False

        'controlar si esta serie esta vinculada a albaranes de alquiler
        'para manejarla de manera distinta
        Dim strTabla As String = "SeriesPro"
        ' Unchecking first means the final state comes only from the series' bolAlquiler flag in
        ' SeriesPro.
        chkAlquiler.Checked = objFunciones.Vinculo(strTabla, "bolAlquiler", "sIdSerie", sSerie, NumTipoDato.numCadena, NumTipoDato.numBoolean, "")

        If chkAlquiler.Checked = True Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' For a new rental order, an empty start or return date takes the document date.
                If IsDate(dtFechaInicio.EditValue) = False Then dtFechaInicio.EditValue = dtFecha.EditValue
                If IsDate(dtFechaDevol.EditValue) = False Then dtFechaDevol.EditValue = dtFecha.EditValue

            End If
        End If

        ' Example: DiasDuraEvento 3, document date the 10th, and a new order with no return date.
        ' The return date is first set to the 10th above and then moved to the 13th here.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 0 Then
            If chkAlquiler.Checked = True Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso bolDevolVacia Then
                        Dim dtf As Date
                        dtf = dtFechaDevol.EditValue
                        dtf = dtf.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dtf
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens a new order for supplier nCdCodigo. It stops before changing anything when
    ''' ControlLicencia returns False.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)

        Dim bsalida As Boolean = ControlLicencia()
        If bsalida = False Then
            Exit Sub
        End If

        Altas(True) 'llamamos al procedimiento de altas del formulario

        'ponemos en la caja del nombre del cliente el valor recibido en el stored
        slueNombre.Text = sNombre

        Application.DoEvents() 'para que de tiempo a que se haga el scroll hacia abajo de la barra del nombre

        'mostramos los datos del nombre del cliente que ha llegado en el nombre
        MostrarDatosProveedor(" WHERE numCdProveedor =" & nCdCodigo)

        ' The warehouse defaults to the user's preferred one, or to 1 when none is set.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        ' The detail grid and article entry panel are shown and the reference box is focused, so
        ' lines can be typed in right away.
        GridDetalles.Visible = True
        NavigationFramePie.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        tnpAñadir.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()

        ' If the supplier name ended up empty, the supplier dropdown opens so one can be picked.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Returns True when the line's current grid quantity may stand. It returns False after a
    ''' message when the increase exceeds what the linked quote line still has to serve. The
    ''' database holds the previously saved quantity (Cantiped), while the grid holds the new one.
    ''' </summary>
    Public Function ControlLineaDocVinculado(nRow As Integer) As Boolean
        Dim strCantiPedida As String
        strCantiPedida = "SELECT numCantidad FROM ConPedProveedores WHERE nIdConPedProve= " & GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve") & " AND strNumPedido='" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'"
        Dim dtc As DataTable = objFunciones.LlenarDataTable(strCantiPedida)
        Dim drNumserie As DataRow
        Dim Cantiped As Single
        Dim Cantiserv As Single
        Dim CantiAvinc As Single
        ' If no row matches, Cantiped stays 0 and the whole grid quantity counts as new. If
        ' several rows match, the last one wins.
        For Each drNumserie In dtc.Rows
            Cantiped = drNumserie("numCantidad")
        Next

        ' Lines with no quote number and no quote line id are accepted. Lot lines among them also
        ' get their components rescaled first.
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) = "" And objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) = 0 Then
            If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                strCantiPedida = "SELECT numCantidad, nIdConPedProve FROM ConPedProveedores WHERE nIdConPedProve= " & GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve") & " AND strNumPedido ='" & objFunciones.CaracterNoValido(txtNumeroDoc.Text) & "'"
                dtc = objFunciones.LlenarDataTable(strCantiPedida)
                For Each drNumserie In dtc.Rows
                    Cantiped = objFunciones.QuitarNuloN(drNumserie("numCantidad"))
                Next
                ' The reference is passed as the lot name, with the new grid quantity, the old
                ' saved quantity and the lot id.
                ModificarCantidadLotePedido(txtNumeroDoc.Text, GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numCantidad"), Cantiped, objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
            Return True
        Else
            strCantiPedida = "SELECT numCantidad, numServidas FROM ConPreProveedores WHERE nIdConPreProve= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "'"
            dtc = objFunciones.LlenarDataTable(strCantiPedida)
            For Each drNumserie In dtc.Rows
                ' Cantiserv is what the quote line still has pending, which is its quantity minus
                ' the units already served.
                Cantiserv = (drNumserie("numCantidad") - drNumserie("numServidas"))
            Next
            CantiAvinc = GridDetallesView.GetRowCellValue(nRow, "numCantidad") - Cantiped
            If CantiAvinc > Cantiserv Then
                ' A quote line with nothing pending gets a message asking for a new line instead
                ' of showing a maximum.
                If Cantiserv = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Presupuesto Nº: " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                    Return False
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Presupuesto Nº:  " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & Cantiserv, "")
                    Return False
                End If
            Else
                ' numServidas is changed relative to its stored value. Lowering the line gives a
                ' negative CantiAvinc that returns units to the quote, and the parentheses keep
                ' the result valid SQL, as in numServidas+(-2).
                strCantiPedida = "UPDATE ConPreProveedores SET numServidas=numServidas+(" & objFunciones.PuntosXComas(CantiAvinc, False) & ")" & " WHERE strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "' AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "' AND " & "nIdConPreProve" & "=" & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreProve"))
                objFunciones.ExecuteSql(strCantiPedida)
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Rescales every order line of the lot in proportion to the lot's quantity change, then
    ''' rebooks availability for each one.
    ''' </summary>
    Private Sub ModificarCantidadLotePedido(sNumeroPedido As String, sLote As String, nCanti As Single, nCantiActual As Single, numIdLoteConPed As Long)

        Dim strSelect As String = "SELECT nIdConPedProve, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, numLeidas, strLote, sNumPresupuesto, nIdConPreProve FROM ConPedProveedores WHERE strNumPedido='" & objFunciones.CaracterNoValido(sNumeroPedido) & "' AND strLote='" & objFunciones.CaracterNoValido(sLote) & "' AND nIdLoteCon=" & numIdLoteConPed

        Dim dtNumserie As DataTable = objFunciones.LlenarDataTable(strSelect)
        Dim drNumserie As DataRow

        Dim nCantidadExistente As Integer
        Dim nCantidadCorregida As Single

        For Each drNumserie In dtNumserie.Rows

            'se va calculando la parte que corresponde a cada documento de entrada
            If nCantiActual <> 0 Then
                ' Example: the lot goes from 2 to 3 and a component line holds 4, so 4 / 2 * 3
                ' gives 6. When the old lot quantity is 0, the line keeps its quantity.
                nCantidadCorregida = (drNumserie("numCantidad") / nCantiActual) * nCanti
            Else
                nCantidadCorregida = drNumserie("numCantidad")
            End If
            ' CInt rounds to the nearest whole number, and halves go to the even number, so 2.5
            ' becomes 2 and 3.5 becomes 4.
            nCantidadCorregida = CInt(nCantidadCorregida)
            ' A line is never set below the units already served from it.
            If drNumserie("numServidas") > nCantidadCorregida Then nCantidadCorregida = drNumserie("numServidas")

            strSelect = "UPDATE ConPedProveedores SET numCantidad=" & objFunciones.PuntosXComas(nCantidadCorregida, False) & "  WHERE strNumPedido='" & objFunciones.CaracterNoValido(sNumeroPedido) & "' AND strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(drNumserie("strReferencia"))) & "' AND nIdConPedProve=" & drNumserie("nIdConPedProve") & " AND nIdLoteCon=" & numIdLoteConPed
            nCantidadExistente = objFunciones.Vinculo("ConPedProveedores", "numCantidad", "nIdConPedProve", drNumserie("nIdConPedProve"), NumTipoDato.numEntero, NumTipoDato.numEntero, "")
            objFunciones.ExecuteSql(strSelect)

            ' Only the pending part (corrected minus served) is booked, and it uses the line's own
            ' dates, unlike ReconstruirDisponibilidadRejilla, which uses the header dates.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And drNumserie("strReferencia") <> "." And chkAlquiler.Checked = True Then
                'modificamos Disponibilidad
                objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc.Text, drNumserie("strReferencia"), drNumserie("nIdConPedProve"), drNumserie("numCdAlmacen"), drNumserie("fecFechaInicio"), drNumserie("fecFechaFin"), (nCantidadCorregida - drNumserie("numServidas")), "MODIFICAR", lstProcesos)
            End If

        Next

    End Sub

End Class
