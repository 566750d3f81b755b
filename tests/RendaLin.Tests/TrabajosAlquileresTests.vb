' Drives the running program's windows through the shared Programa to check rental availability,
' sub-rental, rental returns, EAN groupings and repair orders, then asserts on what reached the
' database. Each test inserts its own rows with codes in its own range so that tests sharing the
' database do not read each other's data. Windows are handled either directly inside p.Ejecutar or
' by steps given to p.Cuando: a step returns False for a form it does not handle and True once it
' has acted, and each p.EsperarPasos call is asserted True. Refusals are checked through
' p.Mensajes, which the tests clear before acting. Configuration flags and the rental flag of
' series A are switched on for a test and switched back in Finally blocks, so a failed assertion
' does not leave them set for the next test.
Imports System.Reflection
Imports RendaLin.Suite.II

' Jobs of the groupings, customer repairs, sub-rental windows and rental availability, checked on the database
' (codes 19000-19999; availability 19100-19199).
<Collection("Programa")>
Public Class TrabajosAlquileresTests
    ''' <summary>
    ''' Shared by every test of the "Programa" xUnit collection, whose tests do not run in parallel,
    ''' so the open windows, messages and configuration belong to one test at a time.
    ''' </summary>
    Private ReadOnly p As Programa

    ''' <summary>
    ''' Logs in with "1" only while p.Principal is still Nothing, so only the first test of the
    ''' collection to run logs in and the rest reuse that session.
    ''' </summary>
    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Clicks the grid's row holding the value, as the user does.
    Private Shared Sub ClicFila(g As DevExpress.XtraGrid.GridControl, v As DevExpress.XtraGrid.Views.Grid.GridView, sCampo As String, valor As Object)
        ' LocateByValue gives the handle of the first row whose sCampo equals valor; it is focused
        ' first so the click below lands on that row.
        Dim h As Integer = v.LocateByValue(sCampo, valor)
        v.FocusedRowHandle = h
        ' The grid is backed by a DataGridView inside the GridControl; its protected
        ' OnCellMouseClick is reached by reflection to raise the same cell click a left mouse
        ' click would, at column 0 of row h.
        Dim t = g.Controls.OfType(Of DataGridView)().First()
        GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New DataGridViewCellMouseEventArgs(0, h, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
    End Sub

    ' Disponibilidad (codes 19100-19199): customer n, article R<n+1> with stock 1 and R<n+2> with stock 5 in warehouse 1,
    ' supplier n.
    Private Sub DatosDispo(n As Integer)
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (@p0, @p1)", n, "Cliente " & n)
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, strSeriePed, numTipoIva) VALUES (@p0, @p1, 'A', 21)", n, "Proveedor " & n)
        ' Each pair is {reference number, stock}: for n = 19100 this gives R19101 with stock 1 and
        ' R19102 with stock 5, both in warehouse 1.
        For Each a In {({n + 1, 1}), ({n + 2, 5})}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdAlmacen) VALUES (@p0, @p1, 1)", "R" & a(0), "Foco " & a(0))
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, @p1)", "R" & a(0), a(1))
        Next
    End Sub

    ' A rental order of customer n made new from the ribbon (ControlDisponibilidad on, series A a rental one), for
    ' tomorrow and the day after: validated once before its customer (refused), then with 3 of R<n+1> and 1 of R<n+2>;
    ' the action then runs on its window, and the steps on the windows that the action opens. Returns its number.
    ' bNoControl: R<n+1> is marked as an article without availability control.
    Private Function PedidoAlquiler(n As Integer, bNoControl As Boolean, accion As Action(Of frmPedidosClientes), ParamArray pasos() As Func(Of Form, Boolean)) As String
        DatosDispo(n)
        ' Always written, so R<n+1> carries bNoControlDispo set to the flag's value whether True
        ' or False.
        p.Sql("UPDATE Articulos SET bNoControlDispo=@p0 WHERE strReferencia=@p1", bNoControl, "R" & (n + 1))
        Dim sNum As String = Nothing
        ' The order form only takes the dates and the availability path when series A is a rental
        ' series; this is undone in the Finally block.
        p.Sql("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie='A'")
        ' The ribbon button opens the document search window first; this step presses its nbNuevo
        ' item. BeginInvoke defers the click until after the step has returned True.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim nb = f.GetType().GetProperty("nbNuevo", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        ' Cleared so that p.Mensajes(0) in the callers is the first message raised by this order.
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub()
                           ' The flag is set inside p.Ejecutar, together with the ribbon click
                           ' that opens the order window.
                           modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = True
                           p.Principal.RibbonControl1.Items("btnPedidosV").PerformClick()
                       End Sub)
            ' Asserts that the wait for the search-window step above succeeds before the order
            ' window is used.
            Assert.True(p.EsperarPasos())
            ' The caller's steps are registered before the action runs, so they are in place for
            ' any window the action opens.
            For Each paso In pasos
                p.Cuando(paso)
            Next
            p.Ejecutar(Sub()
                           Dim f = Application.OpenForms.OfType(Of frmPedidosClientes).First()
                           ' Validating before a customer is chosen is refused; the callers assert
                           ' that refusal as the first message.
                           f.CtlBarraMtoGestion1.aceValidar.PerformClick()
                           ' Programa.Elegir is given the form, the lookup's control name, the key
                           ' field and the key value; here customer n, then series A.
                           Programa.Elegir(f, "slueNombre", "numCdCliente", n)
                           Programa.Elegir(f, "slueSerie", "sIdSerie", "A")
                           f.dtFechaInicio.EditValue = Today.AddDays(1)
                           f.dtFechaDevol.EditValue = Today.AddDays(2)
                           ' Each pair is {reference number, quantity}: 3 units of R<n+1> against
                           ' stock 1 and 1 unit of R<n+2> against stock 5.
                           For Each l In {({n + 1, 3}), ({n + 2, 1})}
                               f.txtReferencia.Text = "R" & l(0)
                               ' Enter is sent through the protected OnKeyDown so the reference is
                               ' processed as if typed, before quantity and price are set and the
                               ' line is added with OK.
                               f.txtReferencia.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtReferencia, {New KeyEventArgs(Keys.Enter)})
                               f.txtCantidad.EditValue = l(1)
                               f.txtPrecio.EditValue = 10
                               f.btnOK.PerformClick()
                           Next
                           f.CtlBarraMtoGestion1.aceValidar.PerformClick()
                           ' The number is read after the second validation, which is the one that
                           ' runs with a customer and lines; with series A it starts with "A".
                           sNum = f.txtNumeroDoc.Text
                           accion(f)
                       End Sub)
            ' On failure, the assertion message carries the collected messages and errors.
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            ' Runs even when an assertion fails, followed by switching ControlDisponibilidad off
            ' and clearing the series' rental flag.
            p.Recoger()
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = False)
            p.Sql("UPDATE SeriesCli SET bolAlquiler=0 WHERE sIdSerie='A'")
        End Try
        Return sNum
    End Function

    ' Pedido de alquiler con control de disponibilidad: without a customer it is not validated; saved, its line of 3
    ' units of an article with stock 1 shows as not available and the line of 1 unit of one with stock 5 as available.
    <Fact>
    Public Sub ElPedidoMarcaLaLineaQueNoSePuedeServir()
        Dim dispo As New Dictionary(Of String, String)
        Dim sNum = PedidoAlquiler(19100, False, Sub(f)
                                             ' Reads every detail row after saving and keys its
                                             ' sDispo by reference, so the asserts below do not
                                             ' depend on row order.
                                             For i = 0 To f.GridDetallesView.RowCount - 1
                                                 dispo(CStr(f.GridDetallesView.GetRowCellValue(i, "strReferencia"))) = CStr(f.GridDetallesView.GetRowCellValue(i, "sDispo"))
                                             Next
                                         End Sub)
        Assert.StartsWith("No se puede Validar", p.Mensajes(0))
        Assert.StartsWith("A", sNum)
        Assert.Equal("NO", dispo("R19101"))
        Assert.Equal("SI", dispo("R19102"))
        ' Two rows each because the order spans two days, tomorrow and the day after, and
        ' ControlDisponibles holds one row per reference and day.
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM ControlDisponibles WHERE strNumPedido=@p0 AND strReferencia='R19101' AND sDispo='NO'", sNum)))
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM ControlDisponibles WHERE strNumPedido=@p0 AND strReferencia='R19102' AND sDispo='SI'", sNum)))
    End Sub

    ''' <summary>
    ''' Looks up a member of the maintenance bar by name through reflection and clicks it; used with
    ''' "aceEliminar".
    ''' </summary>
    Private Shared Sub Barra(f As frmPedidosClientes, sOpcion As String)
        f.CtlBarraMtoGestion1.GetType().GetProperty(sOpcion, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f.CtlBarraMtoGestion1).PerformClick()
    End Sub

    ' Faltas de disponibilidad: the saved order's short line leaves a row for each of its two days, with the 2 units
    ' missing, under the order's number; its line that can be served leaves none.
    <Fact>
    Public Sub LasFaltasListanLosDiasDeLaLineaCorta()
        ' The action does nothing, so the order is only created and saved before Faltas is opened.
        Dim sNum = PedidoAlquiler(19110, False, Sub(f)
                                         End Sub)
        Dim filas As DataRow() = Nothing
        ' Only the rows of this order's number are kept, so rows from other tests' orders do not
        ' count.
        p.EnVentana(Of frmFaltasDisponibilidad)("btnFaltasDispo", Sub(f) filas = Programa.Tabla(f, "GridFaltas").Select("strNumDoc='" & sNum & "'"))
        ' Ordered 3 against stock 1 leaves 3 - 1 = 2 missing, once for each of the two days;
        ' R19112 (1 against 5) gives no row.
        Assert.Equal({"R19111 2 Pedido Cliente", "R19111 2 Pedido Cliente"}, filas.Select(Function(r) r("strReferencia") & " " & r("nCanti") & " " & r("strTipoDoc")))
    End Sub

    ' Subalquilar, with quotes left out of the count (bNoCalcuPresuDispoActual: the window then counts every row of the
    ' day; otherwise only those that can be served, and it offers the free unit): the order's short line is offered
    ' with the 2 units missing and becomes a rental purchase order line of 2, after which the order's line can be
    ' served and leaves Faltas; the line that could already is not offered.
    <Fact>
    Public Sub LaLineaCortaSeSubalquilaConLoQueFalta()
        Dim ofrecidas As New Dictionary(Of String, Integer)
        ' Switched on in the database for this test only and switched back off in the Finally
        ' block below.
        p.Sql("UPDATE ConfiguracionGeneral SET bNoCalcuPresuDispoActual=1 WHERE Id=1")
        Try
            ' The action presses cmdSubAlquilar on the saved order; the step that follows handles
            ' the frmSubAlquilar window that click opens.
            PedidoAlquiler(19120, False, Sub(f) f.CtlBarraMtoGestion1.cmdSubAlquilar.PerformClick(),
                           Function(f)
                               If f.GetType() IsNot GetType(frmSubAlquilar) Then Return False
                               Dim v = CType(f, frmSubAlquilar).grdArticulosView
                               For i = 0 To v.RowCount - 1
                                   ' PEDIR is the quantity the window offers to order per
                                   ' reference; each row is then given supplier 19120, created by
                                   ' DatosDispo, and selected before cmdCrearPedidos.
                                   ofrecidas(CStr(v.GetRowCellValue(i, "strReferencia"))) = CInt(v.GetRowCellValue(i, "PEDIR"))
                                   v.SetRowCellValue(i, "nCdProveTmp", 19120)
                                   v.SetRowCellValue(i, "bolSelected", True)
                               Next
                               Programa.Clic(f, "cmdCrearPedidos")
                               Return True
                           End Function)
        Finally
            p.Sql("UPDATE ConfiguracionGeneral SET bNoCalcuPresuDispoActual=0 WHERE Id=1")
        End Try
        ' Only the short line is offered, with 3 ordered - 1 in stock = 2 units; R19122 (1 against
        ' stock 5) is absent.
        Assert.Equal({"R19121"}, ofrecidas.Keys)
        Assert.Equal(2, ofrecidas("R19121"))
        Assert.Equal(2.0, CDbl(p.Sql("SELECT numCantidad FROM ConPedProveedores WHERE strReferencia='R19121'")))
        ' After the 2 units are sub-rented, the order's line of 3 reads as available and has no
        ' rows left in Disponibilidad_Incid.
        Assert.Equal("SI", CStr(p.Sql("SELECT sDispo FROM ConPedClientes WHERE strReferencia='R19121'")))
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM Disponibilidad_Incid WHERE strReferencia='R19121'")))
    End Sub

    ' Pasar a albarán with BloquearAlbDispo on: the order with a short line is refused, no delivery note is made.
    <Fact>
    Public Sub ElPedidoConFaltasNoPasaAAlbaran()
        PedidoAlquiler(19130, False, Sub(f)
                                  ' Set inside the action, which runs within p.Ejecutar, and reset
                                  ' in its own Finally so the next steps of this test run without
                                  ' it.
                                  modInicio.objConfiguracion.struConfiGeneral.BloquearAlbDispo = True
                                  Try
                                      f.cmdFacturarDoc.PerformClick()
                                  Finally
                                      modInicio.objConfiguracion.struConfiGeneral.BloquearAlbDispo = False
                                  End Try
                              End Sub)
        Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se Puede Pasar este Pedido a Albarán"))
        ' Neither reference of the order has a delivery note line, so the refused pass made
        ' nothing.
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM ConAlbClientes WHERE strReferencia IN ('R19131', 'R19132')")))
        ' With BloquearPedDispo on, OK refuses the short line: only the other one is stored.
        p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.BloquearPedDispo = True)
        Try
            ' A second order with its own code range, 19160, so its references do not mix with the
            ' first order's rows.
            Dim sNum = PedidoAlquiler(19160, False, Sub(f)
                                                    End Sub)
            ' The OK for R19161 (3 against stock 1) is refused; R19162 (1 against 5) is still
            ' added.
            Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se Puede Añadir al Pedido esta Referencia"))
            Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia='R19161'", sNum)))
            Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia='R19162'", sNum)))
        Finally
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.BloquearPedDispo = False)
        End Try
    End Sub

    ' Eliminar el pedido: its rows in Faltas de disponibilidad go with it.
    <Fact>
    Public Sub AlEliminarElPedidoSeVanSusFaltas()
        Dim nAntes As Long
        Dim sNum = PedidoAlquiler(19140, False, Sub(f)
                                             ' Counted inside the action, after the order is saved
                                             ' and before the delete, to prove there were rows to
                                             ' remove: 2, one per day.
                                             nAntes = CLng(p.Sql("SELECT COUNT(*) FROM Disponibilidad_Incid WHERE strReferencia='R19141'"))
                                             Barra(f, "aceEliminar")
                                         End Sub)
        Assert.Equal(2L, nAntes)
        ' The confirmation question asked before the delete is recorded in p.Mensajes.
        Assert.Contains("Desea Eliminar el Pedido?", p.Mensajes)
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM Disponibilidad_Incid WHERE strNumDoc=@p0", sNum)))
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM PedClientes WHERE strNumPedido=@p0", sNum)))
    End Sub

    ' An article without availability control is never short: its line of 3 units with stock 1 shows as available
    ' and leaves no rows in Faltas de disponibilidad.
    <Fact>
    Public Sub ElArticuloSinControlNuncaFalta()
        Dim sNum = PedidoAlquiler(19150, True, Sub(f)
                                               End Sub)
        ' R19151 is the article marked with bNoControlDispo, so 3 units against stock 1 still read
        ' "SI".
        Assert.Equal("SI", CStr(p.Sql("SELECT sDispo FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia='R19151'", sNum)))
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM Disponibilidad_Incid WHERE strReferencia='R19151'")))
    End Sub

    ' Resumen de disponibilidad de pedidos: one article ordered on the same day from warehouse 1 (stock 10, 2 units) and
    ' from warehouse 19190 (stock 1, 3 units) gives a row for each warehouse, with its own stock and units; the day's
    ' cell of the second row lists only its own order.
    <Fact>
    Public Sub CadaAlmacenTieneSuFilaEnElResumen()
        ' Warehouse 19190 gets its own stock table, named Almacen followed by the warehouse code
        ' like Almacen1, holding one row per article.
        p.Sql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (19190, 'Almacén 19190')")
        p.Sql("CREATE TABLE Almacen19190 (IdArticulo nvarchar(50) NOT NULL PRIMARY KEY, numIdAlmacen smallint DEFAULT 0, strUbica1 nvarchar(20), strUbica2 nvarchar(20), strUbica3 nvarchar(20), strUbica4 nvarchar(20), " &
            "numStock money DEFAULT 0, nDisponibleEans real DEFAULT 0, numAlquiladasVen real DEFAULT 0, numAlquiladasCom real DEFAULT 0, nReparaciones real DEFAULT 0, nAgendaPend real DEFAULT 0, numEnRevision real DEFAULT 0)")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R19191', 'Foco 19191')")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES ('R19191', 1, 10)")
        p.Sql("INSERT INTO Almacen19190 (IdArticulo, numStock) VALUES ('R19191', 1)")
        ' Each triple is {row id, warehouse, units ordered}; the order numbers become A19191 and
        ' A19192, both on day 10 of the filtered month.
        For Each l In {({19191, 1, 2}), ({19192, 19190, 3})}
            p.Sql("INSERT INTO ControlDisponibles (numID, fecFecha, strReferencia, nIdAlmacen, strNumPedido, numPedidas) VALUES (@p0, @p1, 'R19191', @p2, @p3, @p4)", l(0), New Date(2041, 5, 10), l(1), "A" & l(0), l(2))
        Next
        Dim filas As List(Of String) = Nothing, pedidos As List(Of String) = Nothing
        p.EnVentana(Of frmControlDisponibilidad)("btnResumenDispoPed", Sub(f)
                                                                          ' The filter covers the whole month, so day 10 falls
                                                                          ' inside it and its units land in the numDia10
                                                                          ' column.
                                                                          f.dtDeFecha.EditValue = New Date(2041, 5, 1)
                                                                          f.dtAFecha.EditValue = New Date(2041, 5, 31)
                                                                          f.btnFiltrar.PerformClick()
                                                                          ' Rows of R19191 are sorted by warehouse and turned
                                                                          ' into "warehouse stock units-on-day-10"; warehouse
                                                                          ' 1 therefore comes first.
                                                                          filas = Programa.Tabla(f, "grdResumenRef").Select("strReferencia='R19191'", "numCdAlma").Select(Function(r) CStr(r("numCdAlma") & " " & r("numStock") & " " & r("numDia10"))).ToList()
                                                                          Dim v = f.grdResumenRefView, t = f.grdResumenRef.Controls.OfType(Of DataGridView)().First()
                                                                          Dim h As Integer = v.LocateByValue("numCdAlma", 19190)
                                                                          ' The column index is found by DataPropertyName
                                                                          ' "numDia10", and the row is the one of warehouse
                                                                          ' 19190, so the click lands on that row's day-10
                                                                          ' cell.
                                                                          GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New DataGridViewCellMouseEventArgs(t.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "numDia10").Index, h, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
                                                                          ' Reads the orders shown by the info grid after that
                                                                          ' cell click.
                                                                          pedidos = Programa.Tabla(f, "grdInfoPedidos").AsEnumerable().Select(Function(r) CStr(r("strNumPedido"))).ToList()
                                                                      End Sub)
        ' Warehouse 1 has stock 10 and 2 units; warehouse 19190 has stock 1 and 3 units.
        Assert.Equal({"1 10 2", "19190 1 3"}, filas)
        Assert.Equal({"A19192"}, pedidos)
    End Sub

    ' Agrupaciones: two free EANs go into a grouping; a quantity EAN with quantity 0 is refused.
    <Fact>
    Public Sub DosEansSeAgrupan()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R19010', 'Pieza 19010')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, bolConfirCantLaser) VALUES ('R19011', 'Tornillo 19011', 1)")
        ' Each string is "EAN,reference,quantity flag"; only R19011 and its EAN are set to ask for
        ' a quantity.
        For Each v In {"19010001,R19010,0", "19010002,R19010,0", "19011001,R19011,1"}.Select(Function(s) s.Split(","c))
            ' numID is the EAN modulo 100000: 19010001 gives 10001, 19010002 gives 10002 and
            ' 19011001 gives 11001.
            p.Sql("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, bolConfirCantLaser) VALUES (@p0, @p1, @p2, 'Ean ' + @p1, @p3)", CInt(v(0)) Mod 100000, v(0), v(1), CInt(v(2)))
        Next
        p.Sql("INSERT INTO ArticulosAgrupacionEan (strCodBarrasAgrupacion, strDescripcion) VALUES ('19000', 'Agrupación 19000')")
        p.EnVentana(Of frmAgrupaciones)("btnAgrupaciones", Sub(f)
                                                               ' Grouping 19000 is focused before aceAgrupar so the
                                                               ' EANs are added to it.
                                                               f.GridAgrupacionesView.FocusedRowHandle = f.GridAgrupacionesView.LocateByValue("strCodBarrasAgrupacion", "19000")
                                                               f.aceAgrupar.PerformClick()
                                                               ' Each pair is a reference and one of its free EANs;
                                                               ' the two R19010 EANs come in reverse order.
                                                               For Each r In {"R19010 19010002", "R19010 19010001", "R19011 19011001"}.Select(Function(s) s.Split(" "c))
                                                                   ClicFila(f.GridListado, f.GridListadoView, "strReferencia", r(0))
                                                                   ClicFila(f.grdEanLibres, f.grdEanLibresView, "strEan", r(1))
                                                                   ' Quantity 0 for all three: the R19010 EANs are
                                                                   ' added anyway, while the quantity EAN of R19011 is
                                                                   ' refused.
                                                                   f.txtCantidad.EditValue = 0
                                                                   f.cmdAgrupar.PerformClick()
                                                               Next
                                                           End Sub)
        ' Exactly one message, the refusal of R19011, and the two R19010 EANs are stored.
        Assert.Equal({"Introduzca la Cantidad"}, p.Mensajes.ToArray())
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion='19000' AND strReferencia='R19010'")))
    End Sub

    ' SAT clientes: an order with no serial number is refused; two orders of a customer are saved one after the other
    ' in the same window, each with its own number.
    <Fact>
    Public Sub DosOrdenesDeReparacionSeGuardan()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (19020, 'Cliente 19020')")
        p.EnVentana(Of frmSATclientes)("btnSatClientes", Sub(f)
                                                             ' The same window saves two orders in turn, each
                                                             ' started with aceAltas.
                                                             For Each sSerie In {"NS19021", "NS19022"}
                                                                 f.CtlBarraMto.aceAltas.PerformClick()
                                                                 ' After aceAltas the article field must be editable,
                                                                 ' including for the second order after a save.
                                                                 Assert.False(f.txtArticulo.Properties.ReadOnly)
                                                                 f.slueNombre.EditValue = "Cliente 19020"  ' this window's customer list is keyed by name
                                                                 f.slueNombre.ClosePopup()
                                                                 f.txtArticulo.Text = "Proyector " & sSerie
                                                                 f.memDiagnostico.Text = "No enciende"
                                                                 ' Each order is validated twice: first with an empty
                                                                 ' serial number, which is refused, then with its
                                                                 ' serial.
                                                                 For Each s In {"", sSerie}
                                                                     f.txtNumSerie.Text = s
                                                                     f.CtlBarraMto.aceValidar.PerformClick()
                                                                 Next
                                                             Next
                                                         End Sub)
        Assert.Equal({"Introduzca el Número de Serie", "Introduzca el Número de Serie"}, p.Mensajes.ToArray())
        ' COUNT(DISTINCT) on the order number proves the two saves received two numbers.
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(DISTINCT strNumOrdenCli) FROM SAT_Clientes WHERE numCdCliente=19020 AND strEstado='Pendiente' AND strDiagnostico='No enciende'")))
    End Sub

    ' Subalquilar, from a customer's order: with no line chosen it is refused; two lines of two suppliers give two rental orders.
    <Fact>
    Public Sub DosLineasSeSubalquilan()
        ' An order of customer 1 dated today, made directly in the database for the search window
        ' to find.
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente, fecFechaSolicitud, fecFechaEntrega) VALUES ('A2026019030', @p0, 1, 'Cliente 19030', @p0, @p0)", Today)
        For Each n In {19031, 19032}
            p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, strSeriePed, numTipoIva) VALUES (@p0, 'Proveedor ' + CAST(@p0 AS nvarchar(10)), 'A', 21)", n)
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R' + CAST(@p0 AS nvarchar(10)), 'Altavoz')", n)
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen) VALUES ('R' + CAST(@p0 AS nvarchar(10)), 1)", n)
            ' Each line's id and supplier equal n, with 2 units and sDispo 'NO', so both lines are
            ' candidates for sub-rental.
            p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCantidad, numCdAlmacen, fecFechaInicio, fecFechaFin, nCdProveTmp, sDispo) VALUES (@p0, 'A2026019030', 'R' + CAST(@p0 AS nvarchar(10)), 'Altavoz', 2, 1, @p1, @p1, @p0, 'NO')", n, Today)
            p.Sql("INSERT INTO ControlDisponibles (numID, fecFecha, strReferencia, strDescripcion, nIdAlmacen, strNumPedido, numPedidas, nIdLinPedido, sDispo) VALUES (@p0, @p1, 'R' + CAST(@p0 AS nvarchar(10)), 'Altavoz', 1, 'A2026019030', 2, @p0, 'NO')", n, Today)
        Next
        ' Opens the order by focusing its row in the search window and double-clicking the grid.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim v = CType(f, frmBusquedasDocs).BandedGridView1
                     v.FocusedRowHandle = v.LocateByValue("strNumPedido", "A2026019030")
                     Programa.DobleClic(CType(f, frmBusquedasDocs).GridControl)
                     Return True
                 End Function)
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnPedidosV").PerformClick())
            Assert.True(p.EsperarPasos())
            ' Two steps for the sub-rental window: with bMarcar False it clears every selection
            ' and is refused; with bMarcar True it selects all and creates the orders.
            For Each bMarcar In {False, True}
                p.Cuando(Function(f)
                             ' A step only acts when its bMarcar matches whether the refusal is
                             ' already in p.Mensajes, so the unselected attempt comes before the
                             ' selected one.
                             If f.GetType().Name <> "frmSubAlquilar" OrElse bMarcar <> p.Mensajes.Contains("Debe Seleccionar al menos una Referencia") Then Return False
                             Dim v = CType(f, frmSubAlquilar).grdArticulosView
                             For i = 0 To v.RowCount - 1
                                 v.SetRowCellValue(i, "bolSelected", bMarcar)
                             Next
                             Programa.Clic(f, "cmdCrearPedidos")
                             Return True
                         End Function)
            Next
            p.Ejecutar(Sub()
                           Dim f = Application.OpenForms.OfType(Of frmPedidosClientes).First()
                           ' CallByName gets cmdSubAlquilar late-bound from the bar and clicks it
                           ' on the open order window.
                           CallByName(f.CtlBarraMtoGestion1, "cmdSubAlquilar", CallType.Get).PerformClick()
                       End Sub)
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        Assert.Contains("Debe Seleccionar al menos una Referencia", p.Mensajes)
        ' One purchase order line per reference, each for its own supplier, 19031 and 19032.
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM ConPedProveedores WHERE strReferencia IN ('R19031', 'R19032')")))
    End Sub
    ' Devolución de alquiler (nbDevolucionAlq) of a rental delivery note of 3 + 2 units for 1 day: the lines show the
    ' last day of return (the note's date + its days); returning 5 of the first line is refused; 1 is returned, recorded
    ' with the 2 still pending, and the warehouse has 1 fewer rented out.
    <Fact>
    Public Sub ParteDelAlbaranDeAlquilerSeDevuelve()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (19200, 'Cliente 19200')")
        ' A rental delivery note dated today, for customer 19200.
        p.Sql("INSERT INTO AlbClientes (strNumAlbaran, strSerie, fecFecha, numCdCliente, strNomCliente, bolAlquiler) VALUES ('A2026019200', 'A', @p0, 19200, 'Cliente 19200', 1)", Today)
        For Each l In {({19201, 3}), ({19202, 2})}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES (@p0, 'Foco')", "R" & l(0))
            ' numAlquiladasVen starts equal to the units rented, 3 for R19201 and 2 for R19202.
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numAlquiladasVen) VALUES (@p0, 1, @p1)", "R" & l(0), l(1))
            p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, nNumLineaDocumento, strNumAlbaran, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numDiasAlq, fecFechaInicio, fecFechaFin) VALUES (@p0, @p1, 'A2026019200', @p2, 'Foco', 1, @p3, 1, @p4, @p4)", l(0), l(0) - 19200, "R" & l(0), l(1), Today)
        Next
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim v = CType(f, frmBusquedasDocs).BandedGridView1
                     v.FocusedRowHandle = v.LocateByValue("strNumAlbaran", "A2026019200")
                     Programa.DobleClic(CType(f, frmBusquedasDocs).GridControl)
                     Return True
                 End Function)
        Dim vMaxima As Object = Nothing
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnAlbaranesV").PerformClick())
            Assert.True(p.EsperarPasos())
            p.Cuando(Function(f)
                         If f.GetType() IsNot GetType(frmDevolArticulos) Then Return False
                         Dim fd = CType(f, frmDevolArticulos)
                         fd.grdLineasView.FocusedRowHandle = fd.grdLineasView.LocateByValue("strReferencia", "R19201")
                         ' The last return date is read before any return is made.
                         vMaxima = fd.grdLineasView.GetFocusedRowCellValue("FecFechaMax")
                         ' 5 is more than the 3 rented and is refused; 1 is then accepted.
                         For Each n In {5, 1}
                             fd.txtCantidadADevolver.EditValue = n
                             fd.cmdDevolParcial.PerformClick()
                         Next
                         ' The return window is closed through BeginInvoke, after the step has
                         ' returned True.
                         f.BeginInvoke(Sub() f.Close())
                         Return True
                     End Function)
            p.Ejecutar(Sub() Application.OpenForms.OfType(Of frmAlbaranesClientes).First().nbDevolucionAlq.PerformClick())
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Recoger()
        End Try
        ' Today plus the line's 1 day of rental.
        Assert.Equal(CObj(Today.AddDays(1)), vMaxima)
        Assert.Contains("No se pueden Devolver mas Unidades de las Alquiladas", p.Mensajes)
        Assert.Equal(1.0, CDbl(p.Sql("SELECT numDevAlq FROM ConAlbClientes WHERE nIdConAlbCliente=19201")))
        Assert.Equal(0.0, CDbl(p.Sql("SELECT numDevAlq FROM ConAlbClientes WHERE nIdConAlbCliente=19202")))
        ' The returned unit is recorded with 3 - 1 = 2 still pending.
        Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM ConAlbClientes_Dev WHERE strNumAlbaran='A2026019200' AND nIdConAlbCliente=19201 AND numCantidad=1 AND numPendientes=2")))
        ' The 3 rented units of R19201 drop by the 1 returned, to 2.
        Assert.Equal(2.0, CDbl(p.Sql("SELECT numAlquiladasVen FROM Almacen1 WHERE IdArticulo='R19201'")))
    End Sub

    ' Presupuesto de alquiler with BloquearPreDispo on: OK refuses the short line (3 units of an article with stock 1)
    ' and only the other line is stored (coefficients off).
    <Fact>
    Public Sub ElPresupuestoNoGuardaLaLineaQueNoSePuedeServir()
        ' Customer 19170, R19171 with stock 1, R19172 with stock 5 and supplier 19170.
        DatosDispo(19170)
        p.Sql("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie='A'")
        ' The three flags are set together inside p.Ejecutar and cleared together in the Finally
        ' block.
        p.Ejecutar(Sub()
                       modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = True
                       modInicio.objConfiguracion.struConfiGeneral.BloquearPreDispo = True
                       modInicio.objConfiguracion.struConfiGeneral.bNoUsarCoef = True
                   End Sub)
        Dim sNum As String = Nothing
        Try
            Dim f = p.Nuevo(Of frmPresupuestosClientes)("btnPresupuestosV")
            p.Ejecutar(Sub()
                           Programa.Elegir(f, "slueNombre", "numCdCliente", 19170)
                           Programa.Elegir(f, "slueSerie", "sIdSerie", "A")
                           Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "dtFechaInicio").EditValue = Today.AddDays(1)
                           Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "dtFechaDevol").EditValue = Today.AddDays(2)
                           ' R19171 with 3 units against stock 1 is the line that BloquearPreDispo
                           ' refuses.
                           Programa.Linea(f, "R19171", 3, 10)
                           Programa.Linea(f, "R19172", 1, 10)
                           f.CtlBarraMtoGestion1.aceValidar.PerformClick()
                           ' The quote number is read after validation and used to look up its
                           ' stored lines.
                           sNum = Programa.Buscar(Of Control)(f, "txtNumeroDoc").Text
                       End Sub)
        Finally
            p.Recoger()
            p.Ejecutar(Sub()
                           modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = False
                           modInicio.objConfiguracion.struConfiGeneral.BloquearPreDispo = False
                           modInicio.objConfiguracion.struConfiGeneral.bNoUsarCoef = False
                       End Sub)
            p.Sql("UPDATE SeriesCli SET bolAlquiler=0 WHERE sIdSerie='A'")
        End Try
        Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se Puede Añadir al Presupuesto esta Referencia"))
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto=@p0 AND strReferencia='R19171'", sNum)))
        Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto=@p0 AND strReferencia='R19172'", sNum)))
    End Sub

    ' Orden de reparación (S.A.T.) without barcodes: a new order of an article counts one more unit in repair in its
    ' warehouse.
    <Fact>
    Public Sub LaOrdenDeReparacionNuevaCuentaLaUnidadEnReparacion()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R19300', 'Foco')")
        ' Stock 2 and 2 EAN-available units in warehouse 1.
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock, nDisponibleEans) VALUES ('R19300', 1, 2, 2)")
        p.EnVentana(Of frmSAT)("btnOrdenRepar", Sub(f)
                                                    f.CtlBarraMto.aceAltas.PerformClick()
                                                    ' The reference is typed into slueRef directly.
                                                    f.slueRef.Text = "R19300"
                                                    f.memDiagnostico.Text = "No enciende"
                                                    f.CtlBarraMto.aceValidar.PerformClick()
                                                End Sub)
        Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM OrdenReparacion WHERE strReferencia='R19300' AND strEstado='Pendiente'")))
        ' Saving the new order leaves the article's nReparaciones in warehouse 1 at 1.
        Assert.Equal(1.0, CDbl(p.Sql("SELECT nReparaciones FROM Almacen1 WHERE IdArticulo='R19300'")))
    End Sub
End Class
