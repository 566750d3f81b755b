' Loads a customer invoice into the form and keeps its header, totals and detail grid in step with
' the FacClientes and ConFacClientes tables. CargarDocumento takes the invoice number left in
' sItemBuscarKeyDown, fills the controls from the fetched record, writes carrier, pickup and
' address text back into the record when it was blank, and then checks the customer's outstanding
' balance; with no number it clears the form. Line edits go through ControlModificarLineas, which
' moves stock and recalculates prices before calling MostrarTotales. MostrarTotales recomputes the
' totals in the VAT summary control, copies them into the header fields and stores the discount
' total on the invoice row.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSplashScreen
Imports Funciones.clsFunciones
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports Informes.clsInformes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraSpreadsheet
Imports Auxiliares.clsAuxiliares

Partial Public Class frmFacturasClientes
    Inherits XtraForm

#Region "Declara Variables"

#End Region
#Region "Calculos"


    Private Sub MostrarTotales()
        ' The key is the invoice number or, while the invoice has no number yet, the user number;
        ' ControlModificarLineas gives an unnumbered invoice the same fallback, so both methods
        ' address the same rows.
        Dim nProducto As String = If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum))


        ' The finance surcharge and withholding percentages are read back from the summary control
        ' itself, and txtPortes and txtImpDtoComercial are passed in as inputs. All the
        ' assignments below read this call's results, so it must run first.
        CtlResumenIva1.CalcularResumenIva(txtImporteTotal.Tag, "Fac Ven", nProducto, "FacClientes",
                                             "ConFacClientes", "strNumFactura", txtPortes.EditValue, chkMonoIva.Checked,
                                             0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio", CtlResumenIva1.txtPorRecargoFin.EditValue,
                                          CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)


        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        ' txtImpDtoComercial and txtPortes were inputs to the calculation and are overwritten here
        ' with the control's figures, so the next call starts from the recalculated values.
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes

        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' The availability action is only shown for a numbered rental invoice, and only when the
        ' company is configured for rentals.
        If txtNumeroDoc.Text <> "" And chkAlquiler.Checked Then
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                CtlBarraMtoGestion1.aceDisponibilidad.Visible = True
            End If
        End If

        ' The material discount total is stored on the header row. For an unnumbered invoice the
        ' WHERE clause uses the user-number key from above.
        objFunciones.ExecuteSql("UPDATE FacClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumFactura='" & Replace(nProducto, "'", "''") & "'")

    End Sub

