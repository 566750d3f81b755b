' Drives the statistics and utilities windows through the shared Programa fixture and checks their
' grids, totals, messages and saved rows against rows each test inserts first. Most tests register
' a chain of steps with Cuando, each a predicate over the open form that returns False until its
' window and its condition are there, and then open the window from the ribbon. The steps copy
' results into local variables that the asserts check afterwards. Navigation buttons are reached
' through Campo and clicked through Pulsar, editors are set through Poner, and EnVentana is used
' where the whole job fits in one callback.
Imports RendaLin.Suite.II
Imports System.Reflection
Imports DevExpress.XtraEditors

' Jobs of the statistics and utilities items (Estado de la Empresa, Compras/Ventas, Control de Ventas,
' Etiquetas): the figures on screen add up to the documents made for them, and a harmless mistake gets
' the answer its code gives.
<Collection("Programa")>
Public Class TrabajosEstadisticasTests
    Private ReadOnly p As Programa

    ''' <summary>
    ''' Each test gets the shared fixture; the login with "1" happens only while it has no main
    ''' window, so later tests in the collection skip it.
    ''' </summary>
    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A form's field that is not a control (navigation buttons).
    Private Shared Function Campo(f As Form, sNombre As String) As Object
        ' Looks the name up as an instance property, public or not. A name with no such property
        ' makes GetProperty return Nothing, and GetValue then throws NullReferenceException.
        Return f.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Clicks the navigation button once the current step returns.
    Private Shared Sub Pulsar(f As Form, sBoton As String)
        ' The cast throws InvalidCastException if the named property holds anything other than a
        ' NavButton.
        Dim nb = CType(Campo(f, sBoton), DevExpress.XtraBars.Navigation.NavButton)
        f.BeginInvoke(Sub() nb.PerformClick())
    End Sub

    Private Shared Sub Poner(f As Form, sCampo As String, valor As Object)
        ' Sets the value on the editor that Programa.Buscar finds by name, so the editor's own
        ' value-change handling runs as it would for a user's entry.
        Programa.Buscar(Of BaseEdit)(f, sCampo).EditValue = valor
    End Sub

    ' Estado de la Empresa: a year before 2011 calculates nothing; the current year lists the customer's
    ' invoices by month, with its account and name.
    <Fact>
    Public Sub ElEstadoDeLaEmpresaSumaLasFacturasDelCliente()
        ' The invoices are dated in the current year, because the last calculation runs on
        ' Now.Year and must find them.
        Dim nAño = Now.Year
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strCtaContable) VALUES (10020, 'Cliente 10020', '4300010020')")
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalImporte) VALUES ('E10020A', 'A', 10020, @p0, 100)", New Date(nAño, 1, 10))
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalImporte) VALUES ('E10020B', 'A', 10020, @p0, 50)", New Date(nAño, 3, 10))
        ' Another customer's month reaches six figures with cents: they are kept.
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strCtaContable) VALUES (10021, 'Cliente 10021', '4300010021')")
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalImporte) VALUES ('E10021A', 'A', 10021, @p0, 123456.78)", New Date(nAño, 2, 10))
        ' Selects the Ventas rows of customer 10020 from the table behind the grid; it is
        ' evaluated again in each step, after each calculation.
        Dim filas = Function(f As Form) Programa.Tabla(f, "grdAuxiliar").Select("numCodigo=10020 AND strTipo='Ventas'")
        ' The starting values -1 and Nothing make the asserts fail if the step that fills them
        ' never ran.
        Dim n2010 As Integer = -1, fila As DataRow = Nothing, filaGrande As DataRow = Nothing
        ' First step: the year 2010 is calculated. The click is only posted, so its result is read
        ' by the next step.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmEstadoEmpresa" Then Return False
                     Poner(f, "txtAño", 2010)
                     Pulsar(f, "nbCalcular")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmEstadoEmpresa" Then Return False
                     ' Reads the 2010 result here, one step after its calculation was posted, then
                     ' starts the current year's calculation in the same way.
                     n2010 = filas(f).Length
                     Poner(f, "txtAño", nAño)
                     Pulsar(f, "nbCalcular")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' Declines until the current year's rows for 10020 are in the grid, so it
                     ' never reads an empty result left from 2010.
                     If f.GetType().Name <> "frmEstadoEmpresa" OrElse filas(f).Length = 0 Then Return False
                     fila = filas(f)(0)
                     filaGrande = Programa.Tabla(f, "grdAuxiliar").Select("numCodigo=10021 AND strTipo='Ventas'")(0)
                     f.Close()
                     Return True
                 End Function)
        ' The three registered steps act only once this ribbon button opens frmEstadoEmpresa.
        p.Pulsar("btnEstadoEmp")
        Assert.Equal(0, n2010)
        ' January 100 plus March 50 gives the annual 150; the customer's other months stay out of
        ' these columns.
        Assert.Equal({100.0, 50.0, 150.0}, {CDbl(fila("numEnero")), CDbl(fila("numMarzo")), CDbl(fila("numImpAnual"))})
        Assert.Equal("4300010020 Cliente 10020", fila("strCuenta") & " " & fila("strTitulo"))
        ' The one February invoice is the whole year, so both columns must show 123456.78 with its
        ' cents.
        Assert.Equal({123456.78, 123456.78}, {CDbl(filaGrande("numFebrero")), CDbl(filaGrande("numImpAnual"))})
    End Sub

    ' Compras/Ventas: a year left at 0 takes the current one; each month holds the invoices less freight
    ' and discount, for a customer (Ventas) and a supplier (Compras).
    <Fact>
    Public Sub ComprasVentasSumaLasFacturasPorMes()
        Dim nAño = Now.Year
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strPoblaci, strProvinc) VALUES (10030, 'Cliente 10030', 'Talavera', 'Toledo')")
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (10031, 'Proveedor 10031')")
        ' Each array is: table, code column, invoice number, month, total, freight, prompt-payment
        ' discount, and customer or supplier code.
        For Each f In {({"FacClientes", "numCdCliente", "E10030A", "2", "1000", "50", "20", "10030"}), ({"FacClientes", "numCdCliente", "E10030B", "2", "200", "0", "0", "10030"}),
                       ({"FacClientes", "numCdCliente", "E10030C", "5", "300", "0", "0", "10030"}), ({"FacProveedores", "numCdProvedor", "E10031A", "4", "400", "10", "0", "10031"})}
            ' Only the table and column names are joined into the SQL; every value goes in as a
            ' parameter @p0 to @p5.
            p.Sql("INSERT INTO " & f(0) & " (strNumFactura, strSerie, " & f(1) & ", fecFecha, numTotalImporte, numPortes, numDescuentoPP) VALUES (@p0, 'A', @p1, @p2, @p3, @p4, @p5)",
                  f(2), CInt(f(7)), New Date(nAño, CInt(f(3)), 10), CDbl(f(4)), CDbl(f(5)), CDbl(f(6)))
        Next
        Dim venta As DataRow = Nothing, compra As DataRow = Nothing, sAño As String = ""
        p.EnVentana(Of frmEstadCliPro)("btnComprasVentas",
                    Sub(f)
                        ' A year of 0 is set before the calculation; the test then expects the
                        ' window to have replaced it with the current year.
                        Poner(f, "txtAño", 0)
                        f.nbVentas.PerformClick()
                        ' The year is read after the Ventas click, so it is the value the
                        ' calculation left in the box.
                        sAño = CStr(Programa.Buscar(Of BaseEdit)(f, "txtAño").EditValue)
                        venta = Programa.Tabla(f, "grdAuxiliar").Select("numCdCliente=10030")(0)
                        f.nbCompras.PerformClick()
                        compra = Programa.Tabla(f, "grdAuxiliar").Select("numCdProvedor=10031")(0)
                        f.Close()
                    End Sub)
        Assert.Equal(CStr(nAño), sAño)
        ' February: (1000 - 50 - 20) + 200 = 1130; May: 300; year: 1130 + 300 = 1430.
        Assert.Equal({1130.0, 300.0, 1430.0}, {CDbl(venta("nFebrero")), CDbl(venta("nMayo")), CDbl(venta("nTotal"))})
        Assert.Equal("Cliente 10030 Talavera Toledo", venta("strNombre") & " " & venta("strPoblacion") & " " & venta("strProvincia"))
        ' The supplier's April invoice: 400 - 10 of freight = 390, also its year total.
        Assert.Equal({390.0, 390.0}, {CDbl(compra("nAbril")), CDbl(compra("nTotal"))})
    End Sub

    ' Control de Ventas: the invoice lines of the day give sales, cost, profit and freight; a start date
    ' after the end date is refused and set to the end date.
    <Fact>
    Public Sub ElControlDeVentasSumaLasLineasDeLasFacturas()
        Dim dDia As New Date(2011, 3, 15)
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('REF10040A', 'Foco 10040'); INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('REF10040B', 'Cable 10040')")
        ' The freight of 12 is on the invoice header, not on its lines.
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, strNomCliente, fecFecha, numPortes) VALUES ('E10040', 'A', 10040, 'Cliente 10040', @p0, 12)", dDia)
        p.Sql("INSERT INTO ConFacClientes (nIdConFacCliente, strNumFactura, strReferencia, numCantidad, numPrecio, numImporte, numPrecioCoste) VALUES (10040, 'E10040', 'REF10040A', 2, 50, 100, 30)")
        p.Sql("INSERT INTO ConFacClientes (nIdConFacCliente, strNumFactura, strReferencia, numCantidad, numPrecio, numImporte, numPrecioCoste) VALUES (10041, 'E10040', 'REF10040B', 1, 80, 80, 50)")
        Dim totales As Double() = Nothing, dDe As Object = Nothing
        p.EnVentana(Of frmControlVentas)("btnControlVentas",
                    Sub(f)
                        Poner(f, "dtpFechaDe", dDia)
                        Poner(f, "dtpFechaA", dDia)
                        f.nbFacturasV.PerformClick()
                        ' The four totals are read in this order: sales, cost, profit and freight,
                        ' to match the expected array below.
                        totales = New String() {"txtTotalVentaFac", "txtTotalCosteFac", "txtBeneficioFac", "txtPortesFac"}.Select(Function(t) CDbl(Programa.Buscar(Of BaseEdit)(f, t).EditValue)).ToArray()
                        ' A start date one day after the end date, to trigger the refusal.
                        Poner(f, "dtpFechaDe", dDia.AddDays(1))
                        f.nbFacturasV.PerformClick()
                        dDe = Programa.Buscar(Of BaseEdit)(f, "dtpFechaDe").EditValue
                        f.Close()
                    End Sub)
        ' Sales 100 + 80 = 180; cost 2 × 30 + 1 × 50 = 110; profit 180 - 110 = 70; freight 12 from
        ' the header.
        Assert.Equal({180.0, 110.0, 70.0, 12.0}, totales)
        Assert.Contains("'De Fecha' no puede ser Mayor a 'A Fecha' ", p.Mensajes)
        ' After the refusal the start date is back at dDia, the end date.
        Assert.Equal(dDia, CDate(dDe))
    End Sub

    ' Etiquetas: printing with no format is refused; a subfamily adds a label per article and an article
    ' with quantity 2 adds two, with its EAN and location; the grid lists them with their prices.
    <Fact>
    Public Sub LasEtiquetasSeAñadenPorSubfamiliaYPorArticulo()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, strCodSubFamilia) VALUES ('REF10050', 'Foco 10050', 12.5, 'E10050')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, strCodSubFamilia) VALUES ('REF10051', 'Cable 10051', 7.5, 'E10050')")
        p.Sql("INSERT INTO SubFamilias (strCdSubFamilia, strDescripcion) VALUES ('E10050', 'Subfamilia 10050')")
        ' n0 marks how many messages existed before this test, so its own messages start at index
        ' n0.
        Dim n0 = p.Mensajes.Count, nSuma As Double = -1
        Dim filas = Function(f As Form) Programa.Tabla(f, "grdEtiquetas").Select("strReferencia LIKE 'REF1005*'")
        ' First step: Imprimir pressed with no label format chosen.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmEtiquetas" Then Return False
                     Pulsar(f, "nbImprimir")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' Declines until a message newer than n0 appears, meaning the refusal came
                     ' first; then the subfamily is added.
                     If f.GetType().Name <> "frmEtiquetas" OrElse p.Mensajes.Count = n0 Then Return False
                     Poner(f, "slueSubFamilias", "E10050")
                     Programa.Clic(f, "sbAceptar")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' Waits for exactly the two subfamily labels before adding the article by
                     ' hand.
                     If f.GetType().Name <> "frmEtiquetas" OrElse filas(f).Length <> 2 Then Return False
                     Poner(f, "slueRef", "REF10051")
                     ' Field and value pairs of the manual label: price 9 and quantity 2.
                     For Each c In {({"txtDescripcion", "Cable 10051"}), ({"txtPrecio", "9"}), ({"txtCantidad", "2"}), ({"txtEan", "8410010051"}), ({"txtUbicacion", "Estante 10050"})}
                         Poner(f, c(0), c(1))
                     Next
                     Programa.Clic(f, "cmdAceptar")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' Four rows: two from the subfamily and two from the quantity of 2.
                     If f.GetType().Name <> "frmEtiquetas" OrElse filas(f).Length <> 4 Then Return False
                     ' 12.5 + 7.5 from the subfamily plus 9 + 9 from the manual article = 38.
                     nSuma = filas(f).Sum(Function(r) CDbl(r("numPrecio")))
                     ' Two labels selected and deleted with the Delete key (confirmed) leave the table too.
                     Dim v = CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdEtiquetas").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                     v.ClearSelection()
                     For h = 0 To v.RowCount - 1
                         ' Selects only the rows whose price is not 9, which are the two subfamily
                         ' labels.
                         If CStr(v.GetRowCellValue(h, "strReferencia")) Like "REF1005*" AndAlso CDbl(v.GetRowCellValue(h, "numPrecio")) <> 9 Then v.SelectRow(h)
                     Next
                     ' OnKeyDown is protected, so it is called through reflection on the grid
                     ' control with a Delete key event.
                     GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Programa.Buscar(Of Control)(f, "grdEtiquetas"), {New KeyEventArgs(Keys.Delete)})
                     f.Close()
                     Return True
                 End Function)
        p.Pulsar("btnEtiquetas")
        ' The first message after n0 must be the refusal to print without a format.
        Assert.Equal("Seleccione un Formato de Etiquetas", p.Mensajes(n0))
        Assert.Equal(38.0, nSuma)
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM Etiquetas WHERE strReferencia='REF10051' AND strEan='8410010051' AND strUbicacion='Estante 10050'")))
        ' Only the two REF10051 labels remain in Etiquetas after the deletion.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM Etiquetas WHERE strReferencia IN ('REF10050', 'REF10051')")))
    End Sub

    ' Comparativa de alquileres: an article's delivery-note lines of today, one of them still out (no end date), are
    ' analysed into the month; the year's amount keeps its cents.
    <Fact>
    Public Sub ElAnalisisDeAlquileresCuentaLaLineaSinFin()
        Dim dHoy As Date = Date.Today
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('REF10060', 'Artículo 10060')")
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad, numImporte, numCdAlmacen, fecFechaInicio, fecFechaFin) VALUES (10060, 'E10060A', 'REF10060', 2, 300000.1, 1, @p0, @p0)", dHoy)
        ' This line has no fecFechaFin, which makes it the line still out.
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad, numImporte, numCdAlmacen, fecFechaInicio) VALUES (10061, 'E10060B', 'REF10060', 1, 0.01, 1, @p0)", dHoy)
        p.EnVentana(Of frmAnalisisAlquiler)("btnComparativaAlq", Sub(f)
                                                                   f.chkAlb.Checked = True
                                                                   ' Focuses the grid row of REF10060 before the
                                                                   ' analysis button is pressed.
                                                                   f.grdAuxiliarView.FocusedRowHandle = f.grdAuxiliarView.LocateByValue("strReferencia", "REF10060")
                                                                   f.cmdAnalizarRef.PerformClick()
                                                               End Sub)
        Dim sFila As String = " FROM Analisis_Alquiler WHERE strReferencia='REF10060' AND sTipoDoc='Alquilados' AND numAño=@p0"
        ' The month column is numMes followed by today's month number; quantities 2 + 1 = 3.
        Assert.Equal(3.0, CDbl(p.Sql("SELECT numMes" & dHoy.Month & sFila, dHoy.Year)))
        ' 300000.1 + 0.01 = 300000.11; rounding to two places absorbs the floating-point error of
        ' the Double sum.
        Assert.Equal(300000.11, Math.Round(CDbl(p.Sql("SELECT numImporteAnual" & sFila, dHoy.Year)), 2))
    End Sub
End Class
