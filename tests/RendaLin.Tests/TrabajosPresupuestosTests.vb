' Drives the sales windows through the shared Programa fixture and checks what quote-related
' actions write to the database. Each test seeds its own customer, VAT type, payment form and
' articles under its own number range. It registers handlers with Cuando for the windows it
' expects to open, runs the UI actions through Ejecutar, waits with EsperarPasos and releases the
' windows with Recoger, then queries the tables. Campo and Elegir reach non-public controls by
' reflection and imitate picking a lookup row. Presupuesto and Documento build the two-line
' document (quantities 1 and 2 at price 10, base 30) that most tests start from.
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports RendaLin.Suite.II

' Windows that the sales documents open for their quotes (frm2FactuPresu, frmSelecPresuPedido), checked on the database.
<Collection("Programa")>
Public Class TrabajosPresupuestosTests
    ''' <summary>
    ''' Fixture shared by every test in the "Programa" collection, so the login and database state
    ''' carry over between tests.
    ''' </summary>
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Logs in only when no main window exists yet, so later tests reuse the session the first
        ' one opened.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A customer paying at sight and articles REF<n> (21% VAT).
    Private Sub Datos(nCliente As Integer, ParamArray nArticulos() As Integer)
        ' The customer number doubles as the code of its VAT type and payment form, so each test's
        ' rows stay apart from the others'.
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (@p0, 21)", nCliente)
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (@p0, 'CONTADO', 1, '0')", nCliente)
        ' @p0 is used twice: once as the customer code and once as its payment form code, which
        ' links the customer to the CONTADO form inserted just above.
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago, strRegiIva) VALUES (@p0, @p1, @p0, 'General')", nCliente, "Cliente " & nCliente)
        For Each n In nArticulos
            ' Every article gets PVP 10 and the VAT type numbered like the customer, so a line of
            ' quantity q is worth 10·q before 21% VAT.
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva, numPVP, bolCompraVenta) VALUES (@p0, @p1, @p2, 10, 1)", "REF" & n, "Articulo " & n, nCliente)
        Next
    End Sub

    Private Shared Function Campo(o As Object, sNombre As String) As Object
        ' Finds public or non-public instance properties, such as the designer's control fields. A
        ' missing name gives Nothing from GetProperty, and the GetValue call then throws. Callers
        ' act on the returned Object through late binding.
        Return o.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(o)
    End Function

    ' A row picked in a lookup: its list opened, the row chosen (the editor takes valor), the list closed.
    Private Shared Sub Elegir(f As Form, sLookup As String, sCampo As String, nCodigo As Integer, valor As Object)
        Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, sLookup)
        ' The popup is opened first so that its PopupView holds rows that LocateByValue can
        ' search.
        slue.ShowPopup()
        slue.EditValue = valor
        Dim v = CType(slue.Properties.PopupView, GridView)
        ' Focuses the grid row whose sCampo equals nCodigo, the row a user would highlight before
        ' closing the list.
        v.FocusedRowHandle = v.LocateByValue(sCampo, nCodigo)
        ' Invokes the protected OnDropDownClosed of the editor's inner ComboBox, so the handlers
        ' that run when a user closes the list fire with the value set above.
        GetType(ComboBox).GetMethod("OnDropDownClosed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slue.Controls.OfType(Of ComboBox)().First(), {EventArgs.Empty})
    End Sub

    ' The quote window made new from its search window, its customer picked and its lines typed, then validated.
    Private Sub Presupuesto(nCliente As Integer, accion As Action(Of Form), ParamArray pasos() As Func(Of Form, Boolean))
        p.Cuando(Function(f)
                     ' Declines every window but the search one, so this handler waits until the
                     ' ribbon click opens it.
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim nb = Campo(f, "nbNuevo")
                     ' Clicks nbNuevo through BeginInvoke, after the handler has returned, so the
                     ' new-quote window opens outside the handler call.
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        ' Cleared so that message assertions after this call see only what this quote's flow
        ' showed.
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnPresupuestosV").PerformClick())
            ' Returns once the search-window handler above has run, which means the new quote
            ' window is open.
            Assert.True(p.EsperarPasos())
            ' The caller's steps are registered only now, before Validar and accion can open the
            ' windows they expect.
            For Each paso In pasos
                p.Cuando(paso)
            Next
            p.Ejecutar(Sub()
                           Dim f As Form = Application.OpenForms.OfType(Of frmPresupuestosClientes)().First()
                           Elegir(f, "slueNombre", "numCdCliente", nCliente, nCliente)
                           ' Line n uses article REF(nCliente+n), quantity n and price 10: 1·10 +
                           ' 2·10 gives base 30 and, at 21%, a total of 36.30.
                           For n = 1 To 2
                               Dim r = Programa.Buscar(Of Control)(f, "txtReferencia")
                               r.Text = "REF" & (nCliente + n)
                               ' Invokes the protected OnKeyDown with Enter, as if the reference
                               ' had been typed and confirmed, so the article's data loads into
                               ' the line editor.
                               r.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(r, {New KeyEventArgs(Keys.Enter)})
                               Programa.Buscar(Of BaseEdit)(f, "txtCantidad").EditValue = n
                               Programa.Buscar(Of BaseEdit)(f, "txtPrecio").EditValue = 10
                               Programa.Buscar(Of SimpleButton)(f, "btnOK").PerformClick()
                           Next
                           ' Validar saves the quote before accion runs, so accion acts on a
                           ' stored document.
                           Campo(Campo(f, "CtlBarraMtoGestion1"), "aceValidar").PerformClick()
                           accion(f)
                       End Sub)
            ' On a timeout the failure text joins the messages shown and the errors collected, to
            ' show where the flow stopped.
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            ' In Finally, so the windows are released even when an assertion fails.
            p.Recoger()
        End Try
    End Sub

    ' Dos facturas de un presupuesto (cmdCrear2FacDePresu): without the first line's description it asks for it; with it,
    ' the quote's base (30) is split in two invoices of 15 + VAT, each with the quote's lines at price 0 and the line of its amount.
    <Fact>
    Public Sub UnPresupuestoSeFacturaEnDos()
        ' Customer 20000 with articles REF20001 and REF20002, the two lines Presupuesto types.
        Datos(20000, 20001, 20002)
        Presupuesto(20000, Sub(f)
                               ' The window offers the rental series only: series A made one once the quote is saved.
                               p.Sql("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie='A'")
                               ' Runs after the quote has been validated, so the flag set just
                               ' above is in place when the window lists the series.
                               Programa.Clic(f, "cmdCrear2FacDePresu")
                           End Sub,
            Function(f)
                ' Ignores every window but the two-invoice dialog.
                If f.GetType() IsNot GetType(frm2FactuPresu) Then Return False
                Dim fp = CType(f, frm2FactuPresu)
                Elegir(f, "slueNombre1", "numCdCliente", 20000, "Cliente 20000")
                Elegir(f, "slueNombre2", "numCdCliente", 20000, "Cliente 20000")
                fp.txtLineaDetalle2.Text = "Segundo pago"
                ' The first attempt has only the second description filled, so it must raise the
                ' description prompt and create nothing.
                Programa.Clic(f, "cmdCrear", False)
                fp.txtLineaDetalle1.Text = "Primer pago"
                ' With both descriptions present, this click creates the two invoices.
                Programa.Clic(f, "cmdCrear", False)
                Return True
            End Function)
        ' Puts series A back to non-rental for the later tests that make documents in it.
        p.Sql("UPDATE SeriesCli SET bolAlquiler=0 WHERE sIdSerie='A'")
        Assert.Contains("Introduzca la Descripcion de la Línea de Detalle que incluirá el Importe de la Factura", p.Mensajes)
        Dim sPresu = CStr(p.Sql("SELECT strNumPresupuesto FROM PreClientes WHERE numCdCliente=20000"))
        ' Base 30 split in two gives 15 each; 15 × 1.21 = 18.15, the total expected on both
        ' invoices of this customer.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE strNumPresupuesto=@p0 AND numTotalFactura=18.15 AND numCdCliente=20000", sPresu)))
        ' Each invoice holds the quote's 2 lines plus its own amount line: 2 × 3 = 6.
        Assert.Equal(6, CInt(p.Sql("SELECT COUNT(*) FROM ConFacClientes c JOIN FacClientes f ON f.strNumFactura=c.strNumFactura WHERE f.strNumPresupuesto=@p0", sPresu)))
        ' The quote lines carry price 0, so the sum of all line amounts is only the two 15
        ' amounts, 30.
        Assert.Equal(30.0, CDbl(p.Sql("SELECT SUM(numImporte) FROM ConFacClientes c JOIN FacClientes f ON f.strNumFactura=c.strNumFactura WHERE f.strNumPresupuesto=@p0", sPresu)), 2)
    End Sub

    ' Dos facturas de un presupuesto de un evento: both invoices keep the quote's event.
    <Fact>
    Public Sub LasDosFacturasDelPresupuestoGuardanSuEvento()
        Datos(20050, 20051, 20052)
        Presupuesto(20050, Sub(f)
                               p.Sql("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie='A'")
                               ' Sets the event on the saved quote before the dialog opens, so the
                               ' invoices can take it from there.
                               Programa.Buscar(Of BaseEdit)(f, "txtIdEvento").EditValue = 20050
                               Programa.Clic(f, "cmdCrear2FacDePresu")
                           End Sub,
            Function(f)
                If f.GetType() IsNot GetType(frm2FactuPresu) Then Return False
                Dim fp = CType(f, frm2FactuPresu)
                Elegir(f, "slueNombre1", "numCdCliente", 20050, "Cliente 20050")
                Elegir(f, "slueNombre2", "numCdCliente", 20050, "Cliente 20050")
                fp.txtLineaDetalle1.Text = "Primer pago"
                fp.txtLineaDetalle2.Text = "Segundo pago"
                ' A single click here, because both descriptions are set before it.
                Programa.Clic(f, "cmdCrear", False)
                Return True
            End Function)
        p.Sql("UPDATE SeriesCli SET bolAlquiler=0 WHERE sIdSerie='A'")
        ' Both invoices of this customer must carry event 20050.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE numCdCliente=20050 AND numIdEvento=20050")))
    End Sub

    ' Dos facturas de un presupuesto with a name typed in the client box and no client picked from its list:
    ' it asks for the client, and no invoice line or header is written.
    <Fact>
    Public Sub SinClienteElegidoNoSeEmpiezaNingunaFactura()
        Datos(20060, 20061, 20062)
        Presupuesto(20060, Sub(f)
                               p.Sql("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie='A'")
                               Programa.Clic(f, "cmdCrear2FacDePresu")
                           End Sub,
            Function(f)
                If f.GetType() IsNot GetType(frm2FactuPresu) Then Return False
                Dim fp = CType(f, frm2FactuPresu)
                ' Types into the inner ComboBox without calling Elegir, so the lookup's value
                ' stays unset while text shows.
                fp.slueNombre1.Controls.OfType(Of ComboBox)().First().Text = "Cliente 2006"
                fp.slueNombre2.Controls.OfType(Of ComboBox)().First().Text = "Cliente 2006"
                fp.txtLineaDetalle1.Text = "Primer pago 20060"
                fp.txtLineaDetalle2.Text = "Segundo pago 20060"
                Programa.Clic(f, "cmdCrear", False)
                ' Closes the dialog itself, because no invoice is made and nothing else would
                ' close it.
                f.Close()
                Return True
            End Function)
        p.Sql("UPDATE SeriesCli SET bolAlquiler=0 WHERE sIdSerie='A'")
        Assert.Contains("Seleccione un Cliente", p.Mensajes)
        ' Both descriptions end in "pago 20060", so this count covers any line either invoice
        ' might have started.
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConFacClientes WHERE strDescripcion LIKE '%pago 20060'")))
    End Sub
    ' The order window the ribbon opens (the program's default instance).
    Private Shared ReadOnly Property Pedido As frmPedidosClientes
        Get
            Return RendaLin.Suite.II.My.MyProject.Forms.frmPedidosClientes
        End Get
    End Property

    ' Igualar presupuesto (the user's IgualarPresu on): a line added while editing an order whose lines come from two quotes
    ' opens frmSelecPresuPedido with both; the quote double-clicked there gets the line too, the other does not.
    <Fact>
    Public Sub LaLineaDelPedidoPasaAlPresupuestoElegido()
        Datos(20100, 20101, 20102)
        ' Header of order A2099020100 in series A, dated today, for customer 20100.
        p.Sql("INSERT INTO PedClientes (strNumPedido, strSerie, fecFecha, numCdCliente, strNomCliente, strRegiIva) VALUES ('A2099020100', 'A', @p0, 20100, 'Cliente 20100', 'General')", Now.Date)
        For Each n In {20101, 20102}
            ' Quotes A2099020101 and A2099020102, both for the same customer, are created with no
            ' lines of their own.
            p.Sql("INSERT INTO PreClientes (strNumPresupuesto, strSerie, fecFecha, numCdCliente, strNomCliente) VALUES (@p0, 'A', @p1, 20100, 'Cliente 20100')", "A20990" & n, Now.Date)
            ' One order line per quote, each tied to it through sNumPresupuesto, and each with its
            ' own nIdConPedCliente (20101, 20102).
            p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, nNumLineaDocumento, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numPrecio, numImporte, numTipoIVA, sNumPresupuesto) VALUES (@p0, 1, 'A2099020100', 'REF20101', 'Articulo 20101', 1, 1, 10, 10, 21, @p1)", n, "A20990" & n)
        Next
        Dim lPresus As New List(Of String)
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmSelecPresuPedido) Then Return False
                     Dim dt = Programa.Tabla(f, "grdAuxiliar")
                     ' Records the quote numbers offered, sorted so that the assertion does not
                     ' depend on grid order.
                     lPresus.AddRange(dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("sNumPresupuesto"))).OrderBy(Function(x) x))
                     Dim v = CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdAuxiliar").MainView, GridView)
                     ' Focuses quote A2099020102 so that the double-click below picks it.
                     v.FocusedRowHandle = v.LocateByValue("sNumPresupuesto", "A2099020102")
                     Programa.DobleClic(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdAuxiliar"))
                     Return True
                 End Function)
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub()
                           ' Turns on the user option that makes the order window ask which quote
                           ' should take a new line.
                           modInicio.objConfiguracion.struConfiUsuarios.IgualarPresu = True
                           ' Set to the order number just before AbrirPedidoVenta, which then
                           ' opens that order in the default instance.
                           Funciones.clsFunciones.sItemBuscarKeyDown = "A2099020100"
                           AbrirPedidoVenta(Pedido, True)
                           Dim f As Form = Pedido
                           ' Edit mode first, since lines can only be added while the order is
                           ' being edited.
                           Campo(Campo(f, "CtlBarraMtoGestion1"), "aceEditar").PerformClick()
                           Campo(f, "cmdAddReferencias").PerformClick()
                           Dim r = Programa.Buscar(Of Control)(f, "txtReferencia")
                           r.Text = "REF20102"
                           r.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(r, {New KeyEventArgs(Keys.Enter)})
                           Programa.Buscar(Of BaseEdit)(f, "txtCantidad").EditValue = 3
                           Programa.Buscar(Of BaseEdit)(f, "txtPrecio").EditValue = 10
                           ' Confirming the line is the point where the order, holding lines from
                           ' two quotes, opens frmSelecPresuPedido.
                           Programa.Clic(f, "btnOK")
                       End Sub)
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
            ' Validated only after the quote has been chosen, so the order is saved with the new
            ' line.
            p.Ejecutar(Sub() Campo(Campo(Pedido, "CtlBarraMtoGestion1"), "aceValidar").PerformClick())
        Finally
            ' Reset in Finally, so a failed run does not leave the option on for other tests.
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.IgualarPresu = False)
            p.Recoger()
        End Try
        Assert.Equal({"A2099020101", "A2099020102"}, lPresus)
        ' The chosen quote gets the new line with the quantity typed in the order, 3.
        Assert.Equal(3.0, CDbl(p.Sql("SELECT numCantidad FROM ConPreClientes WHERE strNumPresupuesto='A2099020102' AND strReferencia='REF20102'")))
        ' The other quote had no lines to begin with and must still have none.
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto='A2099020101'")))
    End Sub
    ' Importar informes (btnImportarInf): the folder of the file answered in the file dialog is listed, and the report ticked is imported.
    <Fact>
    Public Sub ElInformeSeImportaDesdeElDialogo()
        ' A folder with a fresh GUID name, so that runs do not see each other's files.
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "informes-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sDir)
        For Each sNombre In {"Informe 20200", "Informe 20201"}
            Dim dt As New DataTable("InformesNew")
            For Each sCol In {"sNombreReport", "sDescripcion", "sGrupo", "sSql", "sTodoEnteroXml"}
                dt.Columns.Add(sCol)
            Next
            dt.Columns.Add("bFormato", GetType(Boolean))
            dt.Rows.Add(sNombre, "Importado", "Pruebas", "SELECT strNombre FROM Clientes", "", False)
            ' Written with its schema, so each file can be read back as an InformesNew table
            ' holding one report.
            dt.WriteXml(IO.Path.Combine(sDir, sNombre & ".axs"), XmlWriteMode.WriteSchema)
        Next
        Dim lFicheros As New List(Of String)
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmImportaInfo" Then Return False
                     ' Clicks nbRuta after the handler returns, which opens the file dialog
                     ' answered by the next handler.
                     f.BeginInvoke(Sub() Campo(f, "nbRuta").PerformClick())
                     Return True
                 End Function)
        ' Mono's file dialog: the file's name typed and "Open" clicked.
        p.Cuando(Programa.DialogoFichero(IO.Path.Combine(sDir, "Informe 20200.axs")))
        p.Cuando(Function(f)
                     ' Waits until the list has been filled from the folder of the chosen file.
                     If f.GetType().Name <> "frmImportaInfo" OrElse Campo(f, "lstFiles").ItemCount = 0 Then Return False
                     Dim l = Campo(f, "lstFiles")
                     For i = 0 To l.ItemCount - 1
                         lFicheros.Add(CStr(l.Items.Item(i).Value))
                     Next
                     ' Ticks the second file, not the one chosen in the dialog, so the test tells
                     ' listing apart from importing.
                     l.SetItemChecked(lFicheros.IndexOf("Informe 20201.axs"), True)
                     f.BeginInvoke(Sub() Campo(f, "nbImportar").PerformClick())
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' Closes the window only once the import has reported one report, so the flow
                     ' does not end early.
                     If f.GetType().Name <> "frmImportaInfo" OrElse Not p.Mensajes.Contains("1 Informes importados") Then Return False
                     f.BeginInvoke(Sub() f.Close())
                     Return True
                 End Function)
        p.Mensajes.Clear()
        p.Pulsar("btnImportarInf")
        ' Both files in the folder are listed, even though the dialog named just one.
        Assert.Equal({"Informe 20200.axs", "Informe 20201.axs"}, lFicheros.OrderBy(Function(x) x))
        ' Only the ticked report, Informe 20201, is expected in the table among the two names.
        Assert.Equal("Informe 20201", CStr(p.Sql("SELECT sNombreReport FROM InformesNew WHERE sNombreReport LIKE 'Informe 2020%'")))
    End Sub
    ' A document of customer n made new from the ribbon item in series sSerie, with lines REF<n+1> and REF<n+2>, validated;
    ' then the action on its window. Returns the number that the window shows at the end.
    Private Function Documento(Of T As Form)(sBoton As String, n As Integer, sSerie As String, Optional accion As Action(Of Form) = Nothing) As String
        Dim f As T = p.Nuevo(Of T)(sBoton)
        ' Set inside the Ejecutar block; it stays Nothing if that block does not reach its last
        ' line.
        Dim sNum As String = Nothing
        Try
            p.Ejecutar(Sub()
                           Programa.Elegir(f, "slueNombre", "numCdCliente", n)
                           Programa.Elegir(f, "slueSerie", "sIdSerie", sSerie)
                           For i = 1 To 2
                               ' Line i uses REF(n+i), quantity i and price 10, so base 30 and
                               ' total 36.30 as in Presupuesto.
                               Programa.Linea(f, "REF" & (n + i), i, 10)
                           Next
                           Campo(Campo(f, "CtlBarraMtoGestion1"), "aceValidar").PerformClick()
                           ' Skipped when no action is given.
                           accion?.Invoke(f)
                           ' Read after the action, so a duplicated or re-numbered document
                           ' returns its new number.
                           sNum = Programa.Buscar(Of Control)(f, "txtNumeroDoc").Text
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Return sNum
    End Function

    ' Duplicar (nbDuplicarDoc) a saved quote and a saved invoice, then Validar: the copy is saved under the next number
    ' with both lines and the total; the source keeps its two lines.
    <Fact>
    Public Sub ElPresupuestoYLaFacturaSeDuplican()
        Datos(20300, 20301, 20302)
        ' Each entry gives the header table, its number column and its total column. The line
        ' table is the same name with "Con" in front.
        For Each d In {({"PreClientes", "strNumPresupuesto", "numTotalPresupuesto"}), ({"FacClientes", "strNumFactura", "numTotalFactura"})}
            Dim sOrigen As String = Nothing
            ' Keeps the saved number before duplicating; after Validar the window shows the copy's
            ' number, which Documento returns.
            Dim accion As Action(Of Form) = Sub(f)
                             sOrigen = Programa.Buscar(Of Control)(f, "txtNumeroDoc").Text
                             Campo(f, "nbDuplicarDoc").PerformClick()
                             Campo(Campo(f, "CtlBarraMtoGestion1"), "aceValidar").PerformClick()
                         End Sub
            Dim sCopia = If(d(0) = "PreClientes", Documento(Of frmPresupuestosClientes)("btnPresupuestosV", 20300, "A", accion),
                                                  Documento(Of frmFacturasClientes)("btnFacturasV", 20300, "A", accion))
            ' The copy must be stored under a different number from its source.
            Assert.NotEqual(sOrigen, sCopia)
            For Each sNum In {sOrigen, sCopia}
                ' Both documents keep the total 30 × 1.21 = 36.30.
                Assert.Equal(36.3, CDbl(p.Sql($"SELECT {d(2)} FROM {d(0)} WHERE {d(1)}=@p0 AND numCdCliente=20300", sNum)), 2)
                Assert.Equal(2, CInt(p.Sql($"SELECT COUNT(*) FROM Con{d(0)} WHERE {d(1)}=@p0 AND ((nNumLineaDocumento=1 AND strReferencia='REF20301' AND numCantidad=1) OR (nNumLineaDocumento=2 AND strReferencia='REF20302' AND numCantidad=2))", sNum)))
            Next
        Next
    End Sub

    ' Cambiar serie (btnCambiarSerie) of a saved quote to B, and an order made new in series C: each takes the next
    ' number of its series' counter for the year.
    <Fact>
    Public Sub ElPresupuestoPasaALaSerieBYElPedidoSeHaceEnLaC()
        Datos(20400, 20401, 20402)
        ' Saved first in series A, then moved to series B and validated again.
        Dim sPresu = Documento(Of frmPresupuestosClientes)("btnPresupuestosV", 20400, "A", Sub(f)
                                                                                               Campo(f, "btnCambiarSerie").PerformClick()
                                                                                               Programa.Elegir(f, "slueSerie", "sIdSerie", "B")
                                                                                               Campo(Campo(f, "CtlBarraMtoGestion1"), "aceValidar").PerformClick()
                                                                                           End Sub)
        Dim sPedido = Documento(Of frmPedidosClientes)("btnPedidosV", 20400, "C")
        For Each d In {({sPresu, "B", "PRESUPUESTOSVENTAS", "PreClientes", "strNumPresupuesto"}), ({sPedido, "C", "PEDIDOSVENTAS", "PedClientes", "strNumPedido"})}
            ' Counters live in a column named after the series, in the row for the table name plus
            ' the current year.
            Dim nUltimo = CInt(p.Sql($"SELECT {d(1)} FROM Contadores WHERE NomTabla=@p0", d(2) & Today.Year))
            ' The number is series + year + counter padded to six digits; for example, series B
            ' with counter 7 ends in "000007".
            Assert.Equal(d(1) & Today.Year & nUltimo.ToString("000000"), d(0))
            ' The change of series and the new order each keep the two lines.
            Assert.Equal(2, CInt(p.Sql($"SELECT COUNT(*) FROM Con{d(3)} WHERE {d(4)}=@p0", d(0))))
        Next
    End Sub

    ' Descuento sobre la base imponible (cmdBaseImpDto) while editing a quote of base 30 with a 10% commercial discount,
    ' its removal confirmed and 24 asked for: the commercial discount is gone and the lines carry the cut, 24 + VAT.
    <Fact>
    Public Sub ElDescuentoSobreLaBaseQuitaElDescuentoComercial()
        Datos(20500, 20501, 20502)
        ' Enters 24 as the new taxable base in the calculation window and confirms it there.
        Dim dialogo As Func(Of Form, Boolean) = Function(d)
                                                    If d.GetType() IsNot GetType(frmCalculoDtoBaseImp) Then Return False
                                                    Programa.Buscar(Of BaseEdit)(d, "txtNuevaBI").EditValue = 24
                                                    Programa.Clic(d, "cmdBaseImpDto", False)
                                                    Return True
                                                End Function
        Dim sPresu = Documento(Of frmPresupuestosClientes)("btnPresupuestosV", 20500, "A", Sub(f)
                                                                                               ' Registered before the click below, so the handler
                                                                                               ' is waiting when the window opens.
                                                                                               p.Cuando(dialogo)
                                                                                               Campo(Campo(f, "CtlBarraMtoGestion1"), "aceEditar").PerformClick()
                                                                                               Programa.Buscar(Of BaseEdit)(f, "txtPorDtoComerial").EditValue = 10
                                                                                               ' With the 10% commercial discount present, this
                                                                                               ' click asks to remove it first, then opens the
                                                                                               ' base-discount window.
                                                                                               Programa.Clic(f, "cmdBaseImpDto", False)
                                                                                               Campo(Campo(f, "CtlBarraMtoGestion1"), "aceValidar").PerformClick()
                                                                                           End Sub)
        Assert.Contains(p.Mensajes, Function(m) m.StartsWith("Se ha Detectado un Descuento Comercial"))
        ' The discount fields add to 0, so no commercial discount remains on the quote.
        Assert.Equal(0.0, CDbl(p.Sql("SELECT numPorDtoPP + numDescuentoPP FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)), 2)
        ' The lines carry the cut to base 24: 24 × 1.21 = 29.04.
        Assert.Equal(29.04, CDbl(p.Sql("SELECT numTotalPresupuesto FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)), 2)
    End Sub
End Class
