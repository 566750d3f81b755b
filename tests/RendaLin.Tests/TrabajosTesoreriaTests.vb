' Drives the desktop program's accounting, tax and treasury windows end to end and checks what
' they write to the database, the screen or export files. Each test first seeds rows with the
' shared Programa's Sql under its own numeric code range so the tests do not see each other's
' data. It then opens a window from a ribbon button with EnVentana and works it inside the
' callback. Windows the program opens later are handled by callbacks registered beforehand with
' Cuando. Assertions run either inside the callback, on the window's grids, or afterwards on
' tables and files.
Imports DevExpress.XtraEditors
Imports RendaLin.Suite.II

' Accounting, tax and treasury jobs run from the ribbon through their windows' fields and buttons, checked on
' the database or on screen.
<Collection("Programa")>
Public Class TrabajosTesoreriaTests
    ''' <summary>
    ''' Shared through the "Programa" collection fixture, so every test in the class works against
    ''' the same running program and database.
    ''' </summary>
    Private ReadOnly p As Programa

    ''' <summary>
    ''' Receives the collection fixture; if no main window is open yet, it enters the program first
    ''' so each test starts at the ribbon.
    ''' </summary>
    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ''' <summary>
    ''' Finds a named DevExpress editor anywhere in the form and converts its EditValue to Double;
    ''' CDbl of a Nothing value yields 0, so an empty field reads as zero.
    ''' </summary>
    Private Shared Function Valor(f As Control, sCampo As String) As Double
        Return CDbl(Programa.Buscar(Of BaseEdit)(f, sCampo).EditValue)
    End Function

    ' Two invoices of a year (2013), with its customer or supplier; sTabla FacClientes or FacProveedores.
    Private Sub Facturas(sTabla As String, nCodigo As Integer, ParamArray aFacturas() As Object)
        ' The table name chooses the whole path: any value other than "FacClientes" is treated as
        ' the supplier side.
        Dim bCli = sTabla = "FacClientes"
        ' Creates the customer or supplier, with its payment method code equal to nCodigo, so the
        ' caller must insert that FormasPago row when the window needs it. The ledger account is
        ' the prefix plus the code padded to five digits, so 13010 gives "43013010" or "40013010",
        ' the subaccounts the later journal assertions query.
        p.Sql(If(bCli, "INSERT INTO Clientes (numCdCliente, strNombre, strNif, strEmail, strCtaContable, numCdFormaPago) VALUES (@p0, @p1, 'B' + @p1, @p2, @p3, @p0)",
                 "INSERT INTO Proveedores (numCdProveedor, strNombre, strNif, strEmail, strCtaContable, numCdFormaPago) VALUES (@p0, @p1, 'B' + @p1, @p2, @p3, @p0)"),
              nCodigo, "Nombre " & nCodigo, "c" & nCodigo & "@ejemplo.local", If(bCli, "430", "400") & nCodigo.ToString("00000"))
        ' aFacturas is read in triples (number, date, base); a length that is not a multiple of
        ' three makes the last triple index past the end.
        For i = 0 To aFacturas.Length - 1 Step 3
            ' Every invoice gets 21% VAT and a total of base × 1.21; suppliers also carry a 15%
            ' withholding (base × 0.15), customers none. The supplier table's column is spelt
            ' numCdProvedor.
            p.Sql("INSERT INTO " & sTabla & " (strNumFactura, strSerie, fecFecha, " & If(bCli, "numCdCliente, strNomCliente", "numCdProvedor, strNomProve") &
                  ", numCdFormaPago, strRegiIva, numTotalImporte, numTotalIva, " & If(bCli, "numImpRectencion", "numImporteIrpf") & ", numTotalFactura) VALUES (@p0, 'A', @p1, @p2, @p3, @p2, 'General', @p4, @p4 * 0.21, @p5, @p4 * 1.21)",
                  aFacturas(i), aFacturas(i + 1), nCodigo, "Nombre " & nCodigo, aFacturas(i + 2), If(bCli, 0, aFacturas(i + 2) * 0.15))
            ' Adds the single 21% VAT summary line the accounting jobs read; a test can delete it
            ' to model an invoice without a summary.
            p.Sql("INSERT INTO ResumenIva (strNumDocumento, strTipoDocumento, Base1, Iva1, ImpoIva1, TotalBase1) VALUES (@p0, @p1, @p2, 21, @p2 * 0.21, @p2 * 1.21)",
                  aFacturas(i), If(bCli, "Fac Ven", "Fac Com"), aFacturas(i + 2))
        Next
    End Sub

    ' Facturas sin vencimientos: a start date after the end is refused; the marked invoices of the period get
    ' their dues and their journal entry, and leave the list.
    <Fact>
    Public Sub LasFacturasSinVencimientosRecibenSusVencimientos()
        ' One due, so each invoice becomes exactly one receipt for its whole total.
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (13010, 'CONTADO 13010', 1, '0')")
        ' Totals are 100 × 1.21 = 121 and 200 × 1.21 = 242, together 363, the figure asserted for
        ' both the dues and the journal.
        Facturas("FacClientes", 13010, "A013010", New Date(2013, 5, 2), 100, "A013011", New Date(2013, 5, 3), 200)
        p.EnVentana(Of frmFacturasSinVtos)("btnFacturasSinVtos",
            Sub(f)
                ' Start after end, to trigger the date-range message before any selection happens.
                f.dtDeFecha.EditValue = New Date(2013, 6, 1) : f.dtAFecha.EditValue = New Date(2013, 5, 1)
                Programa.Clic(f, "cmdSeleccionar", False)
                Assert.Contains("La Fecha Inicial no puede ser Mayor a la fecha Final", p.Mensajes)
                f.dtDeFecha.EditValue = New Date(2013, 5, 1) : f.dtAFecha.EditValue = New Date(2013, 5, 31)
                Programa.Clic(f, "cmdSeleccionar", False)
                ' Only this test's customer is ticked, so other invoices without dues that are
                ' left in the shared database are not generated.
                For Each r As DataRow In CType(f.CtlDocumentosII1.GridControl.DataSource, DataTable).Select("numCdCliente=13010")
                    r("bolSelected") = True
                Next
                Programa.Clic(f, "cmdGenerar", False)
                ' After generation the same filter on the grid's table must come back empty,
                ' proving the window reloaded its list.
                Assert.Empty(CType(f.CtlDocumentosII1.GridControl.DataSource, DataTable).Select("numCdCliente=13010"))
            End Sub)
        Assert.Equal(363.0, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM VtosClientes WHERE numCdCliente=13010")), 2)
        ' Both invoices are flagged as having receipts.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE numCdCliente=13010 AND bolRecibos=1")))
        ' The customer's subaccount is debited with the full totals, 121 + 242.
        Assert.Equal(363.0, CDbl(p.Sql("SELECT SUM(EURODEBE) FROM XDiario WHERE SUBCTA='43013010' AND TABLA='FacClientes'")), 2)
    End Sub

    ' Facturas sin vencimientos, customer and supplier side, with one invoice of each that has no VAT summary (as an
    ' invoice made from delivery notes): the other gets its journal entry, and the one without a summary none.
    <Fact>
    Public Sub LaFacturaSinResumenDeIvaNoDetieneLosVencimientos()
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (13015, 'CONTADO 13015', 1, '0')")
        Facturas("FacClientes", 13015, "A013015", New Date(2013, 5, 2), 100, "A013016", New Date(2013, 5, 3), 200)
        ' Same numbers on the supplier side, under its own "P" invoice numbers.
        Facturas("FacProveedores", 13015, "P013015", New Date(2013, 5, 2), 100, "P013016", New Date(2013, 5, 3), 200)
        ' Removes the VAT summary of the second invoice on each side, the 200 one.
        p.Sql("DELETE FROM ResumenIva WHERE strNumDocumento IN ('A013016', 'P013016')")
        p.EnVentana(Of frmFacturasSinVtos)("btnFacturasSinVtos",
            Sub(f)
                f.dtDeFecha.EditValue = New Date(2013, 5, 1) : f.dtAFecha.EditValue = New Date(2013, 5, 31)
                ' Index 0 lists customers and index 1 suppliers, each paired with the key column
                ' used to tick that side's rows.
                For Each o In {({0, "numCdCliente"}), ({1, "numCdProvedor"})}
                    f.rgOptions.SelectedIndex = CInt(o(0))
                    ' Each pass selects again, so the grid holds the chosen side before rows are
                    ' ticked and generated.
                    Programa.Clic(f, "cmdSeleccionar", False)
                    For Each r As DataRow In CType(f.CtlDocumentosII1.GridControl.DataSource, DataTable).Select(o(1) & "=13015")
                        r("bolSelected") = True
                    Next
                    Programa.Clic(f, "cmdGenerar", False)
                Next
            End Sub)
        ' Only the 100 invoice is posted: 100 × 1.21 = 121 debited to the customer.
        Assert.Equal(121.0, CDbl(p.Sql("SELECT SUM(EURODEBE) FROM XDiario WHERE SUBCTA='43013015' AND TABLA='FacClientes'")), 2)
        ' The supplier is credited with total less withholding: 121 − 15 = 106.
        Assert.Equal(106.0, CDbl(p.Sql("SELECT SUM(EUROHABER) FROM XDiario WHERE SUBCTA='40013015' AND TABLA='FacProveedores'")), 2)
        ' Neither invoice without a summary leaves any journal line.
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM XDiario WHERE sDOCUMENTO IN ('A013016', 'P013016')")))
    End Sub

    ' Diario: all entries (an invoice's and a manual one) are listed; the invoices' option lists the invoice's
    ' alone; a title changed in the grid is saved; a posted cash entry deleted with the Delete key is un-posted
    ' with its cash movement.
    <Fact>
    Public Sub ElDiarioMuestraLosAsientosDeFacturasYManuales()
        ' Two balanced entries: 13020 as an invoice entry (121 debit and credit) and 13021 as a
        ' manual one (50), all sharing one concept so the grid can be filtered on it.
        For Each a In {({13020, "FacClientes", "43013020", "121", "0"}), ({13020, "FacClientes", "70000000", "0", "121"}), ({13021, "Manual", "57000000", "50", "0"}), ({13021, "Manual", "70000000", "0", "50"})}
            p.Sql("INSERT INTO XDiario (ASIEN, FECHA, sDOCUMENTO, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, sCLAVE, TABLA) VALUES (@p0, @p1, 'D13020', @p2, 'Titulo', 'Diario 13020', @p3, @p4, 0, 'A', @p5)",
                  a(0), New Date(2013, 7, 1), a(2), CDbl(a(3)), CDbl(a(4)), a(1))
        Next
        p.EnVentana(Of frmDiario)("btnDiario",
            Sub(f)
                ' The option group is set before the list button, because the buttons read it when
                ' they load.
                Programa.Buscar(Of RadioGroup)(f, "rgOpciones").SelectedIndex = 0
                f.aceTodos.PerformClick()
                Dim dt = Programa.Tabla(f, "grdAsientos")
                Assert.Equal(4, dt.Select("CONCEPTO='Diario 13020'").Length)
                ' The debits under the shared concept add up to 121 + 50 = 171.
                Assert.Equal(171.0, CDbl(dt.Compute("SUM(EURODEBE)", "CONCEPTO='Diario 13020'")))
                f.aceFacturasV.PerformClick()
                dt = Programa.Tabla(f, "grdAsientos")
                ' The invoices' option keeps only the two lines of entry 13020.
                Assert.Equal(2, dt.Select("CONCEPTO='Diario 13020'").Length)
                Dim v = f.grdAsientosView
                ' Editing the cell through the view is what has to reach the database, since the
                ' title is checked afterwards with SQL.
                v.SetRowCellValue(v.LocateByValue("SUBCTA", "43013020"), "TITULO", "Cliente 13020")
                ' A cash entry already marked as posted (BOLTRAS 1), with its cash movement also
                ' marked as posted, so deleting it has something to undo.
                p.Sql("INSERT INTO XDiario (ASIEN, FECHA, sDOCUMENTO, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, sCLAVE, TABLA) VALUES (13022, @p0, 'R13022', '57000000', 'Caja', 'Caja 13022', 30, 0, 1, 'A', 'CajaMovi')", New Date(2013, 7, 2))
                p.Sql("INSERT INTO CajaMovi (numID, numCodigo, strCuentaConta, strNumRecibo, numImporte, bolContabilizado) VALUES (13022, 13022, '57000000', 'R13022', 30, 1)")
                Programa.Buscar(Of RadioGroup)(f, "rgOpciones").SelectedIndex = 1
                ' Option 1 and the cash list are chosen so the new entry appears in the grid to be
                ' focused.
                f.aceCaja.PerformClick()
                v.FocusedRowHandle = v.LocateByValue("sDOCUMENTO", "R13022")
                ' Raises the grid's protected OnKeyDown by reflection with the Delete key, on the
                ' inner DataGridView the grid control hosts, as a keypress would.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grdAsientos.Controls.OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Delete)})
            End Sub)
        Assert.Equal("Cliente 13020", CStr(p.Sql("SELECT TITULO FROM XDiario WHERE ASIEN=13020 AND SUBCTA='43013020'")))
        ' The delete clears the entry's posted mark instead of removing it, and the cash movement
        ' is un-posted too.
        Assert.Equal(0, CInt(p.Sql("SELECT BOLTRAS FROM XDiario WHERE ASIEN=13022")))
        Assert.Equal(0, CInt(p.Sql("SELECT bolContabilizado FROM CajaMovi WHERE strNumRecibo='R13022'")))
    End Sub

    ' Modelo 111: the withholdings of the year's supplier invoices by quarter; a year before 2000 goes back to this year.
    <Fact>
    Public Sub ElModelo111SumaLasRetencionesPorTrimestre()
        ' First-quarter base 100 and second-quarter base 200, each with a 15% withholding from
        ' Facturas.
        Facturas("FacProveedores", 13030, "P013030", New Date(2013, 2, 10), 100, "P013031", New Date(2013, 5, 10), 200)
        p.EnVentana(Of frmMod111)("btn111",
            Sub(f)
                Dim txtAño = Programa.Buscar(Of BaseEdit)(f, "txtAño")
                txtAño.EditValue = 1999
                ' The year is checked when the field loses focus, so the protected OnLostFocus is
                ' invoked by reflection to run that check.
                GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txtAño, {EventArgs.Empty})
                Assert.Equal(Now.Year, CInt(txtAño.EditValue))
                txtAño.EditValue = 2013
                f.nbFiltro.PerformClick()
                ' Quarter fields are indexed from 0: first quarter 100 × 0.15 = 15, second 200 ×
                ' 0.15 = 30.
                Assert.Equal(15.0, Valor(f, "txtIrpf0"), 2)
                Assert.Equal(30.0, Valor(f, "txtIrpf1"), 2)
                ' Purchase totals across the two quarters: 121 + 242 = 363.
                Assert.Equal(363.0, Valor(f, "txtTotCom0") + Valor(f, "txtTotCom1"), 2)
            End Sub)
    End Sub

    ' Listado de documentos (IVA repercutido y soportado): a start date after the end is refused; the period's
    ' invoices of the chosen customers or suppliers are listed with their VAT, and the suppliers' payments too.
    <Fact>
    Public Sub ElListadoDeIvaMuestraLasFacturasDelPeriodo()
        Facturas("FacClientes", 13040, "A013040", New Date(2013, 8, 1), 100, "A013041", New Date(2013, 8, 2), 300)
        Facturas("FacProveedores", 13040, "P013040", New Date(2013, 8, 1), 50, "P013041", New Date(2013, 8, 2), 150)
        ' The same window is opened twice, once per ribbon button, for VAT charged and VAT paid.
        For Each sBoton In {"btnIvaRepercutido", "btnIvaSoportado"}
            p.EnVentana(Of frmListadoDocumentos)(sBoton,
                Sub(f)
                    f.dtDeFecha.EditValue = New Date(2013, 9, 1) : f.dtAFecha.EditValue = New Date(2013, 8, 31)
                    For Each slue In {f.slueDeCliente, f.slueACliente}
                        ' The popup is opened and closed around the assignment, as a user choosing
                        ' from the lookup would, so both ends of the range are this test's
                        ' customer or supplier.
                        slue.ShowPopup() : slue.EditValue = "Nombre 13040" : slue.ClosePopup()
                    Next
                    ' Option 0 lists the invoices.
                    f.RadioGroup1.SelectedIndex = 0
                    Programa.Clic(f, "btnFiltrar", False)
                    Assert.Contains("La Fecha Inicial no puede ser Mayor a la Fecha Final", p.Mensajes)
                    f.dtDeFecha.EditValue = New Date(2013, 8, 1)
                    Programa.Clic(f, "btnFiltrar", False)
                    Dim dt = Programa.Tabla(f, "gridDatos")
                    Assert.Equal(2, dt.Rows.Count)
                    ' VAT charged is 100 × 0.21 + 300 × 0.21 = 84; VAT paid is 50 × 0.21 + 150 ×
                    ' 0.21 = 42.
                    Assert.Equal(If(sBoton = "btnIvaRepercutido", 84.0, 42.0), CDbl(dt.Compute("SUM(Iva)", "")), 2)
                    If sBoton = "btnIvaSoportado" Then
                        ' A due of half the first supplier invoice's total (60.5 of 60.5 × 2 =
                        ' 121) and a cash payment for it, added only on the supplier pass.
                        p.Sql("INSERT INTO VtosProveedores (strNumRecibo, strNumFactura, numCdProveedor, strNombre, fecFechaVto, numImporteVto) VALUES ('P013040/1', 'P013040', 13040, 'Nombre 13040', @p0, 60.5)", New Date(2013, 8, 5))
                        p.Sql("INSERT INTO CajaMovi (numID, numIdCaja, strCdCaja, numCodigo, strNombre, strCuentaConta, fecFechaCaja, fecFechaDoc, strNumRecibo, numImporte, bolPago, bolCobro, bolDirecto, strFormaPago) VALUES (13040, 1, '1', 13040, 'Nombre 13040', '40013040', @p0, @p0, 'P013040/1', 60.5, 1, 0, 0, 'Efectivo')", New Date(2013, 8, 5))
                        ' Option 5 lists collections and payments, read from the payments grid.
                        f.RadioGroup1.SelectedIndex = 5
                        Programa.Clic(f, "btnFiltrar", False)
                        Assert.Equal(60.5, CDbl(Programa.Tabla(f, "grdCobrosPagos").Compute("SUM(numImporte)", "")), 2)
                    End If
                End Sub)
        Next
    End Sub
    ' Modelo 347: the year's customers over 3.005,06 with their quarters (the one under it and the one at it are not
    ' listed, a large total keeps its cents); the marked customer is mailed the model and written to the tax file as a
    ' sale (key B).
    <Fact>
    Public Sub ElModelo347ListaLosClientesYLesEnviaElModelo()
        ' Customer 13050: 2000 × 1.21 = 2420 in the first quarter and 1000 × 1.21 = 1210 in the
        ' third, 3630 in all, which is over the threshold.
        Facturas("FacClientes", 13050, "A013050", New Date(2013, 2, 1), 2000, "A013051", New Date(2013, 8, 1), 1000)
        ' Customer 13051 adds up to 1210 + 1210 = 2420, under the threshold.
        Facturas("FacClientes", 13051, "A013052", New Date(2013, 2, 1), 1000, "A013053", New Date(2013, 8, 1), 1000)
        Facturas("FacClientes", 13052, "A013054", New Date(2013, 2, 1), 2483.52)
        Facturas("FacClientes", 13053, "A013055", New Date(2013, 2, 1), 102030.4)
        ' Forces customer 13052's total to exactly the threshold, which must not be listed, so the
        ' limit is strictly greater than.
        p.Sql("UPDATE FacClientes SET numTotalFactura=3005.06 WHERE strNumFactura='A013054'")
        ' A six-figure total to check that cents survive in the quarter and the total.
        p.Sql("UPDATE FacClientes SET numTotalFactura=123456.78 WHERE strNumFactura='A013055'")
        ' A report format in the sales 347 group, so the email step has a model to send.
        p.Sql("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql) VALUES ('Modelo 347 Ventas', 'Modelo 347 Ventas', 'Modelo 347 Ventas', 1, 'SELECT strNombre, strNif, numTotal FROM Modelo347')")
        ' Correos captures the mail sent while the window runs, for the assertions after it
        ' closes.
        Dim aCorreos = p.Correos(Sub() p.EnVentana(Of frmMod347)("btn347",
            Sub(f)
                Programa.Buscar(Of BaseEdit)(f, "txtAño").EditValue = 2013
                f.nbVentas.PerformClick()
                Dim dt = Programa.Tabla(f, "GridControl347")
                ' The customers under and at the threshold are absent.
                Assert.Empty(dt.Select("numCodigo=13051"))
                Assert.Empty(dt.Select("numCodigo=13052"))
                Dim r = dt.Select("numCodigo=13050")(0)
                Assert.Equal(2420.0, CDbl(r("num1Tr")), 2)
                Assert.Equal(1210.0, CDbl(r("num3Tr")), 2)
                Assert.Equal(3630.0, CDbl(r("numTotal")), 2)
                Dim r2 = dt.Select("numCodigo=13053")(0)
                Assert.Equal(123456.78, CDbl(r2("num1Tr")), 2)
                Assert.Equal(123456.78, CDbl(r2("numTotal")), 2)
                ' Ticking the row in the DataTable marks the customer for the email and file
                ' buttons.
                r("bolSelected") = True
                f.nbEmail.PerformClick()
                f.cmdFichero.PerformClick()
            End Sub))
        Assert.Contains(aCorreos, Function(c) c.Contains("c13050@ejemplo.local") AndAlso c.Contains("Modelo 347"))
        ' The tax file is read from a fixed path and must hold the customer's name followed by the
        ' sale key.
        Assert.Matches("Nombre 13050 +D {3}B ", IO.File.ReadAllText("C:/Temp/Hacienda 347 Ventas.txt"))
    End Sub

    ' Modelo 347: the invoices behind a customer's amount are listed; with no format chosen none is printed; with one,
    ' the two ticked are printed and the one left unticked is not.
    <Fact>
    Public Sub LasFacturasMarcadasDelModelo347SeImprimen()
        ' Three invoices of 1000 each for one customer, so the 347 detail has three rows to tick
        ' from.
        Facturas("FacClientes", 13090, "A013090", New Date(2013, 3, 1), 1000, "A013091", New Date(2013, 3, 2), 1000, "A013092", New Date(2013, 3, 3), 1000)
        ' A sales invoice format whose name is later chosen in the format lookup.
        p.Sql("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql) VALUES ('Factura 13090', 'Factura 13090', 'Factura de Ventas', 1, 'SELECT strNumFactura FROM FacClientes')")
        Dim lVistas As New List(Of String)
        ' One handler per possible preview; each closes the preview and records its title, so no
        ' dialog stays open.
        For i = 1 To 3
            p.Cuando(Function(f)
                         ' Returning False lets any other form pass through to other handlers.
                         If Not TypeOf f Is PrintPreviewDialog Then Return False
                         lVistas.Add(f.Text)
                         f.Close()
                         Return True
                     End Function)
        Next
        p.EnVentana(Of frmMod347)("btn347",
            Sub(f)
                Programa.Buscar(Of BaseEdit)(f, "txtAño").EditValue = 2013
                f.nbVentas.PerformClick()
                ' v is the DevExpress view and t the DataGridView it hosts; the column whose Tag
                ' is the view's total column is the one clicked.
                Dim v = f.BandedGridView347, t = f.GridControl347.Controls.OfType(Of DataGridView)().First()
                ' The customer's yearly amount clicked.
                GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {New DataGridViewCellMouseEventArgs(
                    t.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is v.Columns("numTotal")).Index, v.LocateByValue("numCodigo", 13090), 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
                ' The click on the total loads the three invoices behind it into the second grid.
                Assert.Equal(3, f.BandedGridView2.RowCount)
                For Each s In {"A013090", "A013092"}
                    f.BandedGridView2.SetRowCellValue(f.BandedGridView2.LocateByValue("strNumFactura", s), "bolSelected", True)
                Next
                ' First print with no format chosen, to get the warning.
                f.nbImprimirFacturas.PerformClick()
                f.slueFormatoFac.EditValue = "Factura 13090"
                f.nbImprimirFacturas.PerformClick()
            End Sub)
        ' Only the warning and the confirmation question appear, in that order.
        Assert.Equal({"Seleccione un Formato de Impresión", "¿Desea imprimir los Documentos Seleccionados?"}, p.Mensajes.ToArray())
        ' Two previews, one per ticked invoice; the unticked A013091 gives none.
        Assert.Equal({"Factura 13090", "Factura 13090"}, lVistas)
    End Sub

    ' IVA de caja: a start date after the end is refused; the invoices' receipts collected through the cash boxes
    ' are listed with the VAT they hold.
    <Fact>
    Public Sub ElIvaDeCajaListaLosCobrosDeFacturas()
        Facturas("FacClientes", 13060, "A013060", New Date(2013, 9, 1), 100, "A013061", New Date(2013, 9, 2), 200)
        ' Two cash boxes, receipts and collections: n − 13059 is 1 or 2, giving 121 and 242, each
        ' the full total of invoice "A0" & n.
        For Each n In {13060, 13061}
            p.Sql("INSERT INTO Cajas (numCodigo, strNombre) VALUES (@p0, 'Caja')", n)
            p.Sql("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, numImporteVto) VALUES (@p0, @p1, 13060, @p2)", "R" & n, "A0" & n, (n - 13059) * 121)
            p.Sql("INSERT INTO CajaMovi (numID, numIdCaja, strCdCaja, numCodigo, strCuentaConta, fecFechaCaja, fecFechaDoc, strNumRecibo, numImporte, bolCobro, strFormaPago) VALUES (@p0, 1, '13060', 13060, '4300013060', @p1, @p1, @p2, @p3, 1, 'Efectivo')",
                  n, New Date(2013, 9, 3), "R" & n, (n - 13059) * 121)
        Next
        p.EnVentana(Of frmIvaCaja)("btnIvaCaja",
            Sub(f)
                ' Only collections through cash box 13060 are listed.
                f.slueCajas.EditValue = 13060
                f.dtDeFecha.EditValue = New Date(2013, 10, 1) : f.dtAFecha.EditValue = New Date(2013, 9, 30)
                ' The range is checked when the sales list is asked for, before anything is
                ' listed.
                f.nbVentas.PerformClick()
                Assert.Contains("Revise el Rango de Fechas", p.Mensajes)
                f.dtDeFecha.EditValue = New Date(2013, 9, 1)
                f.nbVentas.PerformClick()
                Dim dt = Programa.Tabla(f, "grdMovimientos")
                Assert.Equal(2, dt.Rows.Count)
                ' VAT inside the collected totals: 121 holds 21 and 242 holds 42, together 63.
                Assert.Equal(63.0, CDbl(dt.Compute("SUM(nIVA)", "")), 2)
            End Sub)
    End Sub

    ' Traspaso de asientos (A3): the accounting path and company code set in the settings window; without an entry
    ' number nothing is selected; the selected invoice entries are written to SUENLACE.DAT with their date, amount,
    ' income account and VAT and withholding rates and a short document number written once, and marked as transferred;
    ' Clasic Conta 6 writes an invoice's short document number once and leaves the entries it does not write untransferred;
    ' Dimoni writes a customer's cash receipt and a cash expense with no customer or supplier on their sides.
    <Fact>
    Public Sub ElTraspasoEscribeElAsientoEnElFicheroDeEnlace()
        ' A unique folder under the temp path, so the export files written here belong to this run
        ' alone.
        Dim sRuta = IO.Path.Combine(IO.Path.GetTempPath(), "conta-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sRuta)
        ' The customer whose account 43013070 the journal lines below debit.
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strCtaContable) VALUES (13070, 'Cliente 13070', 'B13070', '43013070')")
        ' Entry 13070 is balanced: 121 debited to the customer, 100 credited to income and 21 to
        ' output VAT at 21% on a base of 100.
        For Each a In {({"43013070", "121", "0", "0", "0"}), ({"70000000", "0", "100", "0", "0"}), ({"47700000", "0", "21", "21", "100"})}
            p.Sql("INSERT INTO XDiario (ASIEN, FECHA, sDOCUMENTO, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, IVA, BASEEURO, BOLTRAS, sCLAVE, TABLA) VALUES (13070, @p0, 'A013070', @p1, 'Titulo', 'Fra. 13070', @p2, @p3, @p4, @p5, 0, 'A', 'FacClientes')",
                  New Date(2013, 7, 5), a(0), CDbl(a(1)), CDbl(a(2)), CDbl(a(3)), CDbl(a(4)))
        Next
        ' A services invoice, whose income account is in group 70 but is not 700, an invoice at 4% VAT, a supplier's
        ' invoice with a 7% withholding, a cash movement and a manual entry.
        For Each a In {({"13071", "43013070", "121", "0", "0", "0", "FacClientes"}), ({"13071", "70500000", "0", "100", "0", "0", "FacClientes"}), ({"13071", "47700000", "0", "21", "21", "100", "FacClientes"}),
                       ({"13072", "43013070", "104", "0", "0", "0", "FacClientes"}), ({"13072", "70000000", "0", "100", "0", "0", "FacClientes"}), ({"13072", "47700000", "0", "4", "4", "100", "FacClientes"}),
                       ({"13073", "40013073", "0", "114", "0", "0", "FacProveedores"}), ({"13073", "60000000", "100", "0", "0", "0", "FacProveedores"}), ({"13073", "47200000", "21", "0", "21", "100", "FacProveedores"}), ({"13073", "47510000", "0", "7", "0", "0", "FacProveedores"}),
                       ({"13074", "57000000", "50", "0", "0", "0", "CajaMovi"}), ({"13074", "43013070", "0", "50", "0", "0", "CajaMovi"}), ({"13075", "62900000", "30", "0", "0", "0", "Manual"}), ({"13075", "57000000", "0", "30", "0", "0", "Manual"}),
                       ({"13076", "43013070", "121", "0", "0", "0", "FacClientes"}), ({"13077", "57000000", "0", "30", "0", "0", "CajaMovi"}), ({"13077", "62900000", "30", "0", "0", "0", "CajaMovi"})}
            ' Document and concept numbers are built from the entry number, so entry 13074 is
            ' "A013074" with concept "Fra. 13074".
            p.Sql("INSERT INTO XDiario (ASIEN, FECHA, sDOCUMENTO, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, IVA, BASEEURO, BOLTRAS, sCLAVE, TABLA) VALUES (@p0, @p1, 'A0' + @p0, @p2, 'Titulo', 'Fra. ' + @p0, @p3, @p4, @p5, @p6, 0, 'A', @p7)",
                  a(0), New Date(2013, 7, 5), a(1), CDbl(a(2)), CDbl(a(3)), CDbl(a(4)), CDbl(a(5)), a(6))
        Next
        ' The supplier invoice row behind entry 13073 holds the 7% withholding rate the export
        ' reads, since the journal lines store only the 7 amount.
        p.Sql("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, numPorIrpf, numImporteIrpf) VALUES ('A013073', 13073, 7, 7)")
        ' The settings window asks for an admin key first; the fields are filled and saved through
        ' BeginInvoke, after the handler returns and the window is ready.
        p.Cuando(Function(f)
                     If f.Name <> "frmConfiGeneral" Then Return False
                     Programa.Teclear(Programa.Buscar(Of Control)(f, "txtClaveAdmin"), "1")
                     f.BeginInvoke(Sub()
                                       Programa.Buscar(Of Control)(f, "txtRutaContabilidad").Text = sRuta
                                       Programa.Buscar(Of Control)(f, "txtCodEmpA3").Text = "1307"
                                       ' The save element is a non-public property of the form, so
                                       ' reflection is used to reach and click it.
                                       CType(f.GetType().GetProperty("nbGuardar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.Navigation.NavElement).PerformClick()
                                   End Sub)
                     Return True
                 End Function)
        ' Opens the settings window, handled by the callback above, before the transfer window
        ' reads the path and company code.
        p.Pulsar("btnConfigGral")
        p.EnVentana(Of frmTraspasoAsientos)("btnTraspasoAsi",
            Sub(f)
                Dim c = Function(s As String) Programa.Buscar(Of BaseEdit)(f, s)
                ' Zero in both entry numbers must give the message and select nothing.
                c("txtAsienDesde").EditValue = 0 : c("txtAsienHasta").EditValue = 0
                Programa.Clic(f, "btnSeleccionar", False)
                Assert.Contains("Seleccione un Nº de Asiento Inicial", p.Mensajes)
                c("txtAsienDesde").EditValue = 13070 : c("txtAsienHasta").EditValue = 13073
                c("dtFechaDesde").EditValue = New Date(2013, 7, 1) : c("dtFechaHasta").EditValue = New Date(2013, 7, 31)
                ' All series are included, so the selection depends only on the entry and date
                ' ranges.
                CType(c("chkTodasSeries"), CheckEdit).Checked = True
                ' The A3 export writes nothing for a manual entry, so it leaves it to be transferred.
                c("txtAsienDesde").EditValue = 13075 : c("txtAsienHasta").EditValue = 13075
                Programa.Clic(f, "btnSeleccionar", False)
                ' The first A3 run selects only the manual entry 13075.
                f.nbAceptarA3Software.PerformClick()
                c("txtAsienDesde").EditValue = 13070 : c("txtAsienHasta").EditValue = 13073
                Programa.Clic(f, "btnSeleccionar", False)
                ' The second A3 run writes entries 13070 to 13073 to SUENLACE.DAT.
                f.nbAceptarA3Software.PerformClick()
                ' The Clasic Conta 6 export writes nothing for a cash movement or a manual entry, so it leaves them to
                ' be transferred.
                c("txtAsienDesde").EditValue = 13074 : c("txtAsienHasta").EditValue = 13076
                Programa.Clic(f, "btnSeleccionar", False)
                f.nbClasicConta6.PerformClick()
                ' Checked at once, before the Dimoni run selects these entries again.
                Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM XDiario WHERE ASIEN IN (13074, 13075) AND BOLTRAS=1")))
                ' The Dimoni run takes 13074 to 13077, with the cash receipt 13074 and the cash
                ' expense 13077 among them.
                c("txtAsienHasta").EditValue = 13077
                Programa.Clic(f, "btnSeleccionar", False)
                ' Dimoni writes CAPTE.FXD, read after the window closes.
                f.nbDimoni.PerformClick()
            End Sub)
        ' The Clasic Conta 6 line holds the short document number once, between fixed runs of
        ' blanks.
        Assert.Contains(New String(" "c, 50) & "A013076   " & New String(" "c, 99), IO.File.ReadAllText(IO.Path.Combine(sRuta, "Xdiario.txt")))
        ' The cash expense has no customer or supplier account: its type field is empty and each row keeps its side.
        Dim sCapte = IO.File.ReadAllText(IO.Path.Combine(sRuta, "CAPTE.FXD")).Replace(New String(" "c, 20) & "#", "#")
        ' The customer's receipt 13074: the customer account with its type C on the credit side
        ' (H), amount 50.
        Assert.Contains("#43013070#1#C#AAA###Fra. 13074#50#H#", sCapte)
        Assert.Contains("#57000000#1##AAA###Fra. 13077#30#H#", sCapte)
        Assert.Contains("#62900000#0##AAA###Fra. 13077#30#D#", sCapte)
        ' The A3 link file holds each invoice entry in fixed-width fields.
        Dim sFichero = IO.File.ReadAllText(IO.Path.Combine(sRuta, "SUENLACE.DAT"))
        ' Dates are written as year, month and day digits, and the format pattern itself must
        ' never be written literally.
        Assert.Contains("20130705", sFichero)
        ' Amounts carry a sign, ten integer digits and two decimals: 121 → +0000000121.00.
        Assert.Contains("+0000000121.00", sFichero)
        Assert.DoesNotContain("yyyyMMdd", sFichero)
        ' The short document number followed by the concept of entry 13070.
        Assert.Contains("1A013070   IFra. 13070", sFichero)
        ' The services invoice's VAT line carries its income account and that account's title.
        Assert.Contains("41307201307059705000000000Titulo", sFichero)
        ' The 4% VAT rate and the 7% withholding rate fill their five positions.
        Assert.Contains("01+0000000100.0004.00+0000000004.00", sFichero)
        ' The withholding line: zero base, the 7.00 rate and the 7 amount.
        Assert.Contains("+0000000000.0007.00+0000000007.0003S", sFichero)
        ' All three lines of entry 13070 are marked as transferred.
        Assert.Equal(3, CInt(p.Sql("SELECT COUNT(*) FROM XDiario WHERE ASIEN=13070 AND BOLTRAS=1")))
    End Sub

    ' Gestión de cajas: the box opened; an entry without its account is refused; an entry and an exit of cash are
    ' kept with their journal lines and leave the balance.
    <Fact>
    Public Sub LaCajaGuardaEntradasYSalidasConSuSaldo()
        ' The cash box and the expense subaccount the window's lookups need.
        p.Sql("INSERT INTO Cajas (numCodigo, strNombre, strCtaContable) VALUES (13080, 'Caja 13080', '57013080')")
        p.Sql("INSERT INTO SubCuentas (strCodigo, strTitulo) VALUES ('62913080', 'Gastos 13080')")
        Dim nSaldo As Double
        p.EnVentana(Of frmGestionCajas)("btnGestionCajas",
            Sub(f)
                Dim c = Function(s As String) Programa.Buscar(Of BaseEdit)(f, s)
                ' Opens the lookup's popup around the assignment, as a user choosing a row would.
                Dim Elegir = Sub(slue As SearchLookUpEdit, v As Object)
                                 slue.ShowPopup() : slue.EditValue = v : slue.ClosePopup()
                             End Sub
                Elegir(CType(c("slueCajas"), SearchLookUpEdit), 13080)
                For Each m In {({"aceEntradas", "50"}), ({"aceSalidas", "30"})}
                    ' The entry and exit elements are non-public properties of the form, so
                    ' reflection is used to reach and click them.
                    CType(f.GetType().GetProperty(m(0), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.Navigation.NavElement).PerformClick()
                    ' Accepting before choosing an account gives the refusal message once per
                    ' pass, two in all.
                    Programa.Clic(f, "cmdAcepGasto", False)
                    Elegir(CType(c("slueCtaGastos"), SearchLookUpEdit), "62913080")
                    ' Document numbers "G1308050" and "G1308030" both match the G13080 prefix
                    ' checked later.
                    c("txtImpGasto").EditValue = CDbl(m(1)) : c("txtNumDocGasto").Text = "G13080" & m(1)
                    Programa.Clic(f, "cmdAcepGasto", False)
                Next
                ' Read after both moves: 50 in and 30 out leave 20.
                nSaldo = CDbl(c("txtSaldo").EditValue)
                ' An exit of a large amount keeps its cents.
                CType(f.GetType().GetProperty("aceSalidas", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.Navigation.NavElement).PerformClick()
                Elegir(CType(c("slueCtaGastos"), SearchLookUpEdit), "62913080")
                c("txtImpGasto").EditValue = 123456.78 : c("txtNumDocGasto").Text = "H13080"
                Programa.Clic(f, "cmdAcepGasto", False)
            End Sub)
        ' The message is counted, not just found, so each pass must raise it exactly once.
        Assert.Equal(2, p.Mensajes.Where(Function(m) m = "Introduzca una Cuenta Contable").Count())
        Assert.Equal(20.0, nSaldo, 2)
        ' The exit is stored as a payment of 30 in the box's movements.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CajaMovi WHERE strCdCaja='13080' AND bolPago=1 AND numImporte=30")))
        ' The journal debits of both moves: 50 + 30 = 80.
        Assert.Equal(80.0, CDbl(p.Sql("SELECT SUM(EURODEBE) FROM XDiario WHERE sDOCUMENTO LIKE 'G13080%'")), 2)
        Assert.Equal(123456.78, CDbl(p.Sql("SELECT numImporte FROM CajaMovi WHERE strNumRecibo='H13080'")), 2)
        Assert.Equal(123456.78, CDbl(p.Sql("SELECT SUM(EURODEBE) FROM XDiario WHERE sDOCUMENTO='H13080'")), 2)
    End Sub

    ' Tesorería de clientes: a tick on another customer's receipt is undone; two receipts are grouped into one;
    ' ticks on two invoices offer only the customer's grouping; an invoice's partly paid receipts are grouped into one
    ' that keeps what is pending; a new concept leaves the receipt's calendar dates; a pending receipt is collected in
    ' the cash box it opens; a collected one is returned.
    <Fact>
    Public Sub LaTesoreriaAgrupaCobraYDevuelveRecibos()
        ' The cash box where receipt A022003 will be collected.
        p.Sql("INSERT INTO Cajas (numCodigo, strNombre, strCtaContable) VALUES (22001, 'Caja 22001', '57022001')")
        ' Customer 22001 has three pending receipts (100, 50, 30) and one collected (A022004, 40,
        ' pending 0); A022005 belongs to customer 22002. The last two values set the pending and
        ' collected flags from whether anything is pending.
        For Each a In {({"A022001", 22001, 100, 100}), ({"A022002", 22001, 50, 50}), ({"A022003", 22001, 30, 30}), ({"A022004", 22001, 40, 0}), ({"A022005", 22002, 20, 20})}
            p.Sql("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, fecFechaFactura, fecFechaVto, numImporteVto, numPendienteVto, bolPendiente, bolCobrado, numCdFormaPago, numCdCtaBancaria, strConcepto) VALUES (@p0 + '/1', @p0, @p1, @p2, @p3, @p3, @p4, @p5, @p6, @p7, 1, 0, 'Fra.Nº ' + @p0)",
                  a(0), a(1), "Cliente " & a(1), Now.Date, a(2), a(3), a(3) <> 0, a(3) = 0)
        Next
        ' Listed by due date, latest first: the other invoice's receipt falls between the two of A022006.
        For Each a In {({"A022006/1", "A022006", 100, 60, 3}), ({"A022007/1", "A022007", 20, 20, 2}), ({"A022006/2", "A022006", 50, 50, 1})}
            ' Customer 22003's invoice A022006 has two pending receipts, 60 and 50 still due, with
            ' A022007's receipt dated between them.
            p.Sql("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, fecFechaFactura, fecFechaVto, numImporteVto, numPendienteVto, bolPendiente, bolCobrado, numCdFormaPago, numCdCtaBancaria, strConcepto) VALUES (@p0, @p1, 22003, 'Cliente 22003', @p2, @p2, @p3, @p4, 1, 0, 1, 0, 'Fra.Nº ' + @p1)",
                  a(0), a(1), Now.Date.AddDays(a(4)), a(2), a(3))
        Next
        ' A calendar item tied to receipt A022007/1, whose dates must survive a concept change.
        p.Sql("INSERT INTO CalendarioGeneral (numId, fFechaIni, fFechaFin, sTipoCita, nIdDocumento) VALUES (22007, @p0, @p0, 'COBRO PENDIENTE', 'A022007/1')", Now.Date.AddDays(2))
        Dim bSoloCliente As Boolean
        ' The return window opened for a collected receipt is accepted as soon as it appears.
        p.Cuando(Function(f)
                     If f.Name <> "frmDevolRecibo" Then Return False
                     f.BeginInvoke(Sub() Programa.Clic(f, "btnAceptar", False))
                     Return True
                 End Function)
        p.EnVentana(Of frmTesoreria)("btnTesoreriaCli",
            Sub(f)
                Dim c = f.CtlVencimientosII1, v = c.GridVtosViewT
                Dim Fila = Sub(w As DevExpress.XtraGrid.Views.Grid.GridView, s As String)
                               ' Fila builds the "/1" receipt number and focuses the receipt's
                               ' icon column, which the double clicks below act on.
                               w.FocusedRowHandle = w.LocateByValue("strNumRecibo", s & "/1")
                               w.FocusedColumn = w.Columns("imgVto")
                           End Sub
                c.nbPendientes.PerformClick()
                For Each s In {"A022001", "A022005", "A022002"}
                    ' A022005 is ticked between two of customer 22001's receipts; its tick must be
                    ' undone.
                    Fila(v, s) : v.SetFocusedRowCellValue("bolSeleccionTMP", True)
                Next
                Assert.Equal(False, v.GetRowCellValue(v.LocateByValue("strNumRecibo", "A022005/1"), "bolSeleccionTMP"))
                ' Groups A022001 and A022002 into one receipt of 100 + 50 = 150.
                c.btnAgruVtosCliPro.PerformClick()
                For Each s In {"A022006/1", "A022007/1", "A022006/2"}
                    v.FocusedRowHandle = v.LocateByValue("strNumRecibo", s) : v.SetFocusedRowCellValue("bolSeleccionTMP", True)
                Next
                ' With receipts of two invoices ticked, only the customer grouping button may be
                ' visible.
                bSoloCliente = c.btnAgruVtosCliPro.Visible AndAlso Not c.btnAgruVtosFactura.Visible
                v.FocusedRowHandle = v.LocateByValue("strNumRecibo", "A022007/1") : v.SetFocusedRowCellValue("bolSeleccionTMP", False)
                ' Only the two A022006 receipts remain ticked, so they are grouped by invoice: 100
                ' + 50 = 150 of amount, 60 + 50 = 110 pending.
                c.btnAgruVtosFactura.PerformClick()
                v.FocusedRowHandle = v.LocateByValue("strNumRecibo", "A022007/1") : v.SetFocusedRowCellValue("strConcepto", "Concepto 22007")
                ' The receipt's icon opens the cash box, where it is chosen (clicked, then double-clicked) and collected.
                Fila(v, "A022003")
                ' The double click on the icon opens the cash window, taken from the open forms.
                Programa.DobleClic(c.GridTesoreria, False)
                Dim g = Application.OpenForms.OfType(Of frmGestionCajas).First(), gv = g.CtlVencimientosII1.GridVtosViewT
                g.slueCajas.ShowPopup() : g.slueCajas.EditValue = 22001 : g.slueCajas.ClosePopup()
                g.aceCobros.PerformClick()
                Fila(gv, "A022003")
                Dim t = g.CtlVencimientosII1.GridTesoreria.Controls.OfType(Of DataGridView)().First(), k = t.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.Tag Is gv.FocusedColumn)
                ' A cell click raised by reflection on the inner DataGridView, as in the 347 test,
                ' before the double click that picks the receipt.
                GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {New DataGridViewCellMouseEventArgs(k.Index, gv.FocusedRowHandle, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
                Programa.DobleClic(g.CtlVencimientosII1.GridTesoreria, False)
                Programa.Clic(g, "cmdCobroPago", False)
                ' All receipts are listed so the collected A022004 can be found.
                c.nbTodos.PerformClick()
                Fila(v, "A022004")
                ' Double clicking a collected receipt opens the return window, accepted by the
                ' handler above.
                Programa.DobleClic(c.GridTesoreria, False)
            End Sub)
        Assert.Equal(150.0, CDbl(p.Sql("SELECT numImporteVto FROM VtosClientes WHERE numCdCliente=22001 AND strNumRecibo LIKE 'AG/%'")), 2)
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM VtosClientes WHERE numCdCliente=22001 AND bolAgrupado=1 AND strNumAgrupacion LIKE 'AG/%'")))
        Assert.True(bSoloCliente)
        ' Matches the new grouped receipt of A022006 and not the two original ones, whose numbers
        ' are the invoice plus a slash and one character.
        Dim sAgrupado = "strNumFactura='A022006' AND strNumRecibo NOT LIKE 'A022006/_'"
        Assert.Equal("Concepto 22007", CStr(p.Sql("SELECT strConcepto FROM VtosClientes WHERE strNumRecibo='A022007/1'")))
        Assert.Equal(Now.Date.AddDays(2), CDate(p.Sql("SELECT fFechaIni FROM CalendarioGeneral WHERE numId=22007")))
        ' Amount and pending of the grouped receipt, checked together as "150/110".
        Assert.Equal("150/110", CDbl(p.Sql("SELECT numImporteVto FROM VtosClientes WHERE " & sAgrupado)) & "/" & CDbl(p.Sql("SELECT numPendienteVto FROM VtosClientes WHERE " & sAgrupado)))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM VtosClientes WHERE strNumRecibo='A022003/1' AND bolCobrado=1 AND numPendienteVto=0")))
        Assert.Equal(30.0, CDbl(p.Sql("SELECT SUM(numImporte) FROM CajaMovi WHERE strNumRecibo='A022003/1'")), 2)
        ' The returned receipt is marked as a return and has its 40 pending again.
        Assert.Equal(40.0, CDbl(p.Sql("SELECT numPendienteVto FROM VtosClientes WHERE strNumRecibo='A022004/1' AND bolDevolucion=1")), 2)
    End Sub

    ' Nuestros bancos: an account whose check digits do not fit is refused; with the right ones it is kept with its
    ' IBAN, and the window closes.
    <Fact>
    Public Sub NuestroBancoSeGuardaConSusDigitosDeControl()
        Dim bCerrado As Boolean
        ' Finds a control by name on any form passed in.
        Dim c = Function(f As Form, s As String) Programa.Buscar(Of Control)(f, s)
        ' Each step is registered as its own handler for the banks window, in the order they are
        ' listed.
        For Each paso As Action(Of Form) In {
            Sub(f) CType(c(f, "CtlBarraMto"), Object).aceAltas.PerformClick(),
            Sub(f)
                ' The account's bank, branch, check digits and number, entered with check digits
                ' that do not fit.
                For Each a In {({"txtNombre", "Banco 22050"}), ({"txtEntidad", "2100"}), ({"txtSucursal", "0418"}), ({"txtDc", "46"}), ({"txtCuenta", "0200051332"})}
                    CType(c(f, a(0)), BaseEdit).EditValue = a(1)
                Next
                CType(c(f, "CtlBarraMto"), Object).aceValidar.PerformClick()
            End Sub,
            Sub(f)
                ' Only the check digits change, to the pair the account accepts.
                CType(c(f, "txtDc"), BaseEdit).EditValue = "45"
                CType(c(f, "CtlBarraMto"), Object).aceValidar.PerformClick()
            End Sub,
            Sub(f)
                f.Close()
                ' Recorded here because the form cannot be inspected after the handlers finish.
                bCerrado = f.IsDisposed OrElse Not f.Visible
            End Sub}
            p.Cuando(Function(f)
                         If f.GetType().Name <> "frmBancos" Then Return False
                         f.BeginInvoke(Sub() paso(f))
                         Return True
                     End Function)
        Next
        ' Cleared so the following assertion sees only this window's messages.
        p.Mensajes.Clear()
        p.Pulsar("btnNuestrosBancos")
        ' Exactly one refusal, for the first validation.
        Assert.Equal({"La cuenta es incorrecta, revísela"}, p.Mensajes.ToArray())
        ' Spaces are stripped so the IBAN is compared whatever grouping it is stored with.
        Assert.Equal("ES9121000418450200051332", Replace(CStr(p.Sql("SELECT strIBAN FROM BancosRemesas WHERE strNomBan='Banco 22050' AND numCPRTA=0")), " ", ""))
        Assert.True(bCerrado)
    End Sub

    ' Reclamaciones de impagados: without a bank account nothing is sent; the marked overdue receipts are claimed by
    ' mail, one message per customer with each of its receipts.
    <Fact>
    Public Sub LosImpagadosSeReclamanPorCorreo()
        ' The bank whose name the claim mail must carry.
        p.Sql("INSERT INTO BancosRemesas (strNomBan, strIBAN, numCPRTA) VALUES ('Banco 22100', 'ES00 2210 0000', 0)")
        For Each a In {({"A022101", 22101, 100}), ({"A022102", 22101, 50}), ({"A022103", 22102, 30})}
            ' A022102 belongs to customer 22101, already inserted for A022101, so its insert is
            ' skipped to avoid a duplicate customer.
            If a(0) <> "A022102" Then p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (@p0, @p1, @p2)", a(1), "Cliente " & a(1), "c" & a(1) & "@ejemplo.local")
            p.Sql("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, fecFechaVto, numImporteVto, numPendienteVto, bolPendiente) VALUES (@p0 + '/1', @p0, @p1, @p2, @p3, @p4, @p4, 1)",
                  a(0), a(1), "Cliente " & a(1), New Date(2025, 3, 1), a(2))
        Next
        Dim aCorreos = p.Correos(Sub() p.EnVentana(Of frmReclamacionesImpagados)("btnImpagados",
            Sub(f)
                ' The rows of both customers are ticked, three receipts in all.
                For Each r As DataRow In Programa.Tabla(f, "GridTesoreria").Select("numCdCliente IN (22101, 22102)")
                    r("bolSelected") = True
                Next
                ' First send with no bank chosen, to get the message.
                f.nbEnviaEmailAgru.PerformClick()
                Assert.Contains("Seleccione una cuenta de Banco", p.Mensajes)
                f.slueBancoCobro.ShowPopup() : f.slueBancoCobro.EditValue = "Banco 22100" : f.slueBancoCobro.ClosePopup()
                f.nbEnviaEmailAgru.PerformClick()
            End Sub))
        ' The bodies come base64-encoded.
        Dim Cuerpo = Function(sDe As String) aCorreos.Where(Function(c) c.Contains(sDe)).Select(Function(c) Text.Encoding.UTF8.GetString(Convert.FromBase64String(Text.RegularExpressions.Regex.Replace(c.Substring(c.IndexOf("base64") + 6), "\s", "")))).ToArray()
        Dim a1 = Cuerpo("c22101@ejemplo.local"), a2 = Cuerpo("c22102@ejemplo.local")
        ' One message per customer, whatever the number of its receipts.
        Assert.Single(a1) : Assert.Single(a2)
        ' The first customer's message lists both of its receipts and the bank, and nothing of the
        ' other customer.
        Assert.True(a1(0).Contains("A022101") AndAlso a1(0).Contains("A022102") AndAlso Not a1(0).Contains("A022103") AndAlso a1(0).Contains("Banco 22100"))
        Assert.Contains("A022103", a2(0))
    End Sub

    ' Remesas de clientes y de pagarés: without a bank nothing is remitted; each window remits the marked receipts of
    ' its kind (pagarés only in the second, kept also by customer), which leave the pending ones.
    <Fact>
    Public Sub LasRemesasRecogenLosRecibosMarcados()
        ' The bank's id, used both to choose it in the window and to check the remittances.
        Dim nBanco = 22200
        p.Sql("INSERT INTO BancosRemesas (numID, strNomBan, strIBAN, numCPRTA) VALUES (@p0, 'Banco 22200', 'ES00 2220 0000', 0)", nBanco)
        ' One ordinary receipt method and one promissory-note method.
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre) VALUES (22200, 'RECIBO 22200'), (22201, 'PAGARE 22201')")
        ' Two receipts of 100 and 60 by the ordinary method and one of 40 by the note method, all
        ' for customer 22200.
        For Each a In {({"A022201", 22200, 100}), ({"A022202", 22200, 60}), ({"A022203", 22201, 40})}
            p.Sql("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, fecFechaVto, numImporteVto, numPendienteVto, bolPendiente, numCdFormaPago) VALUES (@p0 + '/1', @p0, 22200, 'Cliente 22200', @p1, @p2, @p2, 1, @p3)",
                  a(0), New Date(2025, 4, 1), a(2), a(1))
        Next
        ' Lists the pending receipts, ticks exactly the given ones, tries to create the remittance
        ' before choosing a bank and then again after choosing it.
        Dim Remesar = Sub(f As frmRemesasCli, aRecibos As String())
                          f.btnPendientes.PerformClick()
                          For Each r As DataRow In CType(f.GridRecibos.DataSource, DataTable).Rows
                              r("bolSelected") = aRecibos.Contains(CStr(r("strNumRecibo")))
                          Next
                          f.btnCrearRemesa.PerformClick()
                          f.slueBanco.ShowPopup() : f.slueBanco.EditValue = nBanco : f.slueBanco.ClosePopup()
                          f.btnCrearRemesa.PerformClick()
                      End Sub
        ' All three receipts are ticked here, so the note receipt is offered to this window too.
        p.EnVentana(Of frmRemesasCli)("btnRemesasClientes", Sub(f) Remesar(f, {"A022201/1", "A022202/1", "A022203/1"}))
        Assert.Contains("Seleccione el Banco de la Remesa", p.Mensajes)
        p.EnVentana(Of frmRemPagare)("btnRemesaPagare", Sub(f) Remesar(f, {"A022203/1"}))
        ' The ordinary remittance at this bank holds 100 + 60 = 160.
        Assert.Equal(160.0, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM RemesasCli WHERE numCdCliente=22200 AND strNumRemesa LIKE 'R%' AND numCdCtaBancaria=@p0", nBanco)), 2)
        ' The note remittance holds 40.
        Assert.Equal(40.0, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM RemesasCli WHERE numCdCliente=22200 AND strNumRemesa LIKE 'P%'")), 2)
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM RemCliPagare WHERE numCdCliente=22200")))
        ' All three receipts end remitted with nothing pending.
        Assert.Equal(3, CInt(p.Sql("SELECT COUNT(*) FROM VtosClientes WHERE numCdCliente=22200 AND bolRemesado=1 AND numPendienteVto=0")))
    End Sub
End Class
