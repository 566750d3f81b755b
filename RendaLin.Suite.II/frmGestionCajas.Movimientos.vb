' Loads and shows one cash box for a chosen day. CargarCrearCaja resolves the selected box into
' the form-level nNumeroCaja and clears every count and total field with borrarDatos. It then runs
' CrearCaja, Movimientos, CalcularTotales and GrabarCierre in that order. Movimientos binds a
' master-detail grid: movements from every box are grouped by box name and date, and the selected
' box's documents appear as child rows under the movement whose numID they reference.
' TotalizarArqueo adds the per-denomination amounts of the cash count into one total. nNumeroCaja
' and bPrimeraVez are form-level state carried between these methods and between calls.
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data
Imports DevExpress.XtraReports.UI

Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the whole reload for the box chosen in slueCajas and does nothing if the lookup text is
    ''' empty or no box number can be resolved.
    ''' </summary>
    Private Sub CargarCrearCaja()
        If slueCajas.Text = "" Then Exit Sub
        ' The focused row of the lookup view takes priority, and EditValue is only a fallback.
        ' With late binding, a focused numCodigo of 0 also compares equal to Nothing, so a code of
        ' 0 falls through to EditValue too.
        If slueViewCajas.GetFocusedRowCellValue("numCodigo") = Nothing Then
            nNumeroCaja = slueCajas.EditValue
        Else
            nNumeroCaja = slueViewCajas.GetFocusedRowCellValue("numCodigo")
        End If
        ' A result of 0 means no usable box. Leaving here keeps the fields and grid showing the
        ' previous box instead of clearing them.
        If nNumeroCaja = 0 Then Exit Sub

        ' Fills the account label from the Cajas table for the resolved code, before any figures
        ' are recalculated.
        lblCtaCaja.Text = objFunciones.Vinculo("Cajas", "strCtaContable", "numCodigo", nNumeroCaja, 0, 1, "")

        ' Zeroes every count and amount field so that values from the previously loaded box do not
        ' mix into the new totals.
        borrarDatos()

        CrearCaja()

        Movimientos()

        CalcularTotales()

        GrabarCierre()

        ' The caption reads strNombre from the lookup's focused row. When the number came from the
        ' EditValue fallback, that row may not be the chosen box, so the name can be blank or
        ' belong to another box.
        Me.Text = " CAJA " & slueViewCajas.GetFocusedRowCellValue("strNombre") & " Día: " &
            Format(dtFecha.EditValue, "dd/MM/yyyy")

        aceIncidencias.Visible = True
    End Sub

    ''' <summary>
    ''' Resets the cash-count fields for each denomination from 500 down to 0.01, plus the cheque,
    ''' card, cash, payment and grand-total fields, to zero.
    ''' </summary>
    Private Sub borrarDatos()
        txtCant500.EditValue = 0
        txtImp500.EditValue = 0
        txtCant200.EditValue = 0
        txtImp200.EditValue = 0
        txtCant100.EditValue = 0
        txtImp100.EditValue = 0
        txtCant50.EditValue = 0
        txtImp50.EditValue = 0
        txtCant20.EditValue = 0
        txtImp20.EditValue = 0
        txtCant10.EditValue = 0
        txtImp10.EditValue = 0
        txtCant5.EditValue = 0
        txtImp5.EditValue = 0
        txtCant2.EditValue = 0
        txtImp2.EditValue = 0
        txtCant1.EditValue = 0
        txtImp1.EditValue = 0
        txtCant050.EditValue = 0
        txtImp050.EditValue = 0
        txtCant020.EditValue = 0
        txtImp020.EditValue = 0
        txtCant010.EditValue = 0
        txtImp010.EditValue = 0
        txtCant005.EditValue = 0
        txtImp005.EditValue = 0
        txtCant002.EditValue = 0
        txtImp002.EditValue = 0
        txtCant001.EditValue = 0
        txtImp001.EditValue = 0
        ' From here the fields are the opening balance and the per-method totals. The C, P and T
        ' suffixes repeat for each method.
        txtSaldoInicial.EditValue = 0
        txtTalC.EditValue = 0
        txtTalP.EditValue = 0
        txtTalT.EditValue = 0
        txtTarC.EditValue = 0
        txtTarP.EditValue = 0
        txtTarT.EditValue = 0
        txtTotalC.EditValue = 0
        txtTotalP.EditValue = 0
        txtTotCobros.EditValue = 0
        txtTotPagos.EditValue = 0
        txtSaldo.EditValue = 0
        txtPagT.EditValue = 0
        txtPagP.EditValue = 0
        txtPagC.EditValue = 0
        txtImporteTotalCaja.EditValue = 0
        ' txtImpGasto is the only field set with a Double literal. Every other field receives the
        ' Integer 0.
        txtImpGasto.EditValue = 0.0
        txtImp500.EditValue = 0
        txtImp50.EditValue = 0
        txtImp5.EditValue = 0
        txtImp200.EditValue = 0
        txtImp20.EditValue = 0
        txtImp2.EditValue = 0
        txtImp100.EditValue = 0
        txtImp10.EditValue = 0
        txtImp1.EditValue = 0
        txtImp050.EditValue = 0
        txtImp020.EditValue = 0
        txtImp010.EditValue = 0
        txtImp005.EditValue = 0
        txtImp002.EditValue = 0
        txtImp001.EditValue = 0
        txtEfeT.EditValue = 0
        txtEfeP.EditValue = 0
        txtEfeC.EditValue = 0

    End Sub

    ''' <summary>
    ''' Builds both grid levels, links them with a DataRelation and binds the master table. Exits
    ''' with a spoken or shown message when no box is open.
    ''' </summary>
    Private Sub Movimientos()
        Dim dsMovimientos As New DataSet
        Dim dtMovimientos As DataTable
        Dim dtDocumentos As DataTable
        Dim sSQL As String
        Dim listColumnsDesignerGridView As Funciones.DiseñoGrid

        listColumnsDesignerGridView = New Funciones.DiseñoGrid

        ' This guard repeats the caller's checks so that any other caller without an open box is
        ' stopped before either query runs.
        If (nNumeroCaja = 0 Or slueCajas.Text = "") Then
            objMsgBoxVoz.Show("Para consultar los movimientos de una caja, antes debe abrirla", False, False, False, "", "")
            slueCajas.Focus()
            Exit Sub
        End If

        ' The movements query has no WHERE clause. It returns rows for every box, ordered by box
        ' code and then by box date, and the join adds the box name as NombreCaja for grouping.
        sSQL = "SELECT CajaMovi.numID, CajaMovi.numIdCaja, CajaMovi.strCdCaja, CajaMovi.strNumDocDirecto, " &
                                "CajaMovi.strNumRecibo, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, CajaMovi.numImporteCobros , " &
                                "CajaMovi.numImportePagos , CajaMovi.numCodigo, CajaMovi.strNombre, CajaMovi.strCif, " &
                                "CajaMovi.numImporte, CajaMovi.numEfectivo, CajaMovi.numPagare, CajaMovi.numTalon, " &
                                "CajaMovi.numTarjeta, CajaMovi.strConcepto, CajaMovi.strFormaPago, CajaMovi.bolCobro, " &
                                "CajaMovi.bolPago, CajaMovi.bolContabilizado, CajaMovi.bolCerrada, CajaMovi.strOperario, " &
                                "CajaMovi.fecFechaCierre, CajaMovi.strCuentaCaja, CajaMovi.strCuentaConta, CajaMovi.strSerie, " &
                                "CajaMovi.numAsiento, CajaMovi.strNotas, CajaMovi.numTransferencia, CajaMovi.numChequeBan, " & vbCrLf &
                                "        CajaMovi.numPagoDomi, CajaMovi.bolDirecto, CajaMovi.numEstracto, " &
                                "Cajas.strNombre AS NombreCaja " &
                                "FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja  = Cajas.numCodigo ORDER BY CajaMovi.strCdCaja , CajaMovi.fecFechaCaja"

        ' Each row configures one grid column: caption, data field, width in pixels, and an editor
        ' or format type. Fields listed here must exist in the SELECT above.
        listColumnsDesignerGridView.sDatosGridView = New String(,) _
                {{"Nº Caja", "strCdCaja", "95", "Entero"},
                {"Nº Recibo ó Documento", "strNumRecibo", "160", "Texto"},
                {"F. Documento", "fecFechaDoc", "110", "Fecha"},
                {"Cuenta", "strCuentaConta", "100", "Texto"},
                {"Código", "numCodigo", "80", "Entero"},
                {"Nombre", "strNombre", "250", "Memo"},
                {"Importe", "numImporte", "95", "Importe"},
                {"Imp. Cobros", "numImporteCobros", "95", "Importe"},
                {"Imp. Pagos", "numImportePagos", "95", "Importe"},
                {"Forma Pago", "strFormaPago", "95", "Texto"},
                {"Cobro", "bolCobro", "70", "CheckBox"},
                {"Pago", "bolPago", "70", "CheckBox"},
                {"Fecha", "fecFechaCaja", "95", "Fecha"},
                {"Concepto", "strConcepto", "150", "Texto"},
                {"Notas", "strNotas", "150", "Memo"},
                {"Serie", "strSerie", "60", "Texto"},
                {"Nº Asiento", "numAsiento", "95", "Entero"},
                {"Usuario", "strOperario", "95", "Texto"},
                {"numIdCaja", "numIdCaja", "95", "Entero"},
                {"numID", "numID", "95", "Entero"},
                {"Caja", "NombreCaja", "95", "Texto"}} ' CONFIGURACION DE LAS COLUMNAS DE NUESTRO GRID
        ' The returned DataTable is used as the master table, so CrearColumnasGrid both defines
        ' the columns and runs the query.
        With objDesignerGridBand
            dtMovimientos = .CrearColumnasGrid(grdMovimientos,
                           grdMovimientosView,
                                               "Listado de Movimientos",
                                                listColumnsDesignerGridView.sDatosGridView,
                                                "Listado",
                                                "CajaMovi",
                                                sSQL,
                                                False,
                                                bPrimeraVez,
                                                False,
                                                False,
                                                False,
                                                Nothing)
        End With

        ' These columns stay in the table for grouping, the relation and the row IDs, but are
        ' hidden from the view.
        grdMovimientosView.Columns("numIdCaja").Visible = False
        grdMovimientosView.Columns("fecFechaCaja").Visible = False

        grdMovimientosView.Columns("numID").Visible = False
        grdMovimientosView.Columns("strCdCaja").Visible = False
        grdMovimientosView.Columns("NombreCaja").Visible = False
        grdMovimientosView.Columns("numImporte").Visible = False
        grdMovimientosView.Columns("bolCobro").Visible = False
        grdMovimientosView.Columns("bolPago").Visible = False

        grdMovimientosView.OptionsView.ShowViewCaption = False

        ' The table must belong to the DataSet before the relation below can refer to it.
        dsMovimientos.Tables.Add(dtMovimientos)

        ' The footer shows a count of movements labelled as boxes, plus currency sums (two
        ' decimals) of collections and payments.
        grdMovimientosView.Columns("strNombre").Summary.AddRange(
            New DevExpress.XtraGrid.GridSummaryItem() _
                    {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count,
                                                                   "strNombre",
                                                                   "Total Cajas: {0}")})

        grdMovimientosView.Columns("numImporteCobros").Summary.AddRange(
        New DevExpress.XtraGrid.GridSummaryItem() _
            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum,
                                                           "numImporteCobros",
                                                           "{0:c2}")})

        grdMovimientosView.Columns("numImportePagos").Summary.AddRange(
        New DevExpress.XtraGrid.GridSummaryItem() _
            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum,
                                                           "numImportePagos",
                                                           "{0:c2}")})


        ' Unlike the movements query, the documents query is restricted to the current box. The
        ' numeric nNumeroCaja is concatenated straight into the SQL text.
        sSQL = "SELECT strTipoDoc, " &
                        "numIDTalon, " &
                        "numIdCaja, " &
                        "strNumTalon, " &
                        "fecFechaDoc, " &
                        "fecFechaVtoDoc, " &
                        "numImporteDoc, " &
                        "numCodigo, " &
                        "strNombre, " &
                        "strEntidad," &
                        " strSucursal, " &
                        "strDC, " &
                        "strCtaBanc, " &
                        "strCuentaDoc, " &
                        "strTipo, " &
                        "numIdMovCaja, " &
                        "bolCerrado, " &
                        "strNumRemesa, " &
                        "numIdRemesa, " &
                        "bolPendiente, " &
                        "bolDevolucion, " &
                        "bolCobrado, " &
                        "bolRemesado, " &
                        "bolAgrupado, " &
                        "bolSelRemesaTEMP, " &
                        "strNumRecibo, numIdCaja " &
                        "FROM Caja_Docu WHERE numIdCaja =" & nNumeroCaja
        ' Column layout for the detail view, which uses the same caption, field, width and type
        ' order as the master.
        listColumnsDesignerGridView.sDatosGridView = New String(,) _
                {{"ID Caja", "numIdCaja", "95", "Entero"},
                {"ID Documento", "numIDTalon", "95", "Entero"},
                {"Nº Documento", "strNumTalon", "130", "Texto"},
                {"F. Vencimiento", "fecFechaVtoDoc", "120", "Fecha"},
                {"Importe", "numImporteDoc", "95", "Importe"},
                {"Nombre", "strNombre", "200", "Texto"},
                {"Código", "numCodigo", "95", "Entero"},
                {"Tipo Documento", "strTipoDoc", "120", "Texto"},
                {"Entidad", "strEntidad", "95", "Texto"},
                {"Sucursal", "strSucursal", "95", "Texto"},
                {"D.C.", "strDC", "95", "Texto"},
                {"Nº Cuenta", "strCtaBanc", "95", "Texto"},
                {"Nº Recibo", "strNumRecibo", "120", "Texto"}}

        With objDesignerGridBand
            ' The second call targets the same grdMovimientos control with the detail view
            ' grdDocumentosView. The name Documentos matches the relation added below, which is
            ' how XtraGrid pairs a detail view with its rows.
            dtDocumentos = .CrearColumnasGrid(grdMovimientos,
                        grdDocumentosView,
                        "Documentos",
                        listColumnsDesignerGridView.sDatosGridView,
                        "Documentos de Cobro",
                        "Caja_Docu",
                        sSQL,
                        False,
                        bPrimeraVez,
                        False,
                        False,
                        False,
                        Nothing)
        End With

        ' Both tables must be in the same DataSet before a relation can join them.
        dsMovimientos.Tables.Add(dtDocumentos)

        ' Links each movement numID to the documents whose numIdMovCaja equals it. The final False
        ' skips constraints, so documents with no matching movement do not raise an error and
        ' simply never appear.
        dsMovimientos.Relations.Add("Documentos", dsMovimientos.Tables(dtMovimientos.TableName).Columns("numID"),
            dsMovimientos.Tables(dtDocumentos.TableName).Columns("numIdMovCaja"), False)

        ' Hides the box and document IDs in the detail view and turns on its footer.
        grdDocumentosView.Columns("numIdCaja").Visible = False
        grdDocumentosView.Columns("numIDTalon").Visible = False
        grdDocumentosView.OptionsView.ShowFooter = True

        'VAMOS A CREAR DECLARACIÓN GRUPOS Y SUMOS PARA NUESTRA GRID
        With objFunciones
            ' Groups movements first by box name and then by box date. Those two columns were
            ' hidden above, so they appear only as group headers.
            .CrearDOSGruposGRID(grdMovimientos,
             grdMovimientosView,
             "NombreCaja",
             "fecFechaCaja",
             True,
             2,
             2)
            ' Adds per-group currency sums of collections and payments and a per-group movement
            ' count, matching the footer totals at group level.
            .CrearSumatorioGrupoGRID(grdMovimientos,
              grdMovimientosView,
             "numImporteCobros",
             "{0:c2}",
             DevExpress.Data.SummaryItemType.Sum)
            .CrearSumatorioGrupoGRID(grdMovimientos,
              grdMovimientosView,
             "numImportePagos",
             "{0:c2}",
             DevExpress.Data.SummaryItemType.Sum)
            .CrearSumatorioGrupoGRID(grdMovimientos,
              grdMovimientosView,
             "strNombre",
             "Total Movimientos: {0}",
             DevExpress.Data.SummaryItemType.Count)
        End With

        ' Binding happens last, after the relation and grouping exist. The table belongs to
        ' dsMovimientos, so the grid can follow the Documentos relation to child rows.
        grdMovimientos.DataSource = dtMovimientos

        ' The first call passes False to CrearColumnasGrid and every later call passes True.
        bPrimeraVez = True

    End Sub

    ''' <summary>
    ''' Sums the fifteen denomination amount fields into txtTotalArqueo.
    ''' </summary>
    Private Sub TotalizarArqueo()
        ' EditValue is Object, so this addition is late-bound. For example, with txtImp50 at 100,
        ' txtImp020 at 0.60 and the other amounts at 0, the total is 100.60.
        txtTotalArqueo.EditValue = txtImp500.EditValue + txtImp200.EditValue + txtImp100.EditValue + txtImp50.EditValue + txtImp20.EditValue + txtImp10.EditValue +
                   txtImp5.EditValue + txtImp2.EditValue + txtImp1.EditValue + txtImp050.EditValue + txtImp020.EditValue + txtImp010.EditValue +
                    txtImp005.EditValue + txtImp002.EditValue + txtImp001.EditValue
    End Sub
End Class
