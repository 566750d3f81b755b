' Keeps a customer order's lines in step with the quote lines they were taken from, and removes
' order lines while undoing what each one did elsewhere. IgualarLineaPresupuesto copies an order
' line's values onto its linked quote line and drops that quote line's availability. EliminarLinea
' gives served quantity back to the quote and lot lines, adjusts the loading order, deletes the
' line and rebuilds availability. Both build SQL text through objFunciones, read rows with
' LlenarDataTable, write with ExecuteSql and finish with a price recalculation in modCalculos.
' CalcularIva recalculates VAT and refreshes the grid, and PanelAltaArticulos opens the item entry
' panel with the header's defaults.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office.Drawing
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Pdf
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Spreadsheet

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies the first ConPedClientes row linked to the given quote line id onto that quote line
    ''' in ConPreClientes. Nothing happens if the focused row has no quote number or if no order
    ''' line points to the id.
    ''' </summary>
    Private Sub IgualarLineaPresupuesto(ByVal nNumeroLineaVinculadaGD As Long)

        Dim strcad As String
        Dim dtgNew As DataTable
        Dim dtrNew As DataRow
        Dim strMod As String

        ' The focused row decides whether there is a quote at all, and the recalculation at the
        ' end also takes its quote number from the focused row, so that row must be the line being
        ' matched.
        If objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sNumPresupuesto")) = "" Then Exit Sub

        strcad = "SELECT * FROM ConPedClientes WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD
        dtgNew = objFunciones.LlenarDataTable(strcad)

        ' If several order lines point to the same quote line, only the first one returned is
        ' copied.
        If dtgNew.Rows.Count > 0 Then
            dtrNew = dtgNew.Rows(0)
            strMod = "strDescripcion='" & objFunciones.CaracterNoValido(dtrNew("strDescripcion")) & "'"
            strMod = strMod & ",numCdAlmacen=" & dtrNew("numCdAlmacen")
            strMod = strMod & ",numCantidad=" & objFunciones.PuntosXComas(dtrNew("numCantidad"))
            ' Served quantity is set equal to the ordered quantity. For example, an order quantity
            ' of 4 writes numCantidad 4 and numServidas 4, so the quote line counts as fully
            ' served.
            strMod = strMod & ",numServidas=" & objFunciones.PuntosXComas(dtrNew("numCantidad"))
            strMod = strMod & ",numPrecio=" & objFunciones.PuntosXComas(dtrNew("numPrecio"))
            strMod = strMod & ",numDto=" & objFunciones.PuntosXComas(dtrNew("numDto"))
            strMod = strMod & ",numDescuento=" & objFunciones.PuntosXComas(dtrNew("numDescuento"))
            strMod = strMod & ",numTotal=" & objFunciones.PuntosXComas(dtrNew("numTotal"))
            strMod = strMod & ",nTpcSobreCoste=" & objFunciones.PuntosXComas(dtrNew("nTpcSobreCoste"))
            strMod = strMod & ",nTpcSobreVenta=" & objFunciones.PuntosXComas(dtrNew("nTpcSobreVenta"))
            strMod = strMod & ",numPrecioCoste=" & objFunciones.PuntosXComas(dtrNew("numPrecioCoste"))
            strMod = strMod & ",numPrecioNeto=" & objFunciones.PuntosXComas(dtrNew("numPrecioNeto"))
            strMod = strMod & ",numValorDivisa=" & objFunciones.PuntosXComas(dtrNew("numValorDivisa"))
            strMod = strMod & ",numTipoIVA=" & objFunciones.PuntosXComas(dtrNew("numTipoIVA"))
            strMod = strMod & ",numTipoRE=" & objFunciones.PuntosXComas(dtrNew("numTipoRE"))
            ' Rental days, coefficient and dates are copied only in rental mode; otherwise the
            ' quote line keeps its own. Dates go into the SQL text in the default string form of
            ' the value.
            If chkAlquiler.Checked Then
                strMod = strMod & ",numDiasAlq=" & objFunciones.PuntosXComas(dtrNew("numDiasAlq"))
                strMod = strMod & ",numCoeficiente=" & objFunciones.PuntosXComas(dtrNew("numCoeficiente"))
                strMod = strMod & ",fecFechaInicio='" & dtrNew("fecFechaInicio") & "'"
                strMod = strMod & ",fecFechaFin='" & dtrNew("fecFechaFin") & "'"
            End If
            strMod = strMod & ",strGrupoRef='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtrNew("strGrupoRef"))) & "'"
            strMod = strMod & ",strSubGrupoRef='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtrNew("strSubGrupoRef"))) & "'"
            strMod = strMod & ",strFormulaDto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtrNew("strFormulaDto"))) & "'"
            ' CLng writes the boolean lot flag as a number, so True becomes -1 and False becomes
            ' 0.
            strMod = strMod & ",bolLote=" & CLng(dtrNew("bolLote"))
            strMod = strMod & ",strLote='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtrNew("strLote"))) & "'"
            strMod = strMod & ",nIdLoteCon=" & objFunciones.QuitarNuloN(dtrNew("nIdLoteCon"))

            strcad = "UPDATE ConPreClientes SET " & strMod & " WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD
            objFunciones.ExecuteSql(strcad)

            ' The quote line is now fully served, so its own availability entry is removed with
            ' "ELIMINAR", using the copied warehouse, dates and quantity.
            objDisponibilidad.CrearDisponibilidad("Presupuesto", objFunciones.QuitarNulo(dtrNew("sNumPresupuesto")), dtrNew("strReferencia"), nNumeroLineaVinculadaGD, dtrNew("numCdAlmacen"), dtrNew("fecFechaInicio"), dtrNew("fecFechaFin"), dtrNew("numCantidad"), "ELIMINAR", lstProcesos)

            ' The query limits the recalculation to this single quote line within the quote shown
            ' in the focused row.
            strcad = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD _
                   & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sNumPresupuesto"))) & "'"

            modCalculos.RecalcularPrecios(strcad, "strNumPresupuesto", "nIdConPreCliente", GridDetallesView.GetFocusedRowCellValue("sNumPresupuesto"), "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        End If
    End Sub

    ''' <summary>
    ''' Runs only when both a VAT type and a VAT regime are chosen. Line VAT in ConPedClientes is
    ''' recalculated only for a non-zero document code, while details and totals are refreshed in
    ''' either case.
    ''' </summary>
    Private Sub CalcularIva()

        If (Not slueTipoIva.EditValue Is Nothing) And (Not cboRegiIva.Text = "") Then
            If CInt(txtCodigo.EditValue) <> 0 Then modCalculos.RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc.Text, chkAlquiler.Checked, "ConPedClientes", "strNumPedido", "nIdConPedCliente", slueTipoIva.EditValue, "Clientes", "numCdCliente", "numPrecio")
            MostrarDetalles()
            MostrarTotales()
        End If

    End Sub

    ''' <summary>
    ''' Prepares and shows the panel for adding items. In CONSULTAS mode it returns before anything
    ''' changes.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        ' A user default warehouse of 0 falls back to warehouse 1.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        ' New lines start with the header's tariff and with its start and return dates as the
        ' rental period.
        seTarifa.EditValue = txtTarifa.EditValue
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        GridDetalles.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        ' DoEvents lets pending UI messages, such as the page change, be handled before the
        ' buttons are swapped and the panel is shown.
        Application.DoEvents()
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
    End Sub

    ''' <summary>
    ''' Undoes the effects of grid row nRow and then deletes its ConPedClientes record. It gives
    ''' served quantity back to the linked quote line, and when IgualarPresu is set it deletes a
    ''' quote line left with nothing served. It also returns served quantity for lot component
    ''' lines, adjusts the loading order, deletes the line and rebuilds availability. Every value it
    ''' needs is read from the grid row before the DELETE runs.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)

        Dim strcad As String
        Dim dtgNew As DataTable
        Dim dtrNew As DataRow

        Dim strUsuario As String
        Dim blnVinculoSegunOrdenCarga As Boolean

        ' The document number identifies the order in the loading-order and availability calls;
        ' without one, UsuarioNum is used.
        If txtNumeroDoc.Text <> "" Then
            strUsuario = txtNumeroDoc.Text
        Else
            strUsuario = objFunciones.UsuarioNum
        End If

        'Si estaba vinculado a linea de presupuesto le quitamos linea de servidas pq se anula
        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) > 0 Then

            ' Subtracts this line's quantity from the quote line's served total, matching on
            ' reference, quote line id and quote number. For example, 8 served with this line
            ' holding 5 leaves 3.
            strcad = "UPDATE ConPreClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) _
                       & ") WHERE strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) _
                       & "' AND nIdConPreCliente=" & GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente") _
                       & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "'"
            objFunciones.ExecuteSql(strcad)
        End If

        ' With IgualarPresu on, the served total is read again after the subtraction. A quote line
        ' served only by this 5-unit line drops from 5 to 0 and is deleted, while one going from 8
        ' to 3 is kept.
        If objConfiguracion.struConfiUsuarios.IgualarPresu Then
            strcad = "SELECT numServidas FROM ConPreClientes WHERE strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) _
                       & "' AND nIdConPreCliente=" & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) _
                       & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "'"
            dtgNew = objFunciones.LlenarDataTable(strcad)
            If dtgNew.Rows.Count > 0 Then
                dtrNew = dtgNew.Rows(0)
                If dtrNew("numServidas") = 0 Then
                    strcad = "DELETE FROM ConPreClientes WHERE strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) _
                                   & "' AND nIdConPreCliente=" & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) _
                                   & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "'"
                    objFunciones.ExecuteSql(strcad)
                    ' After a quote line is deleted, prices are recalculated through modCalculos;
                    ' this query reads the quote line id and quote number from the focused row.
                    strcad = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE nIdConPreCliente=" & CInt(GridDetallesView.GetFocusedRowCellValue("nIdConPreCliente")) _
                           & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sNumPresupuesto"))) & "'"
                    modCalculos.RecalcularPrecios(strcad, "strNumPresupuesto", "nIdConPreCliente", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
                End If
            End If
        End If

        ' For a lot line, each component quote line (strLote equal to this reference, with the
        ' same nIdLoteCon) gives back its own quantity, not the quantity of the lot line.
        If GridDetallesView.GetRowCellValue(nRow, "bolLote") Then
            strcad = "SELECT nIdConPreCliente, strNumPresupuesto, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPreClientes WHERE strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "' AND strLote='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "' AND nIdLoteCon=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))
            dtgNew = objFunciones.LlenarDataTable(strcad)
            For Each dtrNew In dtgNew.Rows
                strcad = "UPDATE ConPreClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(dtrNew("numCantidad")) _
                       & ") WHERE strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtrNew("strReferencia"))) _
                       & "' AND nIdConPreCliente=" & objFunciones.QuitarNulo(dtrNew("nIdConPreCliente")) _
                       & " AND strNumPresupuesto='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtrNew("strNumPresupuesto"))) & "'"
                objFunciones.ExecuteSql(strcad)
            Next
        End If

        ' The loading order is touched only when set to "Igualar al Pedido". Articles flagged
        ' bolConfirCantLaser have their loading-order quantity reduced by this line's quantity.
        ' Other articles lose the reference entirely, and only when the quantity is positive.
        If cboOrdenCarga.Text = "Igualar al Pedido" Then
            blnVinculoSegunOrdenCarga = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Logico, "")
            If blnVinculoSegunOrdenCarga Then
                objOrdenCarga.DisminuirRefPorCantidadOrdenCarga(GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numCantidad"), strUsuario, GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
            Else
                If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) > 0 Then
                    objOrdenCarga.EliminarReferenciaOrdenCarga(GridDetallesView.GetRowCellValue(nRow, "strReferencia"), objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")), strUsuario, GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
                End If
            End If
        End If

        ' Values are captured before the DELETE so the availability step can still use them. Dates
        ' that are not valid stay at Date's default value.
        Dim strRef As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        Dim strDesc As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        Dim dtmFInicio = New Date
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then dtmFInicio = CDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio"))
        Dim dtmFFin = New Date
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dtmFFin = CDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin"))
        Dim intCdAlmacen As Integer = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        Dim sngCantidad As Single = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        Dim sngPrecio As Single = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numPrecio"))
        Dim lngIdConCli As Long = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"))
        Dim sIdPre As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))
        Dim lngIdConPre As Long = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente"))
        Dim sngDto As Single = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numDto"))
        Dim sngImporte As Single = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' The delete matches both the line id and the reference.
        strcad = "DELETE FROM ConPedClientes WHERE nIdConPedCliente=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) _
                       & " AND strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "'"
        objFunciones.ExecuteSql(strcad)

        '-- Recalcular Disponibilidad  ------------------------------------------------------------------
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            ' Availability is rebuilt only with availability control on and the order in rental
            ' mode, and lines whose reference is "." are skipped. The order line's reservation is
            ' removed by passing quantity 0 with "ELIMINAR".
            If strRef <> "." Then
                objDisponibilidad.CrearDisponibilidad("Pedido", strUsuario, strRef, lngIdConCli, intCdAlmacen, dtmFInicio, dtmFFin, 0, "ELIMINAR", lstProcesos)
                'Pasamos el presupuesto de nuevo al estado de Pendiente de Servir,
                ' para que pueda modificarse su disponibilidad
                Dim blnReservar As Boolean = True

                'De esta forma hay que darle tb el estado al presupuesto de pendiente de servir
                strcad = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes WHERE strNumPresupuesto = '" & objFunciones.CaracterNoValido(sIdPre) & "' AND nIdConPreCliente=" & lngIdConPre
                dtgNew = objFunciones.LlenarDataTable(strcad)
                ' Only when exactly one matching quote line remains is its reservation recreated,
                ' for the quantity still pending (numCantidad − numServidas). For example, 10
                ' ordered with served dropped to 0 reserves 10 again. A quote line deleted above
                ' returns no row, so nothing is created for it.
                If dtgNew.Rows.Count = 1 Then
                    dtrNew = dtgNew.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", dtrNew("strNumPresupuesto"), dtrNew("strReferencia"),
                                                          dtrNew("nIdConPreCliente"), dtrNew("numCdAlmacen"), dtrNew("fecFechaInicio"), dtrNew("fecFechaFin"), dtrNew("numCantidad") - dtrNew("numServidas"), "CREAR", lstProcesos)
                End If
            End If
        End If
        '  ----------------------------------------------------------------------------------------------------

        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

    End Sub
End Class
