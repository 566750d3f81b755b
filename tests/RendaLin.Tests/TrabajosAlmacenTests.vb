' Works warehouse and reference windows of the running program through the shared Programa fixture
' and checks what they leave in the database. Each test first inserts its own rows with p.Sql,
' then either works a window inside p.EnVentana or queues handlers with p.Cuando, which decline
' any form but the expected one by returning False and otherwise work it, and starts them with
' p.Pulsar or ribbon clicks run through p.Ejecutar. Where p.EsperarPasos is used, p.Recoger sits
' in a Finally block so it runs even when an assertion fails. Assertions compare grid rows read
' with Filas, the texts collected in p.Mensajes, and the rows left in the tables.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports RendaLin.Suite.II

' Jobs of the warehouse and reference windows, checked on the database (rows 9700-9799; the inventory list 26050-26059; a lot's and EANs' grid changes 36100-36199).
<Collection("Programa")>
Public Class TrabajosAlmacenTests
    ''' <summary>
    ''' The running program shared by every class in the "Programa" collection; xUnit passes it to
    ''' the constructor.
    ''' </summary>
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' xUnit builds the class once per test, so logging in only while there is no main window
        ' makes the login happen once for the shared program.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' The rows of a window's grid, by one column.
    Private Shared Function Filas(f As Form, sGrid As String, sCampo As String) As List(Of String)
        ' Reads the DataTable behind the named grid and turns each value of the column into text
        ' with the invariant culture, so numbers compare the same on any locale.
        Return Programa.Tabla(f, sGrid).AsEnumerable().Select(Function(r) Convert.ToString(r(sCampo), Globalization.CultureInfo.InvariantCulture)).ToList()
    End Function

    ' Faltas de disponibilidad: the shortage of the dates asked is listed, not outside them; a double click opens its order.
    <Fact>
    Public Sub LasFaltasDeDisponibilidadListanLasDeLasFechas()
        ' The shortage runs from today to today, so it is listed only while the window's first
        ' date range covers today, which the first assertion relies on.
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente) VALUES ('A2026009700', @p0, 1, 'Cliente 9700')", Today)
        p.Sql("INSERT INTO Disponibilidad_Incid (numID, strReferencia, strDescripcion, nIdAlmacen, nCanti, sDispo, strTipoDoc, strNumDoc, fInicio, fFin) VALUES (9700, 'R9700', 'Falta de prueba', 1, 3, '-2', 'Pedido Cliente', 'A2026009700', @p0, @p0)", Today)
        Dim antes As List(Of String) = Nothing, despues As List(Of String) = Nothing, sAbierto As String = Nothing
        p.EnVentana(Of frmFaltasDisponibilidad)("btnFaltasDispo", Sub(f)
                                                                  antes = Filas(f, "GridFaltas", "strReferencia")
                                                                  ' LocateByValue gives the handle of the R9700 row;
                                                                  ' focusing it makes the double click open that row's
                                                                  ' document.
                                                                  f.GridFaltasView.FocusedRowHandle = f.GridFaltasView.LocateByValue("strReferencia", "R9700")
                                                                  Programa.DobleClic(f.GridFaltas, False)
                                                                  ' First throws if no order window opened, so the
                                                                  ' test fails instead of reading another window.
                                                                  sAbierto = Application.OpenForms.OfType(Of frmPedidosClientes)().First().txtNumeroDoc.Text
                                                                  ' A range of 40 to 60 days ahead leaves out today's
                                                                  ' shortage, so after Filtrar it must be gone from
                                                                  ' the list.
                                                                  f.dtDeFecha.EditValue = Today.AddDays(40)
                                                                  f.dtAFecha.EditValue = Today.AddDays(60)
                                                                  f.btnFiltrar.PerformClick()
                                                                  despues = Filas(f, "GridFaltas", "strReferencia")
                                                              End Sub)
        Assert.Contains("R9700", antes)
        Assert.Equal("A2026009700", sAbierto)
        Assert.DoesNotContain("R9700", despues)
    End Sub

    ' Información del día: the day's invoice and due receipt are listed with their totals; another day shows neither.
    <Fact>
    Public Sub LaInformacionDelDiaListaSusDocumentos()
        ' An invoice of 121 and a receipt of 50, both dated today, are the two documents the day's
        ' list must show.
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, numTotalFactura) VALUES ('F9701', 'A', @p0, 1, 'Cliente 9701', 121)", Today)
        p.Sql("INSERT INTO VtosClientes (strNumRecibo, fecFechaVto, strNombre, numImporteVto) VALUES ('V9701', @p0, 'Cliente 9701', 50)", Today)
        Dim hoy As List(Of String) = Nothing, otro As List(Of String) = Nothing, sTotales As String = Nothing
        p.EnVentana(Of frmInfoDia)("btnInfoDia", Sub(f)
                                                   hoy = Filas(f, "GridInfo", "strNumDoc")
                                                   sTotales = f.lblTotales.Text
                                                   ' 400 days back is a day with neither document, so
                                                   ' Ver must drop them from the list.
                                                   f.dtDia.EditValue = Today.AddDays(-400)
                                                   f.btnVer.PerformClick()
                                                   otro = Filas(f, "GridInfo", "strNumDoc")
                                               End Sub)
        Assert.Contains("F9701", hoy)
        Assert.Contains("V9701", hoy)
        ' Only the captions of the totals label are checked, not the amounts.
        Assert.Contains("Facturas: ", sTotales)
        Assert.Contains("Vencimientos: ", sTotales)
        Assert.DoesNotContain("F9701", otro)
    End Sub

    ' Almacén de artículos: each warehouse's stock comes from its own table; all are listed, one can be chosen, and a
    ' location typed in the grid is saved in that warehouse's table.
    <Fact>
    Public Sub ElAlmacenGuardaLaUbicacion()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R9702', 'Artículo 9702')")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES ('R9702', 1, 5)")
        ' The test makes a table for warehouse 97 with the stock and location columns it reads and
        ' writes, and gives R9702 a stock of 4 there against 5 in Almacen1.
        p.Sql("CREATE TABLE Almacen97 (IdArticulo nvarchar(50) NOT NULL PRIMARY KEY, numIdAlmacen smallint DEFAULT 0, strUbica1 nvarchar(20), strUbica2 nvarchar(20), strUbica3 nvarchar(20), strUbica4 nvarchar(20), " &
            "numStock money DEFAULT 0, numAlquiladasVen real DEFAULT 0, numAlquiladasCom real DEFAULT 0, nReparaciones real DEFAULT 0, numEnRevision real DEFAULT 0)")
        p.Sql("INSERT INTO Almacen97 (IdArticulo, numIdAlmacen, numStock) VALUES ('R9702', 97, 4)")
        p.Sql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (97, 'Almacén 9702')")
        Dim todos As List(Of String) = Nothing, uno As List(Of String) = Nothing
        ' The Almacenes row is removed in Finally, so warehouse 97 does not stay listed even when
        ' the window fails.
        Try
            p.EnVentana(Of frmAlmacen)("btnAlmacenArti", Sub(f)
                                                           todos = Filas(f, "GridAlmacen", "IdArticulo")
                                                           f.slueAlmacen.EditValue = 97
                                                           f.btnVer.PerformClick()
                                                           uno = Filas(f, "GridAlmacen", "numStock")
                                                           ' The location is written through the view as a cell
                                                           ' edit would be; the assertion later reads it from
                                                           ' Almacen97, so the window itself must save the
                                                           ' change.
                                                           f.GridAlmacenView.SetRowCellValue(f.GridAlmacenView.LocateByValue("IdArticulo", "R9702"), "strUbica1", "P97")
                                                       End Sub)
        Finally
            p.Sql("DELETE FROM Almacenes WHERE numCdAlmacen=97")
        End Try
        ' With all warehouses listed, R9702 appears once per warehouse table holding it: one row
        ' from Almacen1 and one from Almacen97, so 2.
        Assert.Equal(2, todos.Where(Function(x) x = "R9702").Count())
        ' numStock is a money column and may come back as text such as "4.0000"; Val then CStr
        ' turns it into "4", and only warehouse 97's single row may remain.
        Assert.Equal({"4"}, uno.Select(Function(x) CStr(Val(x))))
        Assert.Equal("P97", p.Sql("SELECT strUbica1 FROM Almacen97 WHERE IdArticulo='R9702'"))
        ' NULL in Almacen1 shows the location went only to the chosen warehouse's table.
        Assert.True(IsDBNull(p.Sql("SELECT strUbica1 FROM Almacen1 WHERE IdArticulo='R9702'")))
    End Sub

    ' Eventos por referencia: with no reference it asks for one; the event's order carrying the reference is listed.
    <Fact>
    Public Sub LosEventosPorReferenciaListanSuPedido()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R9703', 'Artículo 9703')")
        p.Sql("INSERT INTO CRM_Eventos (numID, sLugar, fFechaEvento) VALUES (9703, 'Lugar 9703', @p0)", Today)
        ' Order P9703 belongs to event 9703 and carries R9703 on its line, so choosing R9703 must
        ' list that order alone.
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente, numIdEvento) VALUES ('P9703', @p0, 1, 'Cliente 9703', 9703)", Today)
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCantidad, fecFechaInicio, fecFechaFin) VALUES (9703, 'P9703', 'R9703', 'Artículo 9703', 2, @p0, @p1)", Today, Today.AddDays(1))
        Dim lista As List(Of String) = Nothing, bPideRef As Boolean
        p.EnVentana(Of frmEventosPorRef)("btnEventosRef", Sub(f)
                                                            ' Ver is clicked before any reference is chosen; the
                                                            ' window must then open the reference popup and
                                                            ' leave the grid without a data source.
                                                            f.btnVer.PerformClick()
                                                            bPideRef = f.slueReferencia.IsPopupOpen AndAlso f.GridEventos.DataSource Is Nothing
                                                            ' The popup is closed before the value is set, so
                                                            ' the second Ver runs with R9703 chosen.
                                                            f.slueReferencia.ClosePopup()
                                                            f.slueReferencia.EditValue = "R9703"
                                                            f.btnVer.PerformClick()
                                                            lista = Filas(f, "GridEventos", "strNumPedido")
                                                        End Sub)
        Assert.True(bPideRef)
        Assert.Equal({"P9703"}, lista)
    End Sub

    ' Alertas de alquiler: an empty note is not added; a note is added, listed, and deleted.
    <Fact>
    Public Sub UnaAlertaDeAlquilerSeAñadeYSeElimina()
        Dim lista As List(Of String) = Nothing, nVacia As Integer = -1
        ' The handler declines every window but the notes one by returning False; for it, the
        ' steps are queued with BeginInvoke so they run on the window's thread after the handler
        ' has returned.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmNotasAlquier" Then Return False
                     Dim fn = CType(f, frmNotasAlquier)
                     f.BeginInvoke(Sub()
                                       ' Adding with the memo still empty comes first; nVacia is
                                       ' the row count after it, so if the list held 0 notes it is
                                       ' 0 and, after the real note, lista must have 1.
                                       fn.btnAñadir.PerformClick()
                                       nVacia = Filas(f, "GridNotas", "memNotas").Count
                                       fn.memNota.Text = "Alerta 9704"
                                       fn.btnAñadir.PerformClick()
                                       lista = Filas(f, "GridNotas", "memNotas")
                                       ' The new note is focused by its text before Eliminar, so
                                       ' the delete hits that row.
                                       fn.GridNotasView.FocusedRowHandle = fn.GridNotasView.LocateByValue("memNotas", "Alerta 9704")
                                       fn.btnEliminar.PerformClick()
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar("btnAlertas")
        Assert.Equal(nVacia + 1, lista.Count)
        Assert.Contains("Alerta 9704", lista)
        ' The memo column is cast to nvarchar so it can be compared with =; a count of 0 shows the
        ' delete reached the table.
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM NotasAlquier WHERE CAST(memNotas AS nvarchar(100))='Alerta 9704'")))
    End Sub

    ' Fusionar referencias: the same reference twice is refused; then the origin's stock, order line and EAN pass to
    ' the destination and the origin is deleted.
    <Fact>
    Public Sub FusionarDosReferenciasPasaSusDatosALaDestino()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R9705', 'Origen 9705')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R9706', 'Destino 9706')")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES ('R9705', 1, 2)")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES ('R9706', 1, 3)")
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, numCantidad) VALUES (9705, 'P9705', 'R9705', 1)")
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strEan) VALUES (9705, 'R9705', '9705000000001')")
        ' Messages are cleared first so the assertions see only this test's.
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                     If f.Name <> "frmFusionarRef" Then Return False
                     ' The window and its controls are found by name with Programa.Buscar rather
                     ' than through typed fields.
                     Dim o = Programa.Buscar(Of SearchLookUpEdit)(f, "slueRefOrigen"), d = Programa.Buscar(Of SearchLookUpEdit)(f, "slueRefDestino")
                     Dim b = Programa.Buscar(Of SimpleButton)(f, "cmdFusionar")
                     b.BeginInvoke(Sub()
                                       ' Origin and destination both R9706 must be refused with
                                       ' the "two different references" message before the real
                                       ' merge with R9705 as origin.
                                       o.EditValue = "R9706" : d.EditValue = "R9706"
                                       b.PerformClick()
                                       o.EditValue = "R9705"
                                       b.PerformClick()
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar("btnFusionarRef")
        Assert.Contains("Seleccione dos Referencias distintas", p.Mensajes)
        Assert.Contains("Referencias fusionadas", p.Mensajes)
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strReferencia='R9705'")))
        ' Stock 2 of R9705 and 3 of R9706 must still add up to 5 across both rows, whether the
        ' origin's row was moved or added into the destination's.
        Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R9705', 'R9706')")))
        Assert.Equal("R9706", p.Sql("SELECT strReferencia FROM ConPedClientes WHERE nIdConPedCliente=9705"))
        Assert.Equal("R9706", p.Sql("SELECT strReferencia FROM Articulos_Ean WHERE strEan='9705000000001'"))
    End Sub

    ' Referencias and proveedores sin movimientos: each lists the unused one, not the one a document uses, and deletes
    ' the marked one with its own data (EAN; collection address).
    <Fact>
    Public Sub EliminaReferenciaYProveedorSinMovimientos()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R9707', 'Sin uso 9707')")
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strEan) VALUES (9707, 'R9707', '9707000000001')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R9708', 'En uso 9708')")
        ' A customer delivery note line uses R9708 and, below, a supplier invoice uses provider
        ' 9708, so neither may be listed or deleted.
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad) VALUES (9708, 'A9708', 'R9708', 1)")
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (9707, 'Sin uso 9707')")
        p.Sql("INSERT INTO DomRecoProv (numIdDomReco, numIdProve, strNombre) VALUES (1, 9707, 'Almacén 9707')")
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (9708, 'En uso 9708')")
        p.Sql("INSERT INTO FacProveedores (strNumFactura, numCdProvedor) VALUES ('F9708', 9708)")
        Dim listas As New List(Of List(Of String)), hecho As New Threading.ManualResetEventSlim
        ' Each entry gives the ribbon button, the window's type name, the key column and the key
        ' value of the row to mark; the same steps serve articles and providers.
        For Each c In {({"btnEliminaRef", "frmRefSinMovimientos", "strReferencia", "R9707"}), ({"btnEliminaPro", "frmEliminarProveedores", "numCdProveedor", "9707"})}
            p.Cuando(Function(f)
                         If f.GetType().Name <> c(1) Then Return False
                         ' The cast works for both windows, so each is a frmEliminarClientes and
                         ' offers its Buscar and Eliminar buttons and GridDatos grid.
                         Dim fe = CType(f, frmEliminarClientes)
                         fe.btnBuscar.PerformClick()
                         listas.Add(Filas(f, "GridDatos", c(2)))
                         ' The row is marked by setting bolSelected in the grid's DataTable, found
                         ' with a filter such as "strReferencia='R9707'"; (0) throws if Buscar did
                         ' not list it.
                         CType(fe.GridDatos.DataSource, DataTable).Select(c(2) & "='" & c(3) & "'")(0)("bolSelected") = True
                         ' Eliminar, closing the window and signalling hecho are queued on the
                         ' button's thread so the handler can return first; hecho tells the loop
                         ' this pass ended.
                         fe.btnEliminar.BeginInvoke(Sub()
                                                        fe.btnEliminar.PerformClick()
                                                        f.Close()
                                                        hecho.Set()
                                                    End Sub)
                         Return True
                     End Function)
            Try
                ' The same event serves both passes, so it is reset before each; the pass fails if
                ' the steps or the 20-second wait do not finish.
                hecho.Reset()
                p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(c(0)).PerformClick())
                Assert.True(p.EsperarPasos() AndAlso hecho.Wait(20000))
            Finally
                ' Recoger runs in Finally, so it is called after each pass even when an assertion
                ' fails.
                p.Recoger()
            End Try
        Next
        Assert.Contains("R9707", listas(0)) : Assert.DoesNotContain("R9708", listas(0))
        Assert.Contains("9707", listas(1)) : Assert.DoesNotContain("9708", listas(1))
        ' Both counts are added, so 0 means the article and its EAN are both gone; the next line
        ' does the same for the provider and its collection address.
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strReferencia='R9707'") + p.Sql("SELECT COUNT(*) FROM Articulos_Ean WHERE strReferencia='R9707'")))
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM Proveedores WHERE numCdProveedor=9707") + p.Sql("SELECT COUNT(*) FROM DomRecoProv WHERE numIdProve=9707")))
        ' 2 means the article and the provider that a document uses both remain, one row each.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strReferencia='R9708'") + p.Sql("SELECT COUNT(*) FROM Proveedores WHERE numCdProveedor=9708")))
    End Sub

    ' Incidencias: the ribbon's list shows all; a carrier's window shows only its own.
    <Fact>
    Public Sub LasIncidenciasSeListanTodasOLasDelDocumento()
        ' Two incidences of carrier documents 9709 and 9710; the ribbon list must show both.
        p.Sql("INSERT INTO Inciden (nNumDocumento, strTipoDocumento, strDatos, fecFecha, strUsuario) VALUES ('9709', 'TRANSPORTISTAS', 'Incidencia 9709', @p0, 'Administrador')", Today)
        p.Sql("INSERT INTO Inciden (nNumDocumento, strTipoDocumento, strDatos, fecFecha, strUsuario) VALUES ('9710', 'TRANSPORTISTAS', 'Incidencia 9710', @p0, 'Administrador')", Today)
        Dim listas As New List(Of List(Of String))
        ' Two identical handlers are queued, one per opening of the incidences window; each stores
        ' that window's list, so listas(0) comes from the ribbon button and listas(1) from the
        ' carrier window.
        For i = 1 To 2
            p.Cuando(Function(f)
                         If f.GetType().Name <> "frmMostrarIncid" Then Return False
                         listas.Add(Filas(f, "grdIncidencias", "strDatos"))
                         f.Close()
                         Return True
                     End Function)
        Next
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnIncidencias").PerformClick())
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnTransportistas").PerformClick()
                           Dim f = Application.OpenForms.OfType(Of frmTransportistas)().First()
                           ' Setting the carrier's code to 9709 makes its incidences button show
                           ' only document 9709's, so listas(1) must be that single line.
                           Programa.Buscar(Of BaseEdit)(f, "txtCodigo").EditValue = 9709
                           f.CtlBarraMto.aceIncidencias.PerformClick()
                       End Sub)
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        Assert.Contains("Incidencia 9709", listas(0)) : Assert.Contains("Incidencia 9710", listas(0))
        Assert.Equal({"Incidencia 9709"}, listas(1))
    End Sub

    ' Incidencias of a quote (shown with options): Insert asks for a new one, which is saved to the quote and listed.
    <Fact>
    Public Sub UnaIncidenciaNuevaSeAñadeAlPresupuesto()
        ' The quote already has one incidence, Previa 9716, so after the insert the list must hold
        ' two.
        p.Sql("INSERT INTO PreClientes (strNumPresupuesto, fecFecha, numCdCliente, strNomCliente) VALUES ('A2026009716', @p0, 1, 'Cliente 9716')", Today)
        p.Sql("INSERT INTO Inciden (nNumDocumento, strTipoDocumento, strDatos, fecFecha) VALUES ('A2026009716', 'PRESUPUESTOS VENTAS', 'Previa 9716', @p0)", Today)
        Dim lista As List(Of String) = Nothing
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmMostrarIncid" Then Return False
                     Dim g = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdIncidencias")
                     f.BeginInvoke(Sub()
                                       ' OnKeyDown is protected, so it is called through
                                       ' reflection on the grid's inner DataGridView to press
                                       ' Insert, which must make the window ask for a new
                                       ' incidence.
                                       GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.Controls.OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Insert)})
                                       lista = Filas(f, "grdIncidencias", "strDatos")
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' The second handler answers that question: any window titled "Listado de
                     ' Incidencias…" other than the incidences window itself gets the text and its
                     ' accept button pressed.
                     If f.GetType().Name = "frmMostrarIncid" OrElse Not f.Text.StartsWith("Listado de Incidencias") Then Return False
                     Programa.Buscar(Of TextBox)(f, "").Text = "Nueva 9716"
                     f.AcceptButton.PerformClick()
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() AbrirDocumento("Presupuesto Cliente", "A2026009716"))
            p.Ejecutar(Sub() Application.OpenForms.OfType(Of frmPresupuestosClientes)().First().CtlBarraMtoGestion1.aceIncidencias.PerformClick())
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        ' Sorting descending puts "Previa 9716" before "Nueva 9716" (P after N), so the check
        ' holds whatever order the grid uses, and there must be exactly two.
        Assert.Equal({"Previa 9716", "Nueva 9716"}, lista.OrderByDescending(Function(x) x))
        ' Only the new incidence was inserted with a user, so filtering on Administrador finds it
        ' and not the earlier one.
        Assert.Equal("Nueva 9716", p.Sql("SELECT strDatos FROM Inciden WHERE nNumDocumento='A2026009716' AND strTipoDocumento='PRESUPUESTOS VENTAS' AND strUsuario='Administrador'"))
    End Sub

    ' Check list of a CRM event: its incidences (as the check list writes them) are listed.
    <Fact>
    Public Sub LasIncidenciasDelCheckListSeListan()
        p.Sql("INSERT INTO CRM_CheckList_Incid (numID, numIdEvento, nIdCheckList, sDescripcionCL, bEstado, fFecha, Hora, Usuario) VALUES (9711, 9711, 1, 'Montaje 9711', 1, @p0, @p1, 'Administrador')",
            Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm:ss"))
        Dim lista As List(Of String) = Nothing
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmIncidCheckList" Then Return False
                     lista = Filas(f, "GridIncid", "sDescripcionCL")
                     f.Close()
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnCRM").PerformClick()
                           Dim c = Application.OpenForms.OfType(Of frmCRM_II)().First().CtlCheckList1
                           ' The check list control is given event 9711 and made visible before
                           ' its info button is clicked.
                           c.nCdEvento = 9711 : c.Visible = True
                           c.cmdInfo.PerformClick()
                       End Sub)
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        Assert.Equal({"Montaje 9711"}, lista)
    End Sub

    ' Salida de material (from the order's laser button): an EAN and a quantity article are read against the load
    ' order; a code read twice, an unknown code and an article not in the order are refused until the order is
    ' updated, which then adds it to the order's lines and load order.
    <Fact>
    Public Sub LaSalidaDeMaterialLeeLaOrdenDeCarga()
        ' Each pair is a reference and its bolConfirCantLaser flag: only R9713 has it set and is
        ' read by reference with a quantity; R9712 and R9714 are read by their EANs.
        For Each r In {({"R9712", "0"}), ({"R9713", "1"}), ({"R9714", "0"})}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, bolConfirCantLaser) VALUES (@p0, 'Artículo ' + @p0, @p1)", r(0), r(1))
        Next
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strEan, numCdAlmacen) VALUES (9712, 'R9712', '9712000000001', 1)")
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strEan, numCdAlmacen) VALUES (9714, 'R9714', '9714000000001', 1)")
        ' The order holds lines for R9712 (quantity 2) and R9713 (quantity 3) but none for R9714,
        ' the article later refused.
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente, strOrdenCarga) VALUES ('A2026009712', @p0, 1, 'Cliente 9712', 'Independiente')", Today)
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad) VALUES (9712, 'A2026009712', 'R9712', 'Artículo R9712', 1, 2)")
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad) VALUES (9713, 'A2026009712', 'R9713', 'Artículo R9713', 1, 3)")
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmOrdenCargaEANSalida" Then Return False
                     Dim fo = CType(f, frmOrdenCargaEANSalida)
                     ' Leer types a code and presses Enter through the protected OnKeyDown, as a
                     ' bar-code reader would.
                     Dim Leer = Sub(sCodigo As String)
                                    fo.txtCodBarras.Text = sCodigo
                                    GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fo.txtCodBarras, {New KeyEventArgs(Keys.Enter)})
                                End Sub
                     f.BeginInvoke(Sub()
                                       ' Reading the same EAN twice gives the "already read"
                                       ' message; the load order keeps one read for it.
                                       Leer("9712000000001") : Leer("9712000000001")
                                       ' The quantity of 2 is set before R9713 is read by
                                       ' reference, so its load order line counts 2 reads.
                                       fo.txtCantidad.EditValue = 2 : Leer("R9713")
                                       Leer("X9799") : Leer("9714000000001")
                                       ' With chkActuPedido checked the same R9714 read is
                                       ' accepted, which adds a line of quantity 1 to the order
                                       ' and a read to the load order.
                                       fo.chkActuPedido.Checked = True : Leer("9714000000001")
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() AbrirDocumento("Pedido Cliente", "A2026009712"))
            p.Ejecutar(Sub() Application.OpenForms.OfType(Of frmPedidosClientes)().First().nbLaser.PerformClick())
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        ' The three refusals must come in this order and be the only messages, since Mensajes was
        ' cleared before.
        Assert.Equal({"El Código 9712000000001 ya está Leído", "Código no Encontrado: X9799", "R9714 no está en la Orden de Carga"}, p.Mensajes)
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM OrdenesCargaEAN WHERE strNumPedido='A2026009712' AND strEan='9712000000001' AND numLeidos=1")))
        Assert.Equal(2, CInt(p.Sql("SELECT numLeidos FROM OrdenesCargaEAN WHERE strNumPedido='A2026009712' AND strReferencia='R9713'")))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM OrdenesCargaEAN WHERE strNumPedido='A2026009712' AND strEan='9714000000001' AND numLeidos=1")))
        Assert.Equal(1.0, CDbl(p.Sql("SELECT numCantidad FROM ConPedClientes WHERE strNumPedido='A2026009712' AND strReferencia='R9714'")))
        ' The unit read goes out on hire; its return (from the delivery note's laser button) brings the stock back.
        Dim Stock = Function() CDbl(p.Sql("SELECT numAlquiladasVen FROM Almacen1 WHERE IdArticulo='R9712'")) & "/" & CDbl(p.Sql("SELECT nDisponibleEans FROM Almacen1 WHERE IdArticulo='R9712'"))
        Dim sSalida As String = Stock()
        p.Sql("INSERT INTO AlbClientes (strNumAlbaran, fecFecha, numCdCliente, strNomCliente) VALUES ('A2026016000', @p0, 1, 'Cliente 9712')", Today)
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad, sNumPedido) VALUES (16000, 'A2026016000', 'R9712', 1, 'A2026009712')")
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmOrdenCargaEANEntrada" Then Return False
                     Programa.Teclear(CType(f, frmOrdenCargaEANEntrada).txtCodBarras, "9712000000001")
                     ' Closing is queued so it happens after the handler returns.
                     f.BeginInvoke(Sub() f.Close())
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() AbrirDocumento("Albarán Cliente", "A2026016000"))
            p.Ejecutar(Sub() Application.OpenForms.OfType(Of frmAlbaranesClientes)().First().nbLaser.PerformClick())
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        Assert.Equal("1/-1", sSalida)
        Assert.Equal("0/0", Stock())
    End Sub

    ' The alerts window's "all alerts" counter, clicked.
    Private Shared Sub Todos(f As frmAvisosAlquilerNEW)
        ' OnClick is protected, so it is called through reflection to click the label as the user
        ' does.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lblInfoCargarTodo, {EventArgs.Empty})
    End Sub

    ' Avisos de alquiler: with the window open, a new alert appears by itself when its timer rereads the list.
    <Fact>
    Public Sub UnAvisoNuevoApareceSolo()
        Dim antes As List(Of String) = Nothing, despues As List(Of String) = Nothing
        ' Ventana looks the alerts window up again at each use instead of keeping a reference.
        Dim Ventana = Function() Application.OpenForms.OfType(Of frmAvisosAlquilerNEW)().First()
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnAvisosAlquileres").PerformClick()
                           Todos(Ventana())
                           antes = Filas(Ventana(), "grdEventos", "strNombre")
                           ' The timer's interval drops to 10 ms so it fires often while the test
                           ' waits.
                           Ventana().Timer1.Interval = 10
                       End Sub)
            ' The alert is inserted only after antes was read, so it can reach the list only
            ' through the timer.
            p.Sql("INSERT INTO AvisosAlquiler (numID, strNumDocumento, fFecha, strNombre) VALUES (16000, 'P16000', @p0, 'Aviso 16000')", Today)
            ' Four seconds leave the 10 ms timer many turns to reread the list before despues is
            ' read.
            Threading.Thread.Sleep(4000)
            p.Ejecutar(Sub() despues = Filas(Ventana(), "grdEventos", "strNombre"))
        Finally
            p.Recoger()
        End Try
        Assert.DoesNotContain("Aviso 16000", antes)
        Assert.Contains("Aviso 16000", despues)
    End Sub

    ' Avisos de alquiler → Ver orden de carga: an alert with no document opens nothing; the order of another shows
    ' its units, those out and those back.
    <Fact>
    Public Sub ElVisorDeLaOrdenDeCargaMuestraLasUnidades()
        p.Sql("INSERT INTO AvisosAlquiler (numID, strNumDocumento, fFecha, strNombre) VALUES (16001, 'P16001', @p0, 'Aviso 16001')", Today)
        p.Sql("INSERT INTO AvisosAlquiler (numID, strNumDocumento, fFecha, strNombre) VALUES (16002, '', @p0, 'Aviso 16002')", Today)
        p.Sql("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, numLeidos, numSalidas, numDevueltas) VALUES (16001, 'P16001', 1, 'R16001', 'Artículo 16001', 3, 3, 2, 1)")
        p.Sql("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, numLeidos, numSalidas, numDevueltas) VALUES (16002, 'P16001', 1, 'R16002', 'Artículo 16002', 1, 1, 0, 1)")
        Dim filas As List(Of String) = Nothing
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmVerOrdenCarga" Then Return False
                     ' Each viewer row becomes "reference:quantity/out/returned-flag", as in
                     ' "R16001:3/2/False" for the first load order line.
                     filas = Programa.Tabla(f, "GridMaterial").AsEnumerable().Select(Function(r) CStr(r("strReferencia") & ":" & r("numCantidad") & "/" & r("numSalidas") & "/" & r("bDevueltas"))).ToList()
                     f.Close()
                     Return True
                 End Function)
        p.EnVentana(Of frmAvisosAlquilerNEW)("btnAvisosAlquileres", Sub(f)
                                                                        Todos(f)
                                                                        Dim v = CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdEventos").MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                                                                        ' Only one handler is queued, so the rows of P16001
                                                                        ' can be captured only if the click on alert 16002
                                                                        ' opened no viewer.
                                                                        v.FocusedRowHandle = v.LocateByValue("numID", 16002)
                                                                        f.BarButtonItem7.PerformClick()
                                                                        v.FocusedRowHandle = v.LocateByValue("numID", 16001)
                                                                        f.BarButtonItem7.PerformClick()
                                                                    End Sub)
        Assert.Equal({"R16001:3/2/False", "R16002:1/0/False"}, filas)
    End Sub

    ' Avisos de alquiler → calendar: it opens on the first alert's date, with the alert in its month.
    <Fact>
    Public Sub ElCalendarioDeAvisosSeAbreEnSusFechas()
        ' A fixed date long past is used, so the calendar must move to it rather than stay on
        ' today.
        p.Sql("INSERT INTO AvisosAlquiler (numID, strNumDocumento, fFecha, strNombre) VALUES (16003, 'P16003', '2001-03-12', 'Aviso 16003')")
        Dim fInicio As Date, citas As List(Of String) = Nothing
        p.EnVentana(Of frmAvisosAlquilerNEW)("btnAvisosAlquileres", Sub(f)
                                                                        f.cmdCalendario.PerformClick()
                                                                        f.cmd31.PerformClick()
                                                                        fInicio = f.SchedulerControl1.Start
                                                                        Dim r = f.SchedulerControl1.Intervalo()
                                                                        ' Appointments are kept only if they start in the
                                                                        ' range Intervalo returns, from its first item
                                                                        ' inclusive to its second exclusive, so the alert
                                                                        ' must fall within the period shown.
                                                                        citas = f.SchedulerStorage1.Appointments.Items.Where(Function(a) a.Start >= r.Item1 AndAlso a.Start < r.Item2).Select(Function(a) a.Subject).ToList()
                                                                    End Sub)
        Assert.Equal(#3/12/2001#, fInicio)
        Assert.Contains("Aviso 16003", citas)
    End Sub

    ' Listados (from a file window's "Informes"): with no filter, after the warning, the viewer shows the report
    ' over the group's rows.
    <Fact>
    Public Sub ElVisorDeInformesMuestraElListado()
        ' The report's group is Transportistas and its query lists carriers' codes and names, so
        ' the viewer's title becomes group, colon and name: "Transportistas: Listado 9715".
        p.Sql("INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sSql, sDescripcion) VALUES ('Listado 9715', 'Transportistas', 0, 'SELECT numCdTransportista, strNombre FROM Transportistas', 'Prueba')")
        p.Sql("INSERT INTO Transportistas (numCdTransportista, strNombre) VALUES (9715, 'Transportes 9715')")
        Dim sTitulo As String = Nothing, lista As List(Of String) = Nothing
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmVisorInfoNew" Then Return False
                     sTitulo = f.Text
                     Dim rpt = CType(Programa.Buscar(Of DevExpress.XtraPrinting.Preview.DocumentViewer)(f, "DocumentViewer1").DocumentSource, DevExpress.XtraReports.UI.XtraReport)
                     lista = CType(rpt.DataSource, DataTable).AsEnumerable().Select(Function(r) CStr(r("strNombre"))).ToList()
                     f.Close()
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnTransportistas").PerformClick()
                           Application.OpenForms.OfType(Of frmTransportistas)().First().CtlBarraMto.aceInformes.PerformClick()
                           Dim f = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "frmInformesList")
                           Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, "slueInformes")
                           ' The popup is shown before the value is set and closed after, as a
                           ' choice in the list would be made.
                           slue.ShowPopup()
                           slue.EditValue = "Listado 9715"
                           slue.ClosePopup()
                           ' nbVistaPrevia is read through reflection because it is not public.
                           Dim nb = CType(f.GetType().GetProperty("nbVistaPrevia", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.Navigation.NavButton)
                           ' The preview click is queued with BeginInvoke so it runs after this
                           ' step returns; the warning and then the viewer come from it.
                           f.BeginInvoke(Sub() nb.PerformClick())
                       End Sub)
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        ' Only the start of the warning is matched, so the rest of its text may vary.
        Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No ha introducido ningún Filtro"))
        Assert.Equal("Transportistas: Listado 9715", sTitulo)
        Assert.Contains("Transportes 9715", lista)
    End Sub

    ' Artículos (with a family among the search's tiles): each article double-clicked in the search opens in the
    ' window, the second one too, and a change is saved to it (not while its description is empty); leaving a retail
    ' price changed, with prices not worked out on cost, keeps its margin.
    <Fact>
    Public Sub ElArticuloBuscadoSeAbreYGuardaUnCambio()
        p.Sql("INSERT INTO Familias (strCdFamilia, strDescripcion) VALUES ('F16010', 'Familia 16010')")
        p.Sql("INSERT INTO SubFamilias (strCdSubFamilia, strDescripcion) VALUES ('S16010', 'Subfamilia 16010')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia) VALUES ('R16010', 'Artículo 16010', 'F16010', 'S16010')")
        p.Sql("UPDATE Articulos SET numPVP=100, numMargenPVP=30 WHERE strReferencia='R16010'")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R16011', 'Artículo 16011')")
        Dim abiertos As New List(Of String)
        Dim nMargen As Double
        Dim Ficha = Function() Application.OpenForms.OfType(Of frmArticulos)().First()
        Try
            ' R16011 is opened first and R16010 second, so the second search must replace the
            ' article the window shows.
            For Each sRef In {"R16011", "R16010"}
                ' A handler is queued on each pass before the ribbon click, since the click opens
                ' the search window it has to work.
                p.Cuando(Function(f)
                             If f.GetType().Name <> "frmBusquedaArti" Then Return False
                             Dim grid = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdBuscar")
                             Dim v = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                             v.FocusedRowHandle = v.LocateByValue("strReferencia", sRef)
                             ' The focused column is set too, so the double click lands on the
                             ' reference cell of the focused row.
                             v.FocusedColumn = v.Columns("strReferencia")
                             Programa.DobleClic(grid)
                             Return True
                         End Function)
                p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnArticulos").PerformClick())
                ' On failure the message shows every collected message and error.
                Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
                p.Ejecutar(Sub() abiertos.Add(Programa.Buscar(Of Control)(Ficha(), "txtReferencia").Text))
            Next
            p.Ejecutar(Sub()
                           Ficha().CtlBarraMtoArticulos1.aceEditar.PerformClick()
                           ' The first Validar, with an empty description, must be refused with
                           ' "Introduzca una Descripción."; the second, with text, saves the
                           ' change.
                           Ficha().txtDescripcion.Text = ""
                           Ficha().CtlBarraMtoArticulos1.aceValidar.PerformClick()
                           Ficha().txtDescripcion.Text = "Cambiado 16010"
                           Ficha().CtlBarraMtoArticulos1.aceValidar.PerformClick()
                           ' Raising the retail price from 100 to 120 and calling the protected
                           ' OnLostFocus runs the field's leave logic; the margin must stay at 30
                           ' on screen and in the table.
                           Ficha().txtPVP.EditValue = 120
                           GetType(Control).GetMethod("OnLostFocus", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(Ficha().txtPVP, {EventArgs.Empty})
                           nMargen = CDbl(Programa.Buscar(Of TextEdit)(Ficha(), "txtMargenPVP").EditValue)
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Assert.Equal({"R16011", "R16010"}, abiertos)
        Assert.Contains("Introduzca una Descripción.", p.Mensajes)
        Assert.Equal("Cambiado 16010", p.Sql("SELECT strDescripcion FROM Articulos WHERE strReferencia='R16010'"))
        Assert.Equal(30.0, nMargen)
        Assert.Equal(30.0, CDbl(p.Sql("SELECT numMargenPVP FROM Articulos WHERE strReferencia='R16010'")))
    End Sub
    ' Types a value into a cell of the grid as the user does; False when the grid does not let the cell be edited.
    Private Shared Function TeclearCelda(g As DevExpress.XtraGrid.GridControl, h As Integer, sCampo As String, sValor As String) As Boolean
        ' The grid control holds an inner DataGridView; the cell is its row h in the column bound
        ' to sCampo, so h must be a row index of that table.
        Dim t = g.Controls.OfType(Of DataGridView)().First()
        t.CurrentCell = t(t.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = sCampo).Index, h)
        ' BeginEdit returns False when the cell cannot be edited, and then nothing is typed.
        If Not t.BeginEdit(False) Then Return False
        t.EditingControl.Text = sValor
        ' Marking the cell dirty before EndEdit makes the grid take the typed text as a change to
        ' commit; EndEdit's result tells whether it was accepted.
        t.NotifyCurrentCellDirty(True)
        Return t.EndEdit()
    End Function

    ' Inventory by bar code (frmInvenCodBar): the stock of two EANs counted by quantity is typed in the list and saved
    ' in the EAN and in the warehouse, and so is a third one's typed as zero; a unit EAN's stock typed is refused and stays.
    <Fact>
    Public Sub ElStockDeDosEanSeTecleaEnElInventario()
        For Each n In {26050, 26051, 26052, 26053}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES (@p0, @p1)", "R" & n, "Artículo " & n)
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, 1)", "R" & n)
            ' Only E26052 has bolConfirCantLaser False (n <> 26052), making it the unit EAN; each
            ' EAN and warehouse row starts at stock 1.
            p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, numCdAlmacen, numStock, bolConfirCantLaser) VALUES (@p0, @p1, @p2, @p3, 1, 1, @p4)", n, "R" & n, "Artículo " & n, "E" & n, n <> 26052)
        Next
        Dim aTecleado As New List(Of Boolean)
        p.Mensajes.Clear()
        p.EnVentana(Of frmInvenCodBar)("btnInventario", Sub(f)
                                                            Dim v = f.GridListadoView
                                                            For Each n In {26050, 26051, 26052, 26053}
                                                                ' The typed stock is n minus 26040, so 10 for
                                                                ' E26050, 11 for E26051 and 12 for E26052, which
                                                                ' must be refused; E26053 gets 0.
                                                                aTecleado.Add(TeclearCelda(f.GridListado, v.LocateByValue("strEan", "E" & n), "numStock", CStr(If(n = 26053, 0, n - 26040))))
                                                            Next
                                                        End Sub)
        ' All four edits are accepted by the grid itself; the refusal of the unit EAN comes as a
        ' message instead.
        Assert.Equal({True, True, True, True}, aTecleado)
        Assert.Equal({"No se puede Modificar el Stock de un Código de Barras Unitario"}, p.Mensajes)
        For Each n In {26050, 26051, 26052, 26053}
            ' Expected stock follows the typed values except for E26052, which keeps its 1 in both
            ' the EAN and the warehouse table.
            Dim nStock As Integer = If(n = 26052, 1, If(n = 26053, 0, n - 26040))
            Assert.Equal(nStock, CInt(p.Sql("SELECT numStock FROM Articulos_Ean WHERE numID=@p0", n)))
            Assert.Equal(nStock, CInt(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo=@p0", "R" & n)))
        Next
    End Sub

    ' Lotes → Modificar: a line's quantity typed in the lot's grid is saved with its amount worked out again, and the
    ' lot's totals follow.
    <Fact>
    Public Sub LaCantidadDeUnaLineaDelLoteSeGuarda()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, bolLote) VALUES ('L36100', 'Lote 36100', 1)")
        For Each n In {36101, 36102}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES (@p0, @p1)", "R" & n, "Pieza " & n)
            ' Both lines of lot L36100 start with quantity 1, cost 4, price 10 and amount 10.
            p.Sql("INSERT INTO Lotes (nIdLote, nNumLineaDocumento, strLote, strReferencia, strDescripcion, numCantidad, numCoste, numPrecio, numImporte) VALUES (@p0, @p1, 'L36100', @p2, @p3, 1, 4, 10, 10)", n, n - 36100, "R" & n, "Pieza " & n)
        Next
        Dim bTecleado As Boolean, sTotales As String = Nothing
        p.EnVentana(Of frmLotes)("btnLotes", Sub(f)
                                               f.GridLotesView.FocusedRowHandle = f.GridLotesView.LocateByValue("strReferencia", "L36100")
                                               ' Modificar comes before typing; bTecleado is True
                                               ' only if the detail cell could then be edited.
                                               f.aceModificar.PerformClick()
                                               bTecleado = TeclearCelda(f.grdDetalles, f.grdDetallesView.LocateByValue("strReferencia", "R36101"), "numCantidad", "3")
                                               sTotales = CDbl(f.txtImpoVenta.EditValue) & "/" & CDbl(f.txtImpoCoste.EditValue)
                                           End Sub)
        Assert.True(bTecleado)
        Assert.Empty(p.Mensajes)
        Assert.Equal(3.0, CDbl(p.Sql("SELECT numCantidad FROM Lotes WHERE nIdLote=36101")))
        ' The amount is worked out again as quantity by price: 3 × 10 = 30.
        Assert.Equal(30.0, CDbl(p.Sql("SELECT numImporte FROM Lotes WHERE nIdLote=36101")))
        ' Totals are sale 30 + 10 = 40 and cost 3 × 4 + 1 × 4 = 16, giving "40/16".
        Assert.Equal("40/16", sTotales)
    End Sub

    ' Códigos de barras: in an article's opened row, the lost units and the cost changed in two of its EANs are saved
    ' for each, and the costs give the article's inventory value; an EAN with no serial number is not made one for sale.
    <Fact>
    Public Sub LasPerdidasYElCosteDeSusEanSeGuardan()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R36110', 'Artículo 36110')")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock, nDisponibleEans) VALUES ('R36110', 1, 2, 2)")
        ' Each entry is an EAN's numID, its lost units and its new cost; both EANs start with cost
        ' 10 and stock 1.
        Dim cambios = {({36111, 2, 12.5}), ({36112, 3, 15})}
        For Each c In cambios
            p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, numCdAlmacen, numStock, numCoste) VALUES (@p0, 'R36110', 'Artículo 36110', @p1, 1, 1, 10)", CInt(c(0)), "E" & c(0))
        Next
        Dim nValor As Double
        p.EnVentana(Of frmAlmacenEAN2)("btnEan", Sub(f)
                                                   Dim h = f.grdArtiView.LocateByValue("strReferencia", "R36110"), v = f.grdEanView
                                                   f.grdArtiView.FocusedRowHandle = h
                                                   ' Expanding the article's master row loads its EANs
                                                   ' into grdEanView, where the edits go.
                                                   f.grdArtiView.ExpandMasterRow(h)
                                                   For Each c In cambios
                                                       v.SetRowCellValue(v.LocateByValue("numID", CInt(c(0))), "nAgendaPend", c(1))
                                                       v.SetRowCellValue(v.LocateByValue("numID", CInt(c(0))), "numCoste", c(2))
                                                   Next
                                                   ' E36111 has no serial number, so making it a sale
                                                   ' EAN must be refused with a message and leave
                                                   ' bEanVenta false.
                                                   v.SetRowCellValue(v.LocateByValue("numID", 36111), "bEanVenta", True)
                                                   nValor = CDbl(f.grdArtiView.GetRowCellValue(h, "numValorInven"))
                                               End Sub)
        Assert.Equal({"No se Puede convertir un Código de Barras en Venta si no tiene Número de Serie"}, p.Mensajes)
        For Each c In cambios
            Assert.Equal(c(1) & "/" & c(2), CDbl(p.Sql("SELECT nAgendaPend FROM Articulos_Ean WHERE numID=@p0", CInt(c(0)))) & "/" & CDbl(p.Sql("SELECT numCoste FROM Articulos_Ean WHERE numID=@p0", CInt(c(0)))))
        Next
        Assert.False(CBool(p.Sql("SELECT bEanVenta FROM Articulos_Ean WHERE numID=36111")))
        ' The two changed costs give the inventory value: 12.5 + 15 = 27.5.
        Assert.Equal(27.5, nValor)
    End Sub

    ' Códigos de barras → Recalcular: an article whose EANs hold differing stock values (one made earlier, counted
    ' 1, and two made since, still 0) gets all three in its warehouse stock.
    <Fact>
    Public Sub ElRecalculoCuentaTodosLosEanDelArticulo()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R36170', 'Artículo 36170')")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock, nDisponibleEans) VALUES ('R36170', 1, 1, 1)")
        For Each n In {36171, 36172, 36173}
            ' Only E36171 was counted (stock 1); the other two stay 0, while the warehouse row
            ' holds 1 for both numStock and nDisponibleEans.
            p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, numCdAlmacen, numStock) VALUES (@p0, 'R36170', 'Artículo 36170', @p1, 1, @p2)", n, "E" & n, If(n = 36171, 1, 0))
        Next
        p.EnVentana(Of frmAlmacenEAN2)("btnEan", Sub(f) f.aceRecalcular.PerformClick())
        ' After Recalcular both figures must count all three EANs, rising from 1 to 3.
        Assert.Equal(3.0, CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='R36170'")))
        Assert.Equal(3.0, CDbl(p.Sql("SELECT nDisponibleEans FROM Almacen1 WHERE IdArticulo='R36170'")))
    End Sub

    ' Entrada de material (laser button of a delivery note): 2 units of a quantity article whose EAN is out in two load
    ' order lines of the order come back one by one, and the note's availability record drops by 2, not 2 per unit.
    <Fact>
    Public Sub LaDevolucionPorUnidadesBajaLaDisponibilidadUnaVez()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, bolConfirCantLaser) VALUES ('R49820', 'Artículo 49820', 1)")
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, numCdAlmacen) VALUES (49820, 'R49820', 'Artículo 49820', '4982000000001', 1)")
        ' 5 units of R49820 are out on hire and none is available by EAN.
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numAlquiladasVen, nDisponibleEans) VALUES ('R49820', 1, 5, 0)")
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente, strObserva) VALUES ('A2026049820', @p0, 1, 'Cliente 49820', 'Boda 49820')", Today)
        p.Sql("INSERT INTO AlbClientes (strNumAlbaran, fecFecha, numCdCliente, strNomCliente) VALUES ('A2026049820', @p0, 1, 'Cliente 49820')", Today)
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, strDescripcion, numCdAlmacen, numCantidad, sNumPedido) VALUES (49820, 'A2026049820', 'R49820', 'Artículo 49820', 1, 5, 'A2026049820')")
        ' The availability record holds the 5 hired on the note's line; the return must lower it
        ' to 3.
        p.Sql("INSERT INTO ControlDisponibles (numID, fecFecha, strReferencia, strDescripcion, nIdAlmacen, strNumPedido, strNumAlbaran, numAlquiladas, nIdLinAlbaran) VALUES (49820, @p0, 'R49820', 'Artículo 49820', 1, 'A2026049820', 'A2026049820', 5, 49820)", Today)
        For Each n In {49820, 49821}
            ' The two load order lines share one EAN and hold n - 49818 units each: 2 for 49820
            ' and 3 for 49821, the 5 out.
            p.Sql("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, bolConfirCantLaser, strEan, fecFechaCarga, numCantidad, numLeidos, numSalidas) VALUES (@p0, 'A2026049820', 1, 'R49820', 'Artículo 49820', 1, '4982000000001', @p1, @p2, @p2, @p2)", n, Today, n - 49818)
        Next
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmOrdenCargaEANEntrada" Then Return False
                     Dim fe = CType(f, frmOrdenCargaEANEntrada)
                     Dim Intro = Sub(c As Control) GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.Enter)})
                     f.BeginInvoke(Sub()
                                       ' The EAN and then the quantity 2 are each confirmed with
                                       ' Enter through the protected OnKeyDown.
                                       fe.txtCodBarras.Text = "4982000000001" : Intro(fe.txtCodBarras)
                                       fe.txtCantidad.EditValue = 2 : Intro(fe.txtCantidad)
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() AbrirDocumento("Albarán Cliente", "A2026049820"))
            p.Ejecutar(Sub() Application.OpenForms.OfType(Of frmAlbaranesClientes)().First().nbLaser.PerformClick())
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
        ' The 2 returned units may be spread over both load order lines, so only their sum is
        ' checked.
        Assert.Equal(2, CInt(p.Sql("SELECT SUM(numDevueltas) FROM OrdenesCargaEAN WHERE strNumPedido='A2026049820'")))
        ' 5 hired minus 2 returned gives 3; lowering by 2 per unit would give 1.
        Assert.Equal(3.0, CDbl(p.Sql("SELECT numAlquiladas FROM ControlDisponibles WHERE numID=49820")))
    End Sub
End Class
