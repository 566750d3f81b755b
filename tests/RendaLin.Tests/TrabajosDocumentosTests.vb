' Runs xUnit tests that drive the program's billing, treasury and quote windows through the shared
' Programa fixture, then check the result with SQL queries. Each test seeds rows keyed on its own
' number and opens a window in one of two ways. EnVentana takes a ribbon button name and an action
' run inside the window. Alternatively, handlers registered with Cuando act on a matching form,
' and a ribbon item is clicked inside Ejecutar. A Cuando handler returns True once it has acted
' and False to let a form or moment pass; EsperarPasos reports whether they ran. Recoger sits in
' Finally, so it runs even when that wait assertion fails.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports RendaLin.Suite.II

' Jobs of the billing and treasury windows written last session (quotes, automatic invoices, remittances,
' document lists), run from the ribbon or the window that opens them, checked on the database.
<Collection("Programa")>
Public Class TrabajosDocumentosTests
    ''' <summary>
    ''' Shared fixture from the Programa collection; all UI driving, SQL and message capture in
    ''' these tests go through it.
    ''' </summary>
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Entrar is called only while Principal is Nothing, so a session already opened by an
        ' earlier test is reused rather than entered again.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A button on a page of the window that is not shown: its click, as when the user shows the page and clicks it.
    Private Shared Sub Oculto(b As Control)
        ' OnClick is Protected on Control, so it is reached by reflection with NonPublic and
        ' Instance; invoking it raises the button's Click handlers even though its page is not
        ' shown.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ' Customer treasury, all receipts: double click on the receipt's icon.
    Private Shared Sub IconoDelRecibo(f As frmTesoreria, sRecibo As String)
        f.CtlVencimientosII1.CompruebaDocSelec(True)
        Dim v = Vista(f, "GridTesoreria")
        ' LocateByValue gives the handle of a row whose strNumRecibo matches, or
        ' GridControl.InvalidRowHandle when the receipt is not listed, in which case the double
        ' click does not reach the receipt.
        v.FocusedRowHandle = v.LocateByValue("strNumRecibo", sRecibo)
        ' The icon column is focused before the double click, matching a user's double click on
        ' the receipt's icon.
        v.FocusedColumn = v.Columns("imgVto")
        Programa.DobleClic(v.GridControl, False)
    End Sub

    Private Shared Function Vista(f As Form, sGrid As String) As GridView
        ' The named GridControl's MainView is cast to GridView; a grid with another kind of main
        ' view would make the CType fail.
        Return CType(Programa.Buscar(Of GridControl)(f, sGrid).MainView, GridView)
    End Function

    ' Remesas de clientes y de pagarés: each lists its own pending receipts (by form of payment); without a bank
    ' it asks for one; with it, the marked receipt lands in RemesasCli (and RemCliPagare), remitted in VtosClientes.
    <Fact>
    Public Sub LasRemesasCobranLosRecibosMarcados()
        p.Sql("INSERT INTO BancosRemesas (numID, strNomBan) VALUES (9620, 'Banco 9620')")
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre) VALUES (9620, 'RECIBO 9620'); INSERT INTO FormasPago (numCdFormaPago, strNombre) VALUES (9621, 'PAGARE 9621')")
        For Each n In {9620, 9621}
            ' Both receipts are due yesterday and fully pending, and @p1 serves as both customer
            ' and form of payment, so receipt R9620-01 uses the RECIBO form and R9621-01 the
            ' PAGARE form.
            p.Sql("INSERT INTO VtosClientes (strNumRecibo, numCdCliente, strNombre, fecFechaVto, numImporteVto, numPendienteVto, bolPendiente, numCdFormaPago) VALUES (@p0, @p1, 'Cliente remesa', @p2, 100, 100, 1, @p1)",
                "R" & n & "-01", n, Now.Date.AddDays(-1))
        Next
        ' Each case is {ribbon button, receipt that must be listed and remitted, receipt that must
        ' not be listed}: customer remittances show only R9620-01, pagaré remittances only
        ' R9621-01.
        For Each c In {({"btnRemesasClientes", "R9620-01", "R9621-01"}), ({"btnRemesaPagare", "R9621-01", "R9620-01"})}
            Dim accion = Sub(f As frmRemesasCli)
                             Programa.Clic(f, "btnPendientes", False)
                             Dim dt = Programa.Tabla(f, "GridRecibos")
                             ' DataTable.Select returns an empty array when no row matches, so
                             ' this proves the other form of payment's receipt is filtered out.
                             Assert.Empty(dt.Select("strNumRecibo='" & c(2) & "'"))
                             For Each r As DataRow In dt.Rows
                                 ' Marks the expected receipt and clears every other row, so the
                                 ' remittance can hold only c(1).
                                 r("bolSelected") = CStr(r("strNumRecibo")) = c(1)
                             Next
                             ' The first attempt has no bank and must be refused with the message
                             ' checked next; only after slueBanco is set does the second click
                             ' create the remittance.
                             Programa.Clic(f, "btnCrearRemesa", False)
                             Assert.Contains("Seleccione el Banco de la Remesa", p.Mensajes)
                             Programa.Buscar(Of BaseEdit)(f, "slueBanco").EditValue = 9620
                             Programa.Clic(f, "btnCrearRemesa", False)
                         End Sub
            ' The same lambda, typed for frmRemesasCli, serves both windows, so frmRemPagare is
            ' used here as a frmRemesasCli.
            If c(0) = "btnRemesaPagare" Then p.EnVentana(Of frmRemPagare)(c(0), accion) Else p.EnVentana(Of frmRemesasCli)(c(0), accion)
            ' Checked after the window has closed: the receipt is in RemesasCli with bank 9620,
            ' and in VtosClientes it is no longer pending but remitted.
            Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM RemesasCli WHERE strNumRecibo=@p0 AND numCdCtaBancaria=9620", c(1))))
            Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM VtosClientes WHERE strNumRecibo=@p0 AND bolPendiente=0 AND bolRemesado=1", c(1))))
        Next
        ' RemCliPagare must hold one row for the pagaré receipt's customer and none for the other
        ' customer.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM RemCliPagare WHERE numCdCliente=9621")))
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM RemCliPagare WHERE numCdCliente=9620")))
        ' The remitted receipt, from the treasury, opens its remittance.
        p.EnVentana(Of frmTesoreria)("btnTesoreriaCli",
            Sub(f)
                IconoDelRecibo(f, "R9620-01")
                ' The exact-type check picks the frmRemesasCli opened from the treasury and skips
                ' any frmRemPagare, which OfType(Of frmRemesasCli) would also return.
                Dim dt = Programa.Tabla(Application.OpenForms.OfType(Of frmRemesasCli).First(Function(r) r.GetType() Is GetType(frmRemesasCli)), "GridRecibos")
                ' Single fails unless the opened remittance lists exactly one receipt.
                Assert.Equal("R9620-01", CStr(dt.Rows.Cast(Of DataRow).Single()("strNumRecibo")))
            End Sub)
    End Sub

    ' Facturación automática: nothing marked makes no invoice; the customer's marked article makes one invoice
    ' (line, total with its VAT, receipt), and the customer is no longer listed for that month.
    <Fact>
    Public Sub LaFacturacionAutomaticaFacturaLosArticulosDelCliente()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago) VALUES (9630, 'Cliente 9630', 9630)")
        ' numVtos is 1; the last check expects the customer's receipts to add up to the whole
        ' invoice total.
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (9630, 'CONTADO 9630', 1, '0')")
        ' VAT type 9630 is 21%, so the article's price of 50 gives an invoice of 50 + 10.5 = 60.5.
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (9630, 21); INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva) VALUES ('REF9630', 'Mantenimiento', 9630)")
        p.Sql("INSERT INTO ClientesArticulos (numID, numCdCliente, numCdAlmacen, strReferencia, strDescripcion, numPrecio) VALUES (9630, 9630, 1, 'REF9630', 'Mantenimiento', 50)")
        p.EnVentana(Of frmFacturasAuto)("btnFactuArtiClientes",
            Sub(f)
                Programa.Clic(f, "btnCargar", False)
                For Each r As DataRow In Programa.Tabla(f, "GridArticulos").Rows
                    ' Every loaded row is unmarked, so the first Facturar has nothing to invoice.
                    r("bolSelected") = False
                Next
                Programa.Clic(f, "btnFacturar", False)
                Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE numCdCliente=9630")))
                ' Select returns an array; (0) marks the first row of customer 9630 and throws if
                ' that customer was not loaded.
                Programa.Tabla(f, "GridArticulos").Select("numCdCliente=9630")(0)("bolSelected") = True
                Programa.Clic(f, "btnFacturar", False)
                ' After invoicing, the customer's rows must no longer be in the grid's table.
                Assert.Empty(Programa.Tabla(f, "GridArticulos").Select("numCdCliente=9630"))
            End Sub)
        Dim sFac = CStr(p.Sql("SELECT strNumFactura FROM FacClientes WHERE numCdCliente=9630"))
        ' Compared to 2 decimal places: 50 × 1.21 = 60.5.
        Assert.Equal(60.5, CDbl(p.Sql("SELECT numTotalFactura FROM FacClientes WHERE strNumFactura=@p0", sFac)), 2)
        Assert.Equal("REF9630", CStr(p.Sql("SELECT strReferencia FROM ConFacClientes WHERE strNumFactura=@p0", sFac)))
        ' Summed over all the customer's receipts, so several due dates would also pass if they
        ' add up to 60.5.
        Assert.Equal(60.5, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM VtosClientes WHERE numCdCliente=9630")), 2)
    End Sub

    ' Todos los documentos y todos los movimientos: without a start date nothing is listed; the invoice of the month
    ' is listed with its total, and its line when filtered by its article.
    <Fact>
    Public Sub LasListasDeFacturacionMuestranLaFacturaYSuLinea()
        ' Invoice dated today with 100 + 21 VAT = 121; its single line is 2 × 50 = 100 for
        ' REF9640.
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, numTotalImporte, numTotalIva, numTotalFactura) VALUES ('F9640', 'A', @p0, 9640, 'Cliente 9640', 100, 21, 121)", Now.Date)
        p.Sql("INSERT INTO ConFacClientes (nIdConFacCliente, strNumFactura, strReferencia, strDescripcion, numCantidad, numPrecio, numImporte) VALUES (9640, 'F9640', 'REF9640', 'Linea 9640', 2, 50, 100)")
        p.EnVentana(Of frmTodosLosDocFacturcion)("btnTodosDoc",
            Sub(f)
                Dim dDesde = Programa.Buscar(Of BaseEdit)(f, "dtDeFecha")
                ' The window's default start date is kept so it can be restored; today's invoice
                ' must fall inside that range.
                Dim fInicio = dDesde.EditValue
                dDesde.EditValue = Nothing
                Programa.Clic(f, "btnFiltrar", False)
                ' With no start date the grid gets no table at all, not an empty one.
                Assert.Null(Programa.Tabla(f, "GridDocs"))
                dDesde.EditValue = fInicio
                Programa.Clic(f, "btnFiltrar", False)
                ' The row for F9640 must carry the invoice total, 121.
                Assert.Equal(121.0, CDbl(Programa.Tabla(f, "GridDocs").Select("strNumDoc='F9640'")(0)("numTotal")))
            End Sub)
        p.EnVentana(Of frmTodosLosMoviFacturcion)("btnTodosMovi",
            Sub(f)
                ' Only the article is set; the window's default dates are left as they are.
                Programa.Buscar(Of Control)(f, "txtReferencia").Text = "REF9640"
                Programa.Clic(f, "btnFiltrar", False)
                Dim dt = Programa.Tabla(f, "GridDocs")
                ' Exactly one movement must match: the invoice's line, with amount 100.
                Assert.Equal(1, dt.Rows.Count)
                Assert.Equal("F9640", CStr(dt.Rows(0)("strNumDoc")))
                Assert.Equal(100.0, CDbl(dt.Rows(0)("numImporte")))
            End Sub)
    End Sub

    ' Fusionar presupuestos: one marked is not enough; two marked leave one quote with both lines and its total.
    <Fact>
    Public Sub FusionarDosPresupuestosDejaUnoConTodasLasLineas()
        For Each n In {1, 2}
            ' Two quotes for customer 9650 on the next two days, each with one line of 100 at VAT
            ' type 0, so the merged total is 100 + 100 = 200.
            p.Sql("INSERT INTO PreClientes (strNumPresupuesto, strSerie, fecFecha, numCdCliente, strNomCliente) VALUES (@p0, 'A', @p1, 9650, 'Cliente 9650')", "P9650-" & n, Now.Date.AddDays(n))
            p.Sql("INSERT INTO ConPreClientes (nIdConPreCliente, strNumPresupuesto, strReferencia, numCantidad, numPrecio, numImporte, numTipoIVA) VALUES (@p0, @p1, 'REF9650', 1, 100, 100, 0)", 9650 + n, "P9650-" & n)
        Next
        ' First handler: chooses the customer, marks only the first quote and clicks Fusionar,
        ' which must raise the warning checked at the end.
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmFusionarPresuCli) Then Return False
                     Programa.Buscar(Of BaseEdit)(f, "slueCliente").EditValue = 9650
                     Programa.Tabla(f, "GridPresupuestos").Rows(0)("bolSelected") = True
                     Programa.Clic(f, "btnFusionar")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' The second handler waits until a message has been recorded, the warning
                     ' from the first click, before acting on the same window.
                     If f.GetType() IsNot GetType(frmFusionarPresuCli) OrElse p.Mensajes.Count = 0 Then Return False
                     Programa.Tabla(f, "GridPresupuestos").Rows(1)("bolSelected") = True
                     ' Merging and closing are posted with BeginInvoke, so they run after the
                     ' handler has returned True.
                     f.BeginInvoke(Sub()
                                       Programa.Clic(f, "btnFusionar", False)
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        ' Cleared so that Mensajes(0) is this run's warning and the second handler cannot fire on
        ' an earlier message.
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("nbFusionarPreCli").PerformClick())
            ' On failure, the assertion message lists the collected messages and errors.
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Recoger()
        End Try
        Assert.Equal("Marque al menos dos Presupuestos", p.Mensajes(0))
        ' One quote remains for the customer; P9650-1 must hold both lines and a total of 200.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM PreClientes WHERE numCdCliente=9650")))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto='P9650-1'")))
        Assert.Equal(200.0, CDbl(p.Sql("SELECT numTotalPresupuesto FROM PreClientes WHERE strNumPresupuesto='P9650-1'")))
    End Sub

    ' Contratos de presupuestos: a contract without a name is not saved; one with it is saved, then deleted.
    <Fact>
    Public Sub UnContratoSeGuardaYSeElimina()
        ' Starts at -1, so a handler that never ran fails the assertion instead of reading 0.
        Dim nGuardados As Integer = -1
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmContratosPresupuestos) Then Return False
                     ' The first save has no name and must not insert a contract.
                     Programa.Clic(f, "btnGuardar", False)
                     Programa.Buscar(Of Control)(f, "txtNombre").Text = "Contrato 9660"
                     Programa.Buscar(Of Control)(f, "memGenerales").Text = "Condiciones 9660"
                     Programa.Clic(f, "btnGuardar", False)
                     ' Counted inside the handler, between saving and deleting, because afterwards
                     ' the row is gone.
                     nGuardados = CInt(p.Sql("SELECT COUNT(*) FROM ContratosPresupuestos WHERE strNombre='Contrato 9660' AND memGenerales LIKE 'Condiciones 9660'"))
                     ' The second handler closes the window once Mensajes holds a message.
                     Programa.Clic(f, "btnEliminar")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmContratosPresupuestos) OrElse p.Mensajes.Count = 0 Then Return False
                     f.Close()
                     Return True
                 End Function)
        p.Mensajes.Clear()
        ' Total taken before the run; the same count afterwards means the saved contract was
        ' deleted and the nameless one never stored.
        Dim nTotal = CInt(p.Sql("SELECT COUNT(*) FROM ContratosPresupuestos"))
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnContratosPresu").PerformClick())
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Recoger()
        End Try
        Assert.Equal(1, nGuardados)
        Assert.Equal(nTotal, CInt(p.Sql("SELECT COUNT(*) FROM ContratosPresupuestos")))
    End Sub

    ' Presupuestos de proveedores: "new" from the search opens the quote; without lines it is refused; with a line
    ' it is saved in PreProveedores and ConPreProveedores with its total.
    <Fact>
    Public Sub UnPresupuestoDeProveedorSeGuardaConSusLineas()
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (9670, 'Proveedor 9670')")
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     ' nbNuevo is a non-public property read by reflection; its click is posted
                     ' with BeginInvoke so it runs after the handler returns.
                     Dim nb = f.GetType().GetProperty("nbNuevo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnPresupuestosC").PerformClick())
            Assert.True(p.EsperarPasos())
            ' The form below is found among the open forms only after EsperarPasos has seen the
            ' search window handled.
            p.Ejecutar(Sub()
                           Dim f = Application.OpenForms.OfType(Of frmPresupuestosProve).First()
                           ' aceValidar is fetched late-bound with CallByName; validar is Object,
                           ' so PerformClick is resolved at run time.
                           Dim validar As Object = CallByName(f.CtlBarraMtoGestion1, "aceValidar", CallType.Get)
                           Programa.Buscar(Of BaseEdit)(f, "slueNombre").EditValue = 9670
                           validar.PerformClick()
                           ' Matched with StartsWith, so the message may continue after this text.
                           Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se puede Validar un Presupuesto sin líneas"))
                           Dim dt = Programa.Tabla(f, "GridDetalles"), r = dt.NewRow()
                           ' Line amount 2 × 10 = 20; at 21% VAT the quote total is 20 × 1.21 =
                           ' 24.2.
                           r("strReferencia") = "REF9670" : r("numCantidad") = 2 : r("numCoste") = 10 : r("numTipoIVA") = 21
                           dt.Rows.Add(r)
                           validar.PerformClick()
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Dim sNum = CStr(p.Sql("SELECT strNumPresupuesto FROM PreProveedores WHERE numCdProvedor=9670"))
        Assert.Equal(20.0, CDbl(p.Sql("SELECT numImporte FROM ConPreProveedores WHERE strNumPresupuesto=@p0", sNum)))
        Assert.Equal(24.2, CDbl(p.Sql("SELECT numTotalPresupuesto FROM PreProveedores WHERE strNumPresupuesto=@p0", sNum)), 2)
    End Sub

    ' Domicilios (from the customer's card): a new address typed in the grid is saved for the customer and
    ' assigned to the card.
    <Fact>
    Public Sub UnDomicilioNuevoSeGuardaYSeAsignaAlCliente()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9690, 'Cliente 9690')")
        ' Registered before the customer window opens; it acts when the addresses window appears
        ' from the card.
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmDomicilios) Then Return False
                     Dim dt = Programa.Tabla(f, "GridDomicilios"), r = dt.NewRow()
                     ' Each entry is column=value, split on '=' into the column name and the value
                     ' written to the new row.
                     For Each c In {"strNombre=Entrega 9690", "strDomici=Calle 9690", "strCodPos=28001", "strPoblaci=Madrid", "strProvinc=Madrid"}
                         r(c.Split("="c)(0)) = c.Split("="c)(1)
                     Next
                     dt.Rows.Add(r)
                     ' Focuses the new row as handle Count - 1, which assumes the view shows rows
                     ' in table order.
                     Vista(f, "GridDomicilios").FocusedRowHandle = dt.Rows.Count - 1
                     Programa.Clic(f, "btnAsignar")
                     Return True
                 End Function)
        Dim nAsignado As Object = Nothing
        p.EnVentana(Of frmClientes)("btnClientes",
            Sub(f)
                Funciones.clsFunciones.sItemBuscarKeyDown = "9690"
                ' CargarDocumento is non-public and is invoked by reflection after
                ' sItemBuscarKeyDown is set to the customer number 9690.
                f.GetType().GetMethod("CargarDocumento", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
                Oculto(Programa.Buscar(Of SimpleButton)(f, "cmdDomicilios"))
                ' Read while the card is still open, after the addresses handler has assigned;
                ' compared below with the saved address's id.
                nAsignado = f.slueDomiEnvio.EditValue
            End Sub)
        Dim nId = p.Sql("SELECT numIdDomEnvio FROM DomEnvioClien WHERE numIdCliente=9690 AND strDomici='Calle 9690'")
        Assert.NotNull(nId)
        ' Both values are converted to Long, so the database value and the editor value compare as
        ' numbers.
        Assert.Equal(CLng(nId), CLng(nAsignado))
    End Sub

    ' IRPF y TC1 (from the CRM event): the amounts typed for the event's worker are saved and summed into the payroll.
    <Fact>
    Public Sub ElIrpfYElTc1SeSumanEnLaNomina()
        p.Sql("INSERT INTO Operarios (numCodigo, strNombre, strApellidos) VALUES (9680, 'Operario', '9680')")
        ' The event's expenses are 100; IRPF 15 + TC1 30 = 45, and the payroll is 100 + 45 = 145.
        p.Sql("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, numGastos, fDiaEvento) VALUES (9680, 9680, 9680, 100, @p0)", Now.Date)
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmIrpfTc1) Then Return False
                     Dim v = Vista(f, "GridNominas")
                     ' Row handle 0 is the first row, the one seeded for worker 9680.
                     v.SetRowCellValue(0, "numImporteIRPF", 15)
                     v.SetRowCellValue(0, "numImporteTC1", 30)
                     ' Closing is posted, so it happens after the handler has returned.
                     f.BeginInvoke(Sub() f.Close())
                     Return True
                 End Function)
        p.EnVentana(Of frmCRM_II)("btnCRM",
            Sub(f)
                ' nIdEvento is set before the hidden button is clicked, so the IRPF and TC1 window
                ' works on event 9680.
                f.nIdEvento = 9680
                Oculto(f.cmdIrpfTc1)
            End Sub)
        Assert.Equal(45.0, CDbl(p.Sql("SELECT numTotIrpfTc1 FROM CRM_GastosEvento WHERE numID=9680")))
        Assert.Equal(145.0, CDbl(p.Sql("SELECT numTotalNomina FROM CRM_GastosEvento WHERE numID=9680")))
    End Sub

    ' Devolución de un recibo (from the customer treasury: double click on the receipt's icon): the collected receipt
    ' is pending again, marked as returned, and the charge to the customer against the bank is in the journal.
    <Fact>
    Public Sub UnReciboDevueltoVuelveAQuedarPendiente()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strCtaContable) VALUES (9695, 'Cliente 9695', '43009695')")
        p.Sql("INSERT INTO BancosRemesas (numID, strNomBan, strCtaContaReme) VALUES (9695, 'Banco 9695', '57209695')")
        ' The receipt is already collected through bank 9695: 80 due, nothing pending and not
        ' pending.
        p.Sql("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, strConcepto, numCdCliente, strNombre, fecFechaFactura, fecFechaVto, numImporteVto, numPendienteVto, bolPendiente, bolCobrado, numCdCtaBancaria) VALUES ('R9695-01', 'F9695', 'Recibo 1', 9695, 'Cliente 9695', @p0, @p0, 80, 0, 0, 1, 9695)", Now.Date)
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmDevolRecibo) Then Return False
                     ' Accepts the return window; the confirmation question it raises is checked
                     ' after the treasury closes.
                     Programa.Clic(f, "btnAceptar")
                     Return True
                 End Function)
        p.EnVentana(Of frmTesoreria)("btnTesoreriaCli",
            Sub(f)
                IconoDelRecibo(f, "R9695-01")
            End Sub)
        Assert.Contains("¿Desea Realizar la Devolución de este Recibo?", p.Mensajes)
        ' Returned means pending again, with the full 80 pending and bolDevolucion set.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM VtosClientes WHERE strNumRecibo='R9695-01' AND bolDevolucion=1 AND bolPendiente=1 AND numPendienteVto=80")))
        ' The journal lines for the receipt are 80 debit on the customer's account and 80 credit
        ' on the bank's remittance account.
        Assert.Equal(80.0, CDbl(p.Sql("SELECT SUM(EURODEBE) FROM XDiario WHERE strNumRecibo='R9695-01' AND SUBCTA='43009695'")))
        Assert.Equal(80.0, CDbl(p.Sql("SELECT SUM(EUROHABER) FROM XDiario WHERE strNumRecibo='R9695-01' AND SUBCTA='57209695'")))
    End Sub
End Class
