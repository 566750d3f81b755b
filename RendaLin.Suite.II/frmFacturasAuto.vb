' Facturación de los artículos asignados a los clientes (ClientesArticulos): por cada cliente con
' artículos vigentes en el mes elegido se crea una factura de venta con sus vencimientos y su
' asiento. La fianza se factura una sola vez y lo anual una vez por año; un cliente ya facturado
' ese mes (strInfo de la factura) no vuelve a salir.
Public Class frmFacturasAuto
    ''' <summary>
    ''' Loading and invoicing share dtArticulos: btnCargar fills it with the month's eligible
    ''' assignment lines, and btnFacturar takes the rows whose bolSelected is True, groups them by
    ''' customer and calls CrearFactura once per customer. CrearFactura writes the detail lines and
    ''' marks deposit and annual rows, then writes the header tagged with MarcaMes, then the totals,
    ''' due dates, accounting entry and change log. The grid is reloaded at the end, so customers
    ''' just invoiced drop out because their header now carries the same tag.
    ''' </summary>
    Private dtArticulos As DataTable

    Private Sub frmFacturasAuto_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboMes.Properties.Items.AddRange({"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        cboMes.SelectedIndex = Now.Month - 1
        txtAño.EditValue = Now.Year
        dtFecha.EditValue = Now.Date
        txtSerie.Text = "A"
    End Sub

    ''' <summary>
    ''' This text ties an invoice to its month. For example, MARZO (index 2) gives "03/" followed by
    ''' the year. It is stored in strInfo and compared on load, so changing its format would let
    ''' customers who are already invoiced appear again.
    ''' </summary>
    Private Function MarcaMes() As String
        Return "Facturación Artículos " & Format(cboMes.SelectedIndex + 1, "00") & "/" & CInt(txtAño.EditValue)
    End Function

    Private Sub btnCargar_Click(sender As Object, e As EventArgs) Handles btnCargar.Click
        ' @p0 is the first day of the month and @p1 the last, since AddMonths(1).AddDays(-1) also
        ' handles February. An assignment is kept when its period overlaps the month, and a null
        ' start or end leaves that side open. Annual rows whose numAño has reached @p2 are
        ' skipped.
        Dim dIni As New Date(CInt(txtAño.EditValue), cboMes.SelectedIndex + 1, 1)
        dtArticulos = ConMarca(TablaPar("SELECT ca.numID, ca.numCdCliente, c.strNombre, ca.numCdAlmacen, ca.strReferencia, ca.strDescripcion, ca.numPrecio, t.numTpcIva AS numTipoIVA, ca.bAlquiler, ca.bFianza, ca.bolAnual " &
            "FROM ClientesArticulos ca INNER JOIN Clientes c ON c.numCdCliente=ca.numCdCliente LEFT JOIN Articulos a ON a.strReferencia=ca.strReferencia LEFT JOIN TiposIva t ON t.numCodigo=a.numCdTipoIva " &
            "WHERE (ca.fFechaInicio IS NULL OR ca.fFechaInicio<=@p1) AND (ca.fFechaFin IS NULL OR ca.fFechaFin>=@p0) " &
            "AND NOT (ISNULL(ca.bFianza,0)=1 AND ISNULL(ca.bFacturada,0)=1) AND NOT (ISNULL(ca.bolAnual,0)=1 AND ISNULL(ca.numAño,0)>=@p2) " &
            "AND NOT EXISTS (SELECT strNumFactura FROM FacClientes f WHERE f.numCdCliente=ca.numCdCliente AND f.strInfo=@p3) ORDER BY ca.numCdCliente, ca.numIdGrupo, ca.numID",
            dIni, dIni.AddMonths(1).AddDays(-1), dIni.Year, MarcaMes()), True)
        GridArticulos.DataSource = dtArticulos
    End Sub

    Private Sub btnFacturar_Click(sender As Object, e As EventArgs) Handles btnFacturar.Click
        If dtArticulos Is Nothing OrElse Not IsDate(dtFecha.EditValue) Then Exit Sub
        ' These push a tick that is still being edited into dtArticulos before bolSelected is
        ' read.
        GridArticulosView.CloseEditor()
        GridArticulosView.UpdateCurrentRow()
        If Not ControlLicencia() Then Exit Sub
        ' Each distinct customer code among the ticked rows becomes exactly one invoice.
        Dim aClientes = dtArticulos.AsEnumerable().Where(Function(r) CBool(r("bolSelected"))).Select(Function(r) CLng(r("numCdCliente"))).Distinct().ToList()
        If aClientes.Count = 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Crear " & aClientes.Count & " Facturas de los Artículos Marcados?", False, True, False, "", "") <> vbYes Then Exit Sub
        lstProcesos.Items.Clear()
        For Each nCli As Long In aClientes
            Dim aLineas() As DataRow = dtArticulos.Select("bolSelected=True AND numCdCliente=" & nCli)
            lstProcesos.Items.Add("Factura " & CrearFactura(nCli, aLineas, CDate(dtFecha.EditValue)) & " - " & aLineas(0)("strNombre"))
            Application.DoEvents()
        Next
        ' The reload shows only what is still pending after invoicing.
        btnCargar.PerformClick()
    End Sub

    Private Function CrearFactura(ByVal nCli As Long, ByVal aLineas() As DataRow, ByVal fFecha As Date) As String
        Dim rCli As DataRow = TablaPar("SELECT * FROM Clientes WHERE numCdCliente=@p0", nCli).Rows(0)
        Dim sSerie As String = If(txtSerie.Text = "", "A", txtSerie.Text)
        ' The number comes from a counter named with the invoice year and series, so each year and
        ' series counts on its own.
        Dim sFac As String = objFunciones.ComponerNumeroDoc(sSerie, fFecha.Year, objFunciones.Contador("FACTURAVENTAS" & fFecha.Year, sSerie))
        For Each r As DataRow In aLineas
            ' One counter value is both the row id and nNumLineaDocumento (@p0 twice). Quantity,
            ' rental days and coefficient are fixed at 1, so importe and total equal the price.
            ' The VAT is price times rate over 100, so 100 at 21 gives 21.
            Dim nId As Long = objFunciones.Contador("ContadorLineasDocs", "A")
            Dim nPrecio As Double = objFunciones.QuitarNuloN(r("numPrecio"))
            EjecutarPar("INSERT INTO ConFacClientes (nIdConFacCliente, strNumFactura, nNumLineaDocumento, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numPrecio, numImporte, numTipoIVA, strSerie, fecFecha, fecFechaInicio, fecFechaFin, numDiasAlq, numCoeficiente, numTotal, numIva) " &
                        "VALUES (@p0, @p1, @p0, @p2, @p3, @p4, 1, @p5, @p5, @p6, @p7, @p8, @p8, @p8, 1, 1, @p5, @p5*@p6/100)",
                        nId, sFac, r("strReferencia"), r("strDescripcion"), objFunciones.QuitarNuloN(r("numCdAlmacen")), nPrecio, objFunciones.QuitarNuloN(r("numTipoIVA")), sSerie, fFecha)
            ' Deposit rows get bFacturada and the MM/yyyy month, so they are never loaded again.
            ' Annual rows record the year and are skipped until the next one. Other rows are left
            ' unchanged.
            EjecutarPar("UPDATE ClientesArticulos SET bFacturada=CASE WHEN bFianza=1 THEN 1 ELSE bFacturada END, strMesFactuFianza=CASE WHEN bFianza=1 THEN @p1 ELSE strMesFactuFianza END, " &
                        "numAño=CASE WHEN bolAnual=1 THEN @p2 ELSE numAño END WHERE numID=@p0", r("numID"), Format(fFecha, "MM/yyyy"), fFecha.Year)
        Next
        ' bolAlquiler is set when any line has a nonzero bAlquiler.
        EjecutarPar("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, fecFechaSolicitud, fecFechaEntrega, numCdCliente, strNomCliente, strNifCif, numCdRepresentante, numCdFormaPago, " &
                    "numCdTransportista, strRegiIva, numTipoIva, numIdDomEnvio, numCdCtaBancaria, numTarifa, bolMonoIva, strIdOperario, Hora, strInfo, bolAlquiler) " &
                    "VALUES (@p0, @p1, @p2, @p2, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18)",
                    sFac, sSerie, fFecha, nCli, rCli("strNombre"), rCli("strNif"), rCli("numCdRepresentante"), rCli("numCdFormaPago"), rCli("numCdTransportista"), rCli("strRegiIva"),
                    rCli("numTipoIva"), rCli("numCdDomiEnvio"), rCli("numCdCtaBancaria"), rCli("numTarifa"), rCli("bolMonoIva"), objFunciones.Usuario, Now, MarcaMes(),
                    aLineas.Any(Function(r) objFunciones.QuitarNuloN(r("bAlquiler")) <> 0))

        ' The summary reads the lines inserted above, so it must run after them. Its totals fill
        ' the header and feed the due dates and the accounting entry.
        Dim ctlIvaTotales As New ctlResumenIva
        ctlIvaTotales.CalcularResumenIva("numTotalFactura", "Fac Ven", sFac, "FacClientes", "ConFacClientes", "strNumFactura", 0, False, 0, 0, 0, 0, False, "numPrecio", 0, 0, 0, False, 0)
        EjecutarPar("UPDATE FacClientes SET numImpBruto=@p1, numTotalImporte=@p2, numTotalIva=@p3, numTotalFactura=@p4 WHERE strNumFactura=@p0",
                    sFac, ctlIvaTotales.TotalBruto, ctlIvaTotales.BaseImponible, ctlIvaTotales.TotalIva, ctlIvaTotales.TotalDocumento)
        GeneraVencimientos("VtosClientes", objFunciones.QuitarNuloN(rCli("numCdFormaPago")), 0, 0, 0, sFac, ctlIvaTotales.TotalDocumento, fFecha, nCli,
                           objFunciones.QuitarNulo(rCli("strNombre")), objFunciones.QuitarNuloN(rCli("numCdCtaBancaria")))
        AsientoFacturaVenta(sFac, nCli, objFunciones.QuitarNulo(rCli("strNombre")), objFunciones.QuitarNuloN(rCli("numTipoIva")), objFunciones.QuitarNulo(rCli("strRegiIva")),
                            ctlIvaTotales.txtImpRetencion.EditValue, ctlIvaTotales.txtImpRecargoFin.EditValue, ctlIvaTotales.txtImpDtoComer.EditValue, fFecha, ctlIvaTotales.Portes)
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", sFac, "ALTA" & vbNewLine & MarcaMes() & vbNewLine & objFunciones.QuitarNulo(rCli("strNombre")))
        Return sFac
    End Function
End Class
