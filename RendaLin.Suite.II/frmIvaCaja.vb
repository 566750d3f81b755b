' Builds a two-page report of cash-box movements for a chosen date range, with one page for sales
' collections and one for purchase payments, each showing the VAT part of the amount that went
' through the cash box. Load prepares the search buttons, the cash-box lookup, the grid colourers
' and the empty purchase table. Each navigation button then validates the dates, opens the wait
' form, builds and runs its SQL, configures totals and grouping, switches the page and closes the
' wait form. The sales side computes its VAT in SQL and corrects it row by row in the grid. The
' purchase side computes VAT in Compras before adding rows to the shared dtCompras table.
#Region "  ---  Librerias y Espacios de Nombres  ---  "

Imports Funciones

#End Region

Public Class frmIvaCaja
#Region "  ---  Declaraciones  ---  "

    ''' <summary>
    ''' Stays False until the first sales load finishes. It is passed into CrearColumnasGrid and
    ''' decides whether the saved column layout is loaded, so that layout is applied only on the
    ''' first sales load.
    ''' </summary>
    Private bPrimeraVentas As Boolean

    ''' <summary>
    ''' Created once in Load with the purchase column layout and bound to grdCompras. Compras and
    ''' nbCompras_ElementClick clear and refill this same instance, so Load must run before either
    ''' of them.
    ''' </summary>
    Dim dtCompras As DataTable