#End Region

    ''' <summary>
    ''' Reads the invoice number from sItemBuscarKeyDown and always resets it to an empty string at
    ''' the end, so every load must set the key again beforehand.
    ''' </summary>
    Public Sub CargarDocumento()
        ' VB string comparison treats Nothing and "" as equal, so both cases come here. The key is
        ' normalised to "" and both navigation frames return to their first page; the Else branch
        ' at the bottom then clears the form.
        If sItemBuscarKeyDown = vbNullString Then
            sItemBuscarKeyDown = ""
            Me.NavigationFrameDetalle.SelectedPageIndex = 0
            Me.NavigationFramePie.SelectedPageIndex = 0
        End If

        If sItemBuscarKeyDown <> "" Then
            ' A record is only fetched in CONSULTAS mode. In any other mode a non-empty key
            ' changes nothing except the final reset.
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then

                ' A Nothing dataset is treated as "invoice not found". The row's index within
                ' FacClientes is passed to CargarDatosNew, which fills the form controls.
                obRegistros = objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", sItemBuscarKeyDown, 1)
                If Not obRegistros.dsDatos Is Nothing Then

                    ' The notes field is cleared before loading, so that if CargarDatosNew leaves
                    ' it untouched, the previous invoice's notes do not remain on screen.
                    memObservaciones.Text = ""
                    iPos = obRegistros.dsDatos.Tables("FacClientes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "FacClientes", obRegistros.dsDatos, iPos)

                    ' When the invoice has no stored carrier text, column 1 of the selected
                    ' carrier's lookup row is shown and written back to the invoice. Later loads
                    ' then find it filled and skip this step.
                    If txtEnvio.Text = "" Then
                        Dim drwTransportista As DataRowView = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                        If IsNothing(drwTransportista) Then
                            txtEnvio.Text = ""
                        Else
                            txtEnvio.Text = drwTransportista.Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE FacClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If
                    ' The pickup carrier text is backfilled the same way as the delivery carrier
                    ' above.
                    If txtRecogida.Text = "" Then
                        Dim drwTransportistaRec As DataRowView = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                        If IsNothing(drwTransportistaRec) Then
                            txtRecogida.Text = ""
                        Else
                            txtRecogida.Text = drwTransportistaRec.Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE FacClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    CargarDatosVinculados()
                    CtlBarraMtoGestion1.aceVinculos.Visible = True

                    ' The series is the first character of the invoice number; for example "A0012"
                    ' gives "A". ControlCheckAlquiler receives that series.
                    slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
                    ControlCheckAlquiler(slueSerie.EditValue)
                    'Cargar Datos Bancarios
                    Dim drwBanco As DataRowView = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    ' The bank text is column 1 (with nulls removed by QuitarNulo), three spaces,
                    ' then column 2.
                    If IsNothing(drwBanco) Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = objFunciones.QuitarNulo(drwBanco.Row.ItemArray(1))
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & drwBanco.Row.ItemArray(2)
                    End If
                    'Cargar Datos Domicilio de Envio
                    Dim drwDirEnvio As DataRowView = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If IsNothing(drwDirEnvio) Then
                        txtInfoDomicilio.Text = ""
                    Else
                        ' A stored address wins over the lookup. Only an empty field is rebuilt
                        ' from columns 1, 3, 4, 5 and 6, joined with three spaces (column 2 is
                        ' skipped), and then written back to the invoice.
                        If txtInfoDomicilio.Text = "" Then
                            txtInfoDomicilio.Text = objFunciones.QuitarNulo(drwDirEnvio.Row.ItemArray(1))
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drwDirEnvio.Row.ItemArray(3)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drwDirEnvio.Row.ItemArray(4)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drwDirEnvio.Row.ItemArray(5)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drwDirEnvio.Row.ItemArray(6)
                            objFunciones.ExecuteSql("UPDATE FacClientes SET strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If

                    End If

                    ' The counter lookup key is "FACTURAVENTAS" followed by the integer year in
                    ' txtAño, and the series is passed alongside it.
                    lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), 1, 0, "")
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        If chkAlquiler.Checked = True Then
                            ' The rental day count includes both ends: starting and returning on
                            ' the same day gives 1, and starting on the 1st and returning on the
                            ' 3rd gives 3.
                            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                        End If
                    End If

                    ' This can open the customer balance form; see ComprobarPendientes.
                    ComprobarPendientes()

                    If Me.slueContratoView.RowCount > 0 Then
                        cmdActuContrato.Visible = True
                    End If


                    ' The bar is switched to CONSULTAS mode only while the utilities action is
                    ' hidden. The visible buttons and control locking are always set for
                    ' consultation.
                    If CtlBarraMtoGestion1.aceUtilidades.Visible = False Then CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    VisualizacionBotonesBarra("CONSULTAS")
                    CtlBarraMtoGestion1.Visible = True
                    BloquearControlesCONSULTA(False)

                Else
                    ' When the invoice is not found, the form is cleared, the detail grid
                    ' refreshed, and the series and year reset to "A" and the current year.
                    objMsgBoxVoz.Show("La Factura no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    MostrarDetalles()
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)
                End If
            End If
        Else
            If sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("La Factura no Existe", False, False, False, "", "")
            ' With no key the form is cleared, the bar goes to CANCELAR mode with the links action
            ' hidden, and linked data is reloaded for the empty document.
            objFunciones.BorrarPantalla(Me)
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            CtlBarraMtoGestion1.aceVinculos.Visible = False
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CargarDatosVinculados()
        End If

        ' Clearing the key here means the next call behaves as an empty search unless the caller
        ' sets the key again.
        sItemBuscarKeyDown = ""
        slueContrato.Refresh()
        sluePartida.Refresh()

    End Sub

    ''' <summary>
    ''' Skipped for users who may not see prices, and for users limited to their own documents.
    ''' Otherwise it sums the customer's open due amounts and opens the balance form if the customer
    ''' has balance entries.
    ''' </summary>
    Private Sub ComprobarPendientes()
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then Exit Sub
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then Exit Sub
        Dim sSQL As String

        sSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue
        Dim dtPendiente As DataTable = objFunciones.LlenarDataTable(sSQL)

        ' A SUM query returns a single row even when no due date matches. Its total passes through
        ' QuitarNuloN before being compared with zero: zero hides the badge, and any other value
        ' shows it rounded to two places with a euro sign.
        If dtPendiente.Rows.Count > 0 Then
            Dim drPendiente As DataRow = dtPendiente.Rows(0)
            If objFunciones.QuitarNuloN(drPendiente("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(objFunciones.QuitarNuloN(drPendiente("nTotalPendiente")), 2) & " €"
            End If
        End If

        ' The fetched rows are only counted here. Any balance entry for the customer opens
        ' frmSaldoClientes, with the customer's name and code, every time one of their invoices is
        ' loaded.
        sSQL = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoClientes WHERE numCdCli=" & txtCodigo.EditValue & " ORDER BY fecFecha"
        Dim dtSaldoCliente As DataTable = objFunciones.LlenarDataTable(sSQL)

        If dtSaldoCliente.Rows.Count > 0 Then

            Dim formMantenimiento As New frmSaldoClientes
            formMantenimiento.lblCli.Text = slueNombre.Text
            formMantenimiento.nCdCli = txtCodigo.EditValue

            formMantenimiento.DoShow()
        End If


    End Sub

    ''' <summary>
    ''' Sets column-level edit permission only; whether the grid accepts edits at all is set by
    ''' EditarColumnas. Each field name must exist in the view, otherwise Columns returns Nothing
    ''' and the property access throws.
    ''' </summary>
    Private Sub MarcarColumnasEditables()
        Me.GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("strNumSeries").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
        Me.GridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True
    End Sub

    ''' <summary>
    ''' Passing True makes the whole detail view editable, and False makes it read-only.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bBloquear As Boolean)
        Me.GridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

    ''' <summary>
    ''' Validates and applies an edit to grid row nRow. False rejects the edit. True means stock has
    ''' been moved, prices recalculated and totals refreshed, in that order.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        ' A line with serial numbers cannot change its quantity unless its article is flagged
        ' bolCompraVenta.
        If objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then
            Dim bCompraVenta As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", Me.GridDetallesView.GetRowCellValue(nRow, "strReferencia"), 1, 3, "")
            If Not bCompraVenta Then
                objMsgBoxVoz.Show("No se puede Modificar la Cantidad de un Artículo de Códigos de Barras" & vbNewLine &
                                  "Elimine la Línea y vuelva a Introducirla", False, False, False, "", "")
                Return False
            End If
        End If

        ' The quantity is converted with CInt, which rounds half to even. So 0.4 and 0.5 both
        ' count as zero and a lot line is rejected, while 0.6 becomes 1 and is accepted.
        If CBool(Me.GridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(Me.GridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
            Return False
        End If

        ' An unnumbered invoice takes the user number, matching the key used by MostrarTotales and
        ' by the queries below.
        If txtNumeroDoc.Text = "" Then txtNumeroDoc.Text = objFunciones.UsuarioNum

        Dim bProcesar As Boolean
        ' ControlLineaDocVinculado can veto the change before any stock is touched.
        bProcesar = ControlLineaDocVinculado(nRow)
        If Not bProcesar Then Return False

        Dim bControlarSerie As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", Me.GridDetallesView.GetRowCellValue(nRow, "strReferencia"), 1, 3, "")

        If bControlarSerie Then

            ' The quantity stored in ConFacClientes for this line is compared with the grid value.
            ' If several rows match, the last one is used; if none match, the stored quantity
            ' stays 0.
            Dim sSQL As String = "SELECT numCantidad FROM ConFacClientes WHERE nIdConFacCliente= " & Me.GridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente") & " AND strNumFactura='" & Replace(objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(nRow, "strNumFactura")), "'", "''") & "'"
            Dim dtVinculados As DataTable = objFunciones.LlenarDataTable(sSQL)
            Dim nCantidadAlm As Single
            For Each drAlm As DataRow In dtVinculados.Rows
                nCantidadAlm = drAlm("numCantidad")
            Next

            objFunciones.MoverAlmacenCompraVenta("SALIDA", Me.GridDetallesView.GetRowCellValue(nRow, "strReferencia"), Me.GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"), Me.GridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantidadAlm)

            Dim bCompraVenta As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", Me.GridDetallesView.GetRowCellValue(nRow, "strReferencia"), 1, 3, "")

            ' EAN stock is reduced by the new quantity minus the stored one. For example, stored 2
            ' and new 5 subtracts 3, while new 1 subtracts -1, adding one back. This happens only
            ' when exactly one EAN row exists for the reference in the header warehouse
            ' (slueAlmacen), not the line's own warehouse.
            If Not bCompraVenta Then
                sSQL = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                Dim dtEAN As DataTable = objFunciones.LlenarDataTable(sSQL)
                Dim drEan As DataRow
                Dim sEan As String
                If dtEAN.Rows.Count = 1 Then
                    drEan = dtEAN.Rows(0)
                    sEan = drEan("strEan")

                'Actualizar Stock
                sSQL = "UPDATE Articulos_Ean SET numStock=numStock-(" & objFunciones.PuntosXComas(Me.GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantidadAlm, False) & ")" &
                    " WHERE strEan='" & Replace(sEan, "'", "''") & "'  "
                objFunciones.ExecuteSql(sSQL)
                End If
            End If

        Else

            ' Other articles pass the line's warehouse, quantity, discount, price, invoice and
            ' line keys to MoverAlmacenMODIFICAR. The origin delivery note and line id are passed
            ' as empty and 0 when the line has none.
            objFunciones.MoverAlmacenMODIFICAR("Factura Venta", Me.GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"),
                                           objFunciones.QuitarNuloN(Me.GridDetallesView.GetRowCellValue(nRow, "numCantidad")),
                                           Me.GridDetallesView.GetRowCellValue(nRow, "strReferencia"),
                                           Me.GridDetallesView.GetRowCellValue(nRow, "numDto"),
                                           Me.GridDetallesView.GetRowCellValue(nRow, "numPrecio"),
                                           txtNumeroDoc.Text, "ConFacClientes", "strNumFactura", "nIdConFacCliente", Me.GridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente"),
                                           objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")),
                                           objFunciones.QuitarNuloN(Me.GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")),
                                           chkAlquiler.Checked)
        End If

        ' Prices for every line of the invoice are recalculated before MostrarTotales, so the
        ' totals reflect the new prices.
        RecalcularPrecios("Select strReferencia FROM ConFacClientes WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumFactura", "nIdConFacCliente", txtNumeroDoc.Text, "ConFacClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        MostrarTotales()

        Return True

    End Function


    ''' <summary>
    ''' Does nothing for an unnumbered invoice. The control's customer type and invoice number are
    ''' set before CargarVariablesPublicas, which receives the table and column names for customer
    ''' due dates. bMoverFrame also switches the detail frame to page 2.
    ''' </summary>
    Private Sub VerVencimientos(ByVal bMoverFrame As Boolean)
        If txtNumeroDoc.Text <> "" Then
            If bMoverFrame Then Me.NavigationFrameDetalle.SelectedPageIndex = 2
            CtlVencimientosII1.nbTodos.Appearance.BackColor = Color.LimeGreen
            CtlVencimientosII1.sTipoCliPro = "Cliente"
            CtlVencimientosII1.sNumFactura = txtNumeroDoc.Text

            CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente",
                                           "FacClientes", "Cliente", "VtosAgruCli", "Factura", "Clientes", False)
        End If
    End Sub

End Class