#End Region
#Region " --- Funciones Especificas --- "
#End Region

    Private Sub frmIvaCaja_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm = True Then '         ' Comprobamos que No activamos la pantalla por leer un Pedido por el Lector

        End If
    End Sub
    ''' <summary>
    ''' Runs the one-off setup both report pages depend on. Above all, it creates dtCompras, which
    ''' the purchase button later clears and fills.
    ''' </summary>
    Private Sub frmIvaCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")   '                                                             ' Muestra la Opcion de Busqueda y Oculta el Nombre del Campo ID
        objBuscarGrid.InicializaControlBuscar(grdMovimientos, grdMovimientosView, MyBase.Name, scVentas, True)  ' Inicializamos Botones de Busqueda en grdMovimientos
        objBuscarGrid.InicializaControlBuscar(grdCompras, grdComprasView, MyBase.Name, scCompras, True)         ' Inicializamos Botones de Busqueda en grdCompras
        objSlueGrid.Cajas(slueViewCajas, slueCajas)   '                                               ' Rellenamos los SLUEs de Cajas y su Tabla

        ' Looks up the strCtaContable of the Cajas row whose numCodigo matches the cash box
        ' selected at load time. It is read once here and not recomputed in this file.
        lblCtaCaja.Text = objFunciones.Vinculo("Cajas", "strCtaContable", "numCodigo", slueCajas.EditValue, NumTipoDato.Numero, NumTipoDato.Texto, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(grdMovimientosView, False)              '             ' Coloreador de Rejilla
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdComprasView, False)                '             ' Coloreador de Rejilla

        '                                              ' DISEÑAMOS Y CARGAMOS el LISTADO dtCompras
        Dim sDatosGridView(,) As String = {{"numID", "numID", "95", "Entero"}, _
                                           {"numIdCaja", "numIdCaja", "95", "Entero"}, _
                                           {"Caja", "strCdCaja", "95", "Entero"}, _
                                           {"F. Caja", "fecFechaCaja", "110", "Fecha"}, _
                                           {"Nº Recibo", "strNumRecibo", "150", "Texto"}, _
                                           {"Nº  Factura", "strNumFactura", "120", "Texto"}, _
                                           {"Nº Factura Proveedor", "strSuDocumento", "120", "Texto"}, _
                                           {"F. Factura", "fecFecha", "110", "Fecha"}, _
                                           {"Código", "numCdProvedor", "80", "Entero"}, _
                                           {"Nombre", "strNomProve", "250", "Memo"}, _
                                           {"C.I.F.", "strNifCif", "110", "Texto"}, _
                                           {"Base Imp.", "numTotalImporte", "95", "Importe"}, _
                                           {"Importe I.V.A.", "numTotalIva", "120", "Importe"}, _
                                           {"Total Factura", "numTotalFactura", "120", "Importe"}, _
                                           {"Importe Cobrado Caja", "numImporte", "150", "Importe"}, _
                                           {"  *** I.V.A. ***", "nIVA", "130", "Importe"}, _
                                           {"% I.V.A.", "Iva1", "80", "Entero"}, _
                                           {"Forma Cobro", "strFormaPago", "110", "Texto"}}

        ' Each row of the array holds caption, field name, width and data type. Compras adds its
        ' values by position in this same order (numID first, strFormaPago last), so adding or
        ' moving an entry here needs the same change in the Rows.Add call there.
        dtCompras = objDesignerGridBand.CrearColumnasGridView(grdCompras, grdComprasView, sDatosGridView, "Listado", "CajaMovi", False, False, False)
    End Sub

    ''' <summary>
    ''' Loads the sales collections grid as master-detail. Movements come from CajaMovi joined to
    ''' receipts and invoices, and collection documents come from Caja_Docu, linked through numID.
    ''' It then adds group and footer totals, zeroes the VAT where none applies, and groups by cash
    ''' box when all cash boxes are shown.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        Dim Sql, FiltroFechas As String ' Sentencias SQL. Adicionales y Matriz de Configuracion de Columnas en rejilla
        Dim dsListado As New DataSet

        ' Both ends must be valid dates and the start must not be after the end. Either failure
        ' shows a message and leaves before the wait form opens, so there is nothing to close.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then           ' Comprobamos que nos ha metido un Rango de Fechas Correcto
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("Revise el Rango de Fechas", False, False, False, "", "")
                Exit Sub
            End If

            ' Both bounds are inclusive and are written into the SQL as dd/MM/yyyy text literals
            ' compared against fecFechaCaja.
            FiltroFechas = " AND fecFechaCaja>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Else
            objMsgBoxVoz.Show("Compruebe El Rango de Fechas", False, False, False, "", "")
            Exit Sub
        End If

        ' From here on the method reaches CerrarFrmEspere at its end only if no call in between
        ' throws.
        AbrirFrmEspere()  ' Abre el Formulario de Espera durante la Carga de los datos

        ' The inner joins keep only movements whose receipt exists in VtosClientes and whose
        ' invoice exists in FacClientes. nIVA assumes a flat 21% on the collected amount: 121
        ' collected gives 121 - 121/1.21 = 121 - 100 = 21. Rows where no VAT applies are corrected
        ' in the loop further down.
        Sql = "SELECT CajaMovi.numID, " _
            & "CajaMovi.numIdCaja, " _
            & "CajaMovi.strCdCaja, " _
            & "CajaMovi.fecFechaCaja, " _
            & "VtosClientes.strNumRecibo, " _
            & "FacClientes.strNumFactura, " _
            & "FacClientes.fecFecha, " _
            & "FacClientes.numCdCliente, " _
            & "FacClientes.strNomCliente, " _
            & "FacClientes.numTotalImporte, " _
            & "FacClientes.numTotalIva, " _
            & "FacClientes.numTotalFactura, " _
            & "FacClientes.strRegiIva, " _
            & "CajaMovi.numImporte, " _
            & "CajaMovi.strFormaPago, " _
            & "CajaMovi.numImporte-(CajaMovi.numImporte/1.21) AS nIVA, " _
            & "FacClientes.strNifCif " _
        & " FROM CajaMovi INNER JOIN" & vbCrLf _
        & "          VtosClientes ON CajaMovi.strNumRecibo = VtosClientes.strNumRecibo INNER JOIN FacClientes ON VtosClientes.strNumFactura = FacClientes.strNumFactura "

        ' Either the checkbox or a selected cash box of 0 means all cash boxes. Otherwise
        ' strCdCaja is compared with the selected value, concatenated straight into the SQL
        ' without quotes.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then  '                                  ' Verificamos si TODAS LAS CAJAS
            Sql = Sql & " WHERE bolCobro=1" & FiltroFechas & " ORDER BY fecFechaDoc ASC"
        Else
            Sql = Sql & " WHERE bolCobro=1 AND strCdCaja=" & slueCajas.EditValue & FiltroFechas & " ORDER BY fecFechaDoc ASC"
        End If

        ' Same caption, field, width and type layout as in Load, but for client invoices. It also
        ' adds strRegiIva, which the VAT correction loop and the cell colouring read.
        Dim sDatosGridView(,) As String = {{"numID", "numID", "95", "Entero"}, _
                                           {"numIdCaja", "numIdCaja", "95", "Entero"}, _
                                           {"Caja", "strCdCaja", "95", "Entero"}, _
                                           {"F. Caja", "fecFechaCaja", "110", "Fecha"}, _
                                           {"Nº Recibo", "strNumRecibo", "150", "Texto"}, _
                                           {"Nº  Factura", "strNumFactura", "120", "Texto"}, _
                                           {"F. Factura", "fecFecha", "110", "Fecha"}, _
                                           {"Código", "numCdCliente", "80", "Entero"}, _
                                           {"Nombre", "strNomCliente", "340", "Memo"}, _
                                           {"C.I.F.", "strNifCif", "110", "Texto"}, _
                                           {"Base Imp.", "numTotalImporte", "95", "Importe"}, _
                                           {"Importe I.V.A.", "numTotalIva", "120", "Importe"}, _
                                           {"Total Factura", "numTotalFactura", "120", "Importe"}, _
                                           {"Importe Cobrado Caja", "numImporte", "160", "Importe"}, _
                                           {"  *** I.V.A. ***", "nIVA", "120", "Importe"}, _
                                           {"Forma Pago", "strFormaPago", "95", "Texto"}, _
                                           {"Regimen", "strRegiIva", "95", "Texto"}}

        ' CrearColumnasGrid runs Sql and returns the filled table for the master view.
        ' bPrimeraVentas is passed through so the helper can tell the first load from later ones.
        Dim dtListado As DataTable = objDesignerGridBand.CrearColumnasGrid(grdMovimientos, grdMovimientosView, "Listado de Movimientos", sDatosGridView, "Listado", "FacClientes", Sql, False, bPrimeraVentas, False, False, False, Nothing)

        dsListado.Tables.Add(dtListado)

        ' Only documents of type Cobro are read, with no date or cash-box filter. Only those whose
        ' numIdMovCaja matches a loaded movement's numID become reachable through the relation
        ' below.
        Sql = "SELECT Caja_Docu.strTipoDoc, Caja_Docu.numImporteDoc, Caja_Docu.strNumTalon, Caja_Docu.fecFechaDoc, Caja_Docu.fecFechaVtoDoc, Caja_Docu.strEntidad, Caja_Docu.strSucursal, Caja_Docu.strDC, Caja_Docu.strCtaBanc, Caja_Docu.strCuentaDoc, Caja_Docu.strTipo, Caja_Docu.numIdMovCaja FROM Caja_Docu WHERE Caja_Docu.strTipo='Cobro' "

        sDatosGridView = {{"Tipo Documento", "strTipoDoc", "120", "Texto"}, _
                          {"Importe", "numImporteDoc", "100", "Importe"}, _
                          {"Nº Documento", "strNumTalon", "130", "Texto"}, _
                          {"F. Documento", "fecFechaDoc", "120", "Fecha"}, _
                          {"F. Vencimiento", "fecFechaVtoDoc", "130", "Fecha"}, _
                          {"Entidad", "strEntidad", "100", "Texto"}, _
                          {"Sucursal", "strSucursal", "100", "Texto"}, _
                          {"D.C.", "strDC", "50", "Texto"}, _
                          {"Nº Cuenta", "strCtaBanc", "120", "Texto"}, _
                          {"Cuenta Documento", "strCuentaDoc", "130", "Texto"}, _
                          {"ID Documento", "numIdMovCaja", "50", "Entero"}}

        ' The documents table is built against gridDocusView on the same grdMovimientos control,
        ' which is the detail level of the master rows.
        Dim dtDocus As DataTable = objDesignerGridBand.CrearColumnasGrid(grdMovimientos, gridDocusView, "Documentos", sDatosGridView, "Documento Caja", "Caja_Docu", Sql, False, False, False, False, False, Nothing)

        ' Both tables must be in the same DataSet before the relation can be added. The relation
        ' is named Docus and links numID to numIdMovCaja. Its final False creates no constraints,
        ' so documents with no matching movement do not make the Add fail.
        dsListado.Tables.Add(dtDocus)

        '  Creamos la Relacion y la Guardamos
        dsListado.Relations.Add("Docus", dsListado.Tables(dtListado.TableName).Columns("numID"), dsListado.Tables(dtDocus.TableName).Columns("numIdMovCaja"), False)

        ' Binding the master table lets the grid reach the detail rows through the DataSet
        ' relation, with no separate binding needed.
        grdMovimientos.DataSource = dtListado

        ' Group totals are cleared before being re-created, so repeated clicks do not stack
        ' duplicate summaries.
        grdMovimientosView.GroupSummary.Clear()    '                         ' Borra Posibles Totales de Grupo Anteriores     

        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "nIVA", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Footer summaries are cleared before AddRange for the same reason: without it, each
        ' reload would add one more sum per column.
        grdMovimientosView.Columns("numTotalImporte").Summary.Clear()         '          ' Borra Posibles Totales al Pie Anteriores
        grdMovimientosView.Columns("numTotalIva").Summary.Clear()
        grdMovimientosView.Columns("numTotalFactura").Summary.Clear()
        grdMovimientosView.Columns("numImporte").Summary.Clear()
        grdMovimientosView.Columns("nIVA").Summary.Clear()

        '                                                                           ' AÑADE Sumatorio al pie de la rejilla
        grdMovimientosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdMovimientosView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdMovimientosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdMovimientosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdMovimientosView.Columns("nIVA").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nIVA", "{0:c2}")})

        ' numIdCaja, numID and strCdCaja stay in the data for the relation and grouping but are
        ' hidden from view. numIdMovCaja is hidden in the detail view.
        grdMovimientosView.Columns("numIdCaja").Visible = False         '                          ' Ocultamos Columnas en la Rejilla, el ID, nada más.
        grdMovimientosView.Columns("numID").Visible = False
        grdMovimientosView.Columns("strCdCaja").Visible = False
        gridDocusView.Columns("numIdMovCaja").Visible = False


        ' Editing must be on for the SetRowCellValue calls in the loop below to change nIVA
        ' through the view.
        grdMovimientosView.OptionsBehavior.Editable = True          '                                 'Vale para permitirnos Editar en las Celdas de la Rejilla   
        grdMovimientosView.OptionsView.ShowFooter = True

        ' Overrides the flat 21% VAT from the SQL. An Exento regime, or an invoice with
        ' numTotalIva of 0, sets nIVA to 0, so these rows add nothing to the nIVA group and footer
        ' sums.
        For i = 0 To grdMovimientosView.RowCount - 1
            If grdMovimientosView.GetRowCellValue(i, "strRegiIva") = "Exento" Then grdMovimientosView.SetRowCellValue(i, "nIVA", 0)
            If grdMovimientosView.GetRowCellValue(i, "numTotalIva") = 0 Then grdMovimientosView.SetRowCellValue(i, "nIVA", 0)
        Next

        ' With all cash boxes shown, strCdCaja gets a lookup editor that displays the cash box
        ' name from Cajas. The rows are then grouped by cash box with every group expanded.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then     '                    ' Si estamos en Todas las Cajas, agrupamos los movimientos por Caja
            Sql = "SELECT numCodigo, strNombre FROM Cajas"   '                                    ' Añade la Columna Oculta "ID del SLUE Buscado."
            objDesignerGridBand.LlenarSlueEnGridView(Sql, grdMovimientosView, "numCodigo", "Código", 80, "strNombre", "Caja", 150, "strCdCaja", False, False, False, "", "", 0, 0, 0)
            objFunciones.CrearGrupoGRIDView(grdMovimientos, grdMovimientosView, "strCdCaja", True, 1)
            grdMovimientosView.ExpandAllGroups()

        End If

        ' The saved column positions are loaded only while bPrimeraVentas is still False, which
        ' means once per form instance.
        If bPrimeraVentas = False Then objBuscarGrid.CargaConfiguracionPosicionColGrid(grdMovimientos, grdMovimientosView)

        bPrimeraVentas = True                              ' Ya estamos en LAS VENTAS

        ' Page 0 of NavigationFrame1 holds the sales grid.
        NavigationFrame1.SelectedPageIndex = 0

        ' Marks Ventas as the active button in lime green and resets Compras to suit the current
        ' skin. Only the Calmness and Sharpness palettes are handled, so under any other palette
        ' Compras keeps whatever colours it had.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then nbCompras.Appearance.BackColor = Color.WhiteSmoke : nbCompras.Appearance.ForeColor = Color.Black
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then nbCompras.Appearance.BackColor = Color.Transparent : nbCompras.Appearance.ForeColor = Color.White
        nbVentas.Appearance.BackColor = Color.LimeGreen : nbVentas.Appearance.ForeColor = Color.White

        CerrarFrmEspere()   ' Cierra el Formulario de Espera
    End Sub

    ''' <summary>
    ''' Colours cells of the sales grid one at a time. numImporte turns yellow when the collected
    ''' amount differs from the invoice total, strRegiIva turns red for exempt invoices, and
    ''' strFormaPago turns yellow for Confirming or Pagaré. Each style applies only to the cell of
    ''' its own column.
    ''' </summary>
    Private Sub grdMovimientosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdMovimientosView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' Both values pass through QuitarNuloN and are rounded to 2 places before comparing. An
        ' invoice of 121.00 collected as 60.50 therefore marks numImporte.
        If objFunciones.Redondear(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotalFactura")), 2) <> objFunciones.Redondear(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")), 2) Then
            If e.Column.FieldName = "numImporte" Then : e.Appearance.BackColor = Color.Yellow : e.Appearance.ForeColor = Color.Black : e.Appearance.FontStyleDelta = FontStyle.Regular : End If
        End If

        If View.GetRowCellValue(e.RowHandle, "strRegiIva") = "Exento" Then
            If e.Column.FieldName = "strRegiIva" Then : e.Appearance.BackColor = Color.Red : e.Appearance.ForeColor = Color.White : e.Appearance.FontStyleDelta = FontStyle.Regular : End If
        End If

        If View.GetRowCellValue(e.RowHandle, "strFormaPago") = "Confirming" Or View.GetRowCellValue(e.RowHandle, "strFormaPago") = "Pagaré" Then
            If e.Column.FieldName = "strFormaPago" Then : e.Appearance.BackColor = Color.Yellow : e.Appearance.ForeColor = Color.Black : e.Appearance.FontStyleDelta = FontStyle.Regular : End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the purchase payments grid. Movements are read through supplier receipts, invoices and
    ''' the per-invoice VAT summary, filtered by date, cash box and supplier kind. The rows are
    ''' passed to Compras for the VAT calculation, then the method adds totals and grouping and
    ''' switches to page 1.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        ' Clears the rows shown from the previous load. Compras clears the same table again before
        ' filling it.
        dtCompras.Clear()      '                                    ' Limpiamos los Registro Previos de Datos

        Dim Sql, FiltroFechas As String ' Sentencias SQL. Adicionales y Matriz de Configuracion de Columnas en rejilla

        ' Same date checks as on the sales side. Leaving here also happens before the wait form
        ' opens.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then           ' Comprobamos que nos ha metido un Rango de Fechas Correcto

            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("Revise el Rango de Fechas", False, False, False, "", "")
                Exit Sub
            End If

            FiltroFechas = " AND fecFechaCaja>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Else
            objMsgBoxVoz.Show("Compruebe El Rango de Fechas", False, False, False, "", "")
            Exit Sub
        End If

        AbrirFrmEspere()  ' Abre el Formulario de Espera durante la Carga de los datos

        ' ResumenIva is joined on the invoice number and later restricted to Fac Com. A movement
        ' therefore appears once for each matching Fac Com row in ResumenIva, each with its own
        ' Iva1 rate. Proveedores provides bolPersonalEmp, which the WHERE clause filters on.
        Sql = "SELECT CajaMovi.numID, " _
            & " CajaMovi.numIdCaja, " _
            & " CajaMovi.strCdCaja, " _
            & " CajaMovi.fecFechaCaja, " _
            & " VtosProveedores.strNumRecibo, " _
            & " FacProveedores.strNumFactura, " & vbCrLf _
            & "                FacProveedores.fecFecha, " _
            & " FacProveedores.numCdProvedor, " _
            & " FacProveedores.strNomProve, " _
            & " FacProveedores.numTotalImporte, " _
            & " FacProveedores.numTotalIva, " _
            & " FacProveedores.numTotalFactura, " & vbCrLf _
            & "                CajaMovi.numImporte, " _
            & " CajaMovi.strFormaPago, " _
            & " ResumenIva.Iva1, " _
            & " FacProveedores.strSuDocumento, " _
            & " FacProveedores.strNifCif, " _
            & " Proveedores.bolPersonalEmp, FacProveedores.numPorIrpf, " & vbCrLf _
            & "                FacProveedores.numImporteIrpf" _
            & " FROM CajaMovi INNER JOIN VtosProveedores ON " _
            & " CajaMovi.strNumRecibo = " _
            & " VtosProveedores.strNumRecibo INNER JOIN FacProveedores ON " _
            & " VtosProveedores.strNumFactura = " _
            & " FacProveedores.strNumFactura INNER JOIN" _
            & " ResumenIva ON " _
            & " FacProveedores.strNumFactura = " _
            & " ResumenIva.strNumDocumento LEFT OUTER JOIN Proveedores ON " _
            & " FacProveedores.numCdProvedor = " _
            & " Proveedores.numCdProveedor "

        Dim sEmpresa As String
        ' chkEmpresa selects suppliers with bolPersonalEmp = 1. When it is unchecked, only
        ' bolPersonalEmp = 0 is kept, so each run shows one kind of supplier.
        If chkEmpresa.Checked = True Then : sEmpresa = " AND Proveedores.bolPersonalEmp = 1 " : Else : sEmpresa = " AND Proveedores.bolPersonalEmp = 0 " : End If
        ' All cash boxes have the same meaning as on the sales side. bolPago = 1 restricts the
        ' rows to payment movements.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then     '                    ' Verificamos si TODAS LAS CAJAS
            Sql = Sql & " WHERE CajaMovi.bolPago = 1" & FiltroFechas & sEmpresa & " AND ResumenIva.strTipoDocumento = 'Fac Com' ORDER BY fecFechaDoc ASC"
        Else
            Sql = Sql & " WHERE CajaMovi.bolPago = 1 AND strCdCaja=" & slueCajas.EditValue & FiltroFechas & sEmpresa & " AND ResumenIva.strTipoDocumento = 'Fac Com' ORDER BY fecFechaDoc ASC"
        End If

        ' Compras fills the dtCompras field and returns that same table, so this assignment does
        ' not replace the bound instance.
        dtCompras = Compras(Sql)

        grdComprasView.GroupSummary.Clear()    '                         ' Borra Posibles Totales de Grupo Anteriores     

        ' The GRIDView variant of the group-sum helper is used here because grdComprasView is a
        ' plain GridView, not the banded view of the sales grid.
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "nIVA", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Footer summaries are cleared before adding new ones, so reloads do not duplicate them.
        grdComprasView.Columns("numTotalImporte").Summary.Clear()         '          ' Borra Posibles Totales al Pie Anteriores
        grdComprasView.Columns("numTotalIva").Summary.Clear()
        grdComprasView.Columns("numTotalFactura").Summary.Clear()
        grdComprasView.Columns("numImporte").Summary.Clear()
        grdComprasView.Columns("nIVA").Summary.Clear()

        '                                                                           ' AÑADE Sumatorio al pie de la rejilla
        grdComprasView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdComprasView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdComprasView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdComprasView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdComprasView.Columns("nIVA").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nIVA", "{0:c2}")})

        ' Only the two ID columns are hidden here. strCdCaja stays visible on this page.
        grdComprasView.Columns("numIdCaja").Visible = False         '                          ' Ocultamos Columnas en la Rejilla, el ID, nada más.
        grdComprasView.Columns("numID").Visible = False
        grdComprasView.OptionsView.ShowFooter = True

        ' The table is bound after the summaries are set up. Because it is the same instance that
        ' Compras refilled, the grid shows the new rows.
        grdCompras.DataSource = dtCompras

        ' Page 1 of NavigationFrame1 holds the purchases grid.
        NavigationFrame1.SelectedPageIndex = 1

        ' With all cash boxes shown, the purchases are grouped by cash box through the same lookup
        ' and grouping calls used on the sales page.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then     '                    ' Si estamos en Todas las Cajas, agrupamos los movimientos por Caja
            Sql = "SELECT numCodigo, strNombre FROM Cajas"   '                                    ' Añade la Columna Oculta "ID del SLUE Buscado."
            objDesignerGridBand.LlenarSlueEnGridView(Sql, grdComprasView, "numCodigo", "Código", 80, "strNombre", "Caja", 150, "strCdCaja", False, False, False, "", "", 0, 0, 0)
            objFunciones.CrearGrupoGRIDView(grdCompras, grdComprasView, "strCdCaja", True, 1)
            grdComprasView.ExpandAllGroups()

        End If

        ' Mirrors the sales button logic: Compras is marked active and Ventas is reset for the
        ' Calmness or Sharpness palette only.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then nbVentas.Appearance.BackColor = Color.WhiteSmoke : nbVentas.Appearance.ForeColor = Color.Black
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then nbVentas.Appearance.BackColor = Color.Transparent : nbVentas.Appearance.ForeColor = Color.White
        nbCompras.Appearance.BackColor = Color.LimeGreen : nbCompras.Appearance.ForeColor = Color.White

        CerrarFrmEspere()   ' Cierra el Formulario de Espera
    End Sub

    ''' <summary>
    ''' Runs the given SQL, computes the VAT share of each payment from its Iva1 rate, and appends
    ''' one row per result row to dtCompras, which it returns. With no result rows the table comes
    ''' back empty, because it was cleared first.
    ''' </summary>
    Private Function Compras(ByVal Sql As String) As DataTable
        dtCompras.Clear()      '                                    ' Limpiamos los Registro Previos de Datos
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(Sql)
        Dim myRow As DataRow, nIVA As Single

        If dtDatos.Rows.Count > 0 Then   '                                                 ' CARGA dssListado con los Datos 
            myRow = dtDatos.Rows(0)
            ' nIVA is reset for every row, so a rate missing from the Select, for example 7,
            ' leaves it at 0 instead of carrying over the previous row's value.
            For Each myRow In dtDatos.Rows
                '                                                                  ' Calculamos el IVA SI NO es EXENTO DE IVA 
                nIVA = 0
                ' For rates 4, 5, 10 and 21 with no IRPF, VAT is back-calculated from the amount
                ' paid: 110 at 10% gives 110 - 110/1.1 = 10, and 104 at 4% gives 4. When
                ' numImporteIrpf is not 0, the invoice's numTotalIva is taken as it stands. nIVA
                ' is a Single, so its decimals are those of single precision.
                Select Case myRow("Iva1")
                    Case 4 : If myRow("numImporteIrpf") = 0 Then : nIVA = myRow("numImporte") - (myRow("numImporte") / 1.04) : Else : nIVA = myRow("numTotalIva") : End If
                    Case 5 : If myRow("numImporteIrpf") = 0 Then : nIVA = myRow("numImporte") - (myRow("numImporte") / 1.05) : Else : nIVA = myRow("numTotalIva") : End If
                    Case 10 : If myRow("numImporteIrpf") = 0 Then : nIVA = myRow("numImporte") - (myRow("numImporte") / 1.1) : Else : nIVA = myRow("numTotalIva") : End If
                    Case 21 : If myRow("numImporteIrpf") = 0 Then : nIVA = myRow("numImporte") - (myRow("numImporte") / 1.21) : Else : nIVA = myRow("numTotalIva") : End If
                    Case 0 : nIVA = 0
                End Select
                ' Values are added by position and must follow the column order of the array in
                ' Load. The computed nIVA goes in the sixteenth place, between numImporte and
                ' Iva1.
                dtCompras.Rows.Add(myRow("numID"), myRow("numIdCaja"), myRow("strCdCaja"), myRow("fecFechaCaja"), myRow("strNumRecibo"), myRow("strNumFactura"), myRow("strSuDocumento"), myRow("fecFecha"), myRow("numCdProvedor"), myRow("strNomProve"), myRow("strNifCif"), myRow("numTotalImporte"), myRow("numTotalIva"), myRow("numTotalFactura"), myRow("numImporte"), nIVA, myRow("Iva1"), myRow("strFormaPago"))
            Next

        End If
        ' Returns the field itself, not a copy, which is why the caller's assignment back to
        ' dtCompras is harmless.
        Return dtCompras

    End Function

    ''' <summary>
    ''' Marks numImporte yellow when the amount paid differs from the invoice total after Math.Round
    ''' to 2 places. 121.004 and 121.00 both round to 121.00, so they count as equal and no colour
    ''' is applied. Math.Round rounds half to even by default, so 0.125 becomes 0.12.
    ''' </summary>
    Private Sub grdComprasView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdComprasView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If Math.Round(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotalFactura")), 2) <> Math.Round(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")), 2) Then
            If e.Column.FieldName = "numImporte" Then : e.Appearance.BackColor = Color.Yellow : e.Appearance.ForeColor = Color.Black : e.Appearance.FontStyleDelta = FontStyle.Regular : End If
        End If
    End Sub

    ''' <summary>
    ''' Re-expands the purchase groups, for example after regrouping by VAT rate collapses them.
    ''' </summary>
    Private Sub cmdExpandir_Click(sender As Object, e As EventArgs) Handles cmdExpandir.Click
        grdComprasView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Groups the purchase grid by the Iva1 rate, with the same arguments used for the cash-box
    ''' grouping, so the group sums show the totals per VAT rate.
    ''' </summary>
    Private Sub cmdAgruparTipoIva_Click(sender As Object, e As EventArgs) Handles cmdAgruparTipoIva.Click
        objFunciones.CrearGrupoGRIDView(grdCompras, grdComprasView, "Iva1", True, 1)
    End Sub
End Class
