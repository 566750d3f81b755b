Imports System.Reflection
Imports DevExpress.XtraEditors
Imports RendaLin.Suite.II

' Jobs of the purchase documents (quotes, orders, delivery notes and invoices of suppliers), run from the
' ribbon through their windows' own fields and buttons, checked on the database.
<Collection("Programa")>
Public Class TrabajosComprasTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A supplier (its payment method in one due) and two articles of 21% VAT that move stock.
    Private Sub Datos(n As Integer)
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (@p0, 'CONTADO', 1, '0')", n)
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, numCdFormaPago, strRegiIva) VALUES (@p0, @p1, @p0, 'General')", n, "Proveedor " & n)
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (@p0, 21)", n)
        For Each i In {1, 2}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva, bolCompraVenta) VALUES (@p0, @p0, @p1, 1)", "R" & (n + i), n)
        Next
    End Sub

    ' A saved document from the ribbon, double-clicked in the search window (ver: what its row shows there).
    Private Function Abrir(Of T As Form)(sBoton As String, sCampo As String, sNum As String, Optional ver As Action(Of DevExpress.XtraGrid.Views.Grid.GridView) = Nothing) As T
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim g = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "GridControl")
                     Dim v = CType(g.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                     v.FocusedRowHandle = v.LocateByValue(sCampo, sNum)
                     If ver IsNot Nothing Then ver(v)
                     Programa.DobleClic(g)
                     Return True
                 End Function)
        p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick())
        Assert.True(p.EsperarPasos())
        Dim frm As T = Nothing
        p.Ejecutar(Sub() frm = Application.OpenForms.OfType(Of T).First())
        Return frm
    End Function

    ' The supplier picked in the window's lookup (its value is the name, or the code where the window lists it so).
    Private Shared Sub Elegir(f As Form, vProveedor As Object)
        Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, "slueNombre")
        slue.ShowPopup()
        slue.EditValue = vProveedor
        slue.ClosePopup()
    End Sub

    ' A button on a panel of the window that is not shown: its click, as when the user shows the panel and clicks it.
    Private Shared Sub Clic(b As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ' The window's SQL ran with no error message.
    Private Sub SinErrores()
        Assert.False(p.Mensajes.Any(Function(m) m.Contains("INSERT") OrElse m.Contains("UPDATE") OrElse m.Contains("SELECT")), String.Join(" | ", p.Mensajes))
    End Sub

    Private Shared Sub Barra(f As Form, sBoton As String)
        CallByName(CallByName(f, "CtlBarraMtoGestion1", CallType.Get), sBoton, CallType.Get).PerformClick()
    End Sub

    ' Albarán de proveedor: an unknown reference is refused; two lines are saved with their total and enter the
    ' stock, each of its statistical category in the note's statistics and weight; "Factura" makes the supplier
    ' invoice with the same lines and total, without moving the stock again.
    <Fact>
    Public Sub UnAlbaranDeProveedorSeGuardaYSeFactura()
        Datos(12000)
        For Each i In {1, 2}
            p.Sql("INSERT INTO PartEstad (strCdPartEstad, strDescripcion) VALUES (@p0, @p0)", "PE" & (12000 + i))
            p.Sql("UPDATE Articulos SET strCdPartEstad=@p0, numPeso=@p1 WHERE strReferencia=@p2", "PE" & (12000 + i), i, "R" & (12000 + i))
        Next
        Dim f = p.Nuevo(Of frmAlbaranesProve)("btnAlbaranesC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12000")
                           Programa.Linea(f, "NOEXISTE12000", 1, 1)
                           Assert.Contains(p.Mensajes, Function(m) m.StartsWith("La Referencia no Existe"))
                           Programa.Linea(f, "R12001", 2, 10)
                           Programa.Linea(f, "R12002", 3, 5)
                           Barra(f, "aceValidar")
                       End Sub)
            SinErrores()
            Dim sAlb = CStr(p.Sql("SELECT strNumAlbaran FROM AlbProveedores WHERE numCdProvedor=12000"))
            Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalAlbaran FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlb)), 2)
            Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R12001', 'R12002')")))
            Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM PartEstad_Docu WHERE strNumDocumento=@p0 AND sTipoDoc='Alb Com'", sAlb)))
            Assert.Equal(8.0, CDbl(p.Sql("SELECT numPeso FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlb)))
            ' A stored rental note whose rental box is unticked and saved again is no longer a rental.
            p.Sql("UPDATE AlbProveedores SET bolAlquiler=1 WHERE strNumAlbaran=@p0", sAlb)
            p.Ejecutar(Sub()
                           Barra(f, "aceEditar")
                           f.chkAlquiler.Checked = False
                           Barra(f, "aceValidar")
                       End Sub)
            Assert.False(CBool(p.Sql("SELECT bolAlquiler FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlb)))
            p.Ejecutar(Sub() f.cmdFacturarDoc.PerformClick())
            Dim sFac = CStr(p.Sql("SELECT strNumFactura FROM FacProveedores WHERE numCdProvedor=12000"))
            Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalFactura FROM FacProveedores WHERE strNumFactura=@p0", sFac)), 2)
            Assert.Equal(35.0, CDbl(p.Sql("SELECT SUM(numImporte) FROM ConFacProveedores WHERE strNumFactura=@p0 AND sNumAlbaran=@p1", sFac, sAlb)))
            Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R12001', 'R12002')")))
            ' Making the invoice fails (a copied line that cannot be read): the lines it copied do not stay under the user's number.
            p.Sql("UPDATE ConAlbProveedores SET numServidas=0, bolLote=NULL WHERE strNumAlbaran=@p0", sAlb)
            Assert.ThrowsAny(Of Exception)(Sub() p.Ejecutar(Sub() f.cmdFacturarDoc.PerformClick()))
            Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConFacProveedores WHERE strNumFactura=@p0", CStr(Funciones.clsFunciones.UsuarioNum))))
        Finally
            p.Recoger()
        End Try
    End Sub
    ' Albarán de proveedor: the quantity of a lot line with no order, changed on editing, is taken with no SQL error
    ' and carries its piece along.
    <Fact>
    Public Sub LaCantidadDeUnLoteDeAlbaranDeProveedorSeCambia()
        Datos(12070)
        p.Sql("UPDATE Articulos SET bolLote=1 WHERE strReferencia='R12071'")
        p.Sql("INSERT INTO Lotes (nIdLote, nNumLineaDocumento, strLote, strReferencia, strDescripcion, numCantidad, numCdAlmacen, numCoste) VALUES (12071, 1, 'R12071', 'R12072', 'R12072', 1, 1, 5)")
        Dim f = p.Nuevo(Of frmAlbaranesProve)("btnAlbaranesC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12070")
                           Programa.Linea(f, "R12071", 2, 10)
                           Barra(f, "aceValidar")
                           Barra(f, "aceEditar")
                           f.GridDetallesView.SetRowCellValue(f.GridDetallesView.LocateByValue("strReferencia", "R12071"), "numCantidad", 4)
                           Barra(f, "aceValidar")
                       End Sub)
            SinErrores()
            Assert.Equal(4.0, CDbl(p.Sql("SELECT numCantidad FROM ConAlbProveedores WHERE strReferencia='R12072'")))
        Finally
            p.Recoger()
        End Try
    End Sub
    ' Albarán de proveedor de alquiler with availability control on: when the lot's quantity is changed on editing,
    ' its piece's availability is rewritten with the piece's new quantity.
    <Fact>
    Public Sub LaDisponibilidadDeLaPiezaDeUnLoteDeAlquilerTomaSuNuevaCantidad()
        Datos(12080)
        p.Sql("UPDATE Articulos SET bolLote=1 WHERE strReferencia='R12081'")
        p.Sql("INSERT INTO Lotes (nIdLote, nNumLineaDocumento, strLote, strReferencia, strDescripcion, numCantidad, numCdAlmacen, numCoste) VALUES (12081, 1, 'R12081', 'R12082', 'R12082', 1, 1, 5)")
        p.Sql("UPDATE SeriesPro SET bolAlquiler=1 WHERE sIdSerie='A'")
        p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = True)
        Try
            Dim f = p.Nuevo(Of frmAlbaranesProve)("btnAlbaranesC")
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12080")
                           Programa.Linea(f, "R12081", 2, 10)
                           Barra(f, "aceValidar")
                           Barra(f, "aceEditar")
                           f.GridDetallesView.SetRowCellValue(f.GridDetallesView.LocateByValue("strReferencia", "R12081"), "numCantidad", 4)
                           Barra(f, "aceValidar")
                       End Sub)
            SinErrores()
            Dim sAlb = CStr(p.Sql("SELECT strNumAlbaran FROM AlbProveedores WHERE numCdProvedor=12080"))
            Assert.Equal(4.0, CDbl(p.Sql("SELECT SUM(numAlquiladasProve) FROM ControlDisponibles WHERE strNumAlbaranProve=@p0 AND strReferencia='R12082'", sAlb)))
        Finally
            p.Recoger()
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = False)
            p.Sql("UPDATE SeriesPro SET bolAlquiler=0 WHERE sIdSerie='A'")
        End Try
    End Sub
    ' Factura de proveedor: without lines it is refused; with two lines it is saved with its total, its due and the
    ' stock they bring.
    <Fact>
    Public Sub UnaFacturaDeProveedorSeGuardaConSuVencimiento()
        Datos(12010)
        Dim f = p.Nuevo(Of frmFacturasProve)("btnFacturasC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12010")
                           Barra(f, "aceValidar")
                           Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se puede Validar una Factura sin líneas"))
                           Programa.Linea(f, "R12011", 2, 10)
                           Programa.Linea(f, "R12012", 3, 5)
                           Barra(f, "aceValidar")
                       End Sub)
            SinErrores()
        Finally
            p.Recoger()
        End Try
        Dim sFac = CStr(p.Sql("SELECT strNumFactura FROM FacProveedores WHERE numCdProvedor=12010"))
        Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalFactura FROM FacProveedores WHERE strNumFactura=@p0", sFac)), 2)
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacProveedores WHERE strNumFactura=@p0 AND strReferencia LIKE 'R1201%'", sFac)))
        Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R12011', 'R12012')")))
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(numPendienteVto) FROM VtosProveedores WHERE strNumFactura=@p0 AND bolPendiente=1", sFac)), 2)
        ' Edited again: a line with a start date and no end date takes the discount given in its grid cell.
        p.Sql("UPDATE ConFacProveedores SET fecFechaInicio=@p1 WHERE strNumFactura=@p0 AND strReferencia='R12012'", sFac, New Date(2026, 1, 10))
        f = Abrir(Of frmFacturasProve)("btnFacturasC", "strNumFactura", sFac)
        Try
            p.Ejecutar(Sub()
                           Barra(f, "aceEditar")
                           f.GridDetallesView.SetRowCellValue(f.GridDetallesView.LocateByValue("strReferencia", "R12012"), "numDto", 50)
                           Barra(f, "aceValidar")
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Assert.Equal(50.0, CDbl(p.Sql("SELECT numDto FROM ConFacProveedores WHERE strNumFactura=@p0 AND strReferencia='R12012'", sFac)))
    End Sub
    ' Presupuesto de proveedor: two lines saved; found again from the search, a line changed and saved again; an
    ' order made of it in the order window ("Crear Documento" without a supplier asks for one first); then deleted.
    <Fact>
    Public Sub UnPresupuestoDeProveedorSeCambiaPasaAPedidoYSeElimina()
        Datos(12020)
        Try
            Dim f = p.Nuevo(Of frmPresupuestosProve)("btnPresupuestosC")
            p.Ejecutar(Sub()
                           Elegir(f, 12020)
                           Dim dt = Programa.Tabla(f, "GridDetalles")
                           For Each l In {({"R12021", 2, 10}), ({"R12022", 3, 5})}
                               Dim r = dt.NewRow()
                               dt.Rows.Add(r)
                               r("strReferencia") = l(0) : r("numCantidad") = l(1) : r("numCoste") = l(2)
                           Next
                           Barra(f, "aceValidar")
                       End Sub)
            p.Recoger()
            Dim sPre = CStr(p.Sql("SELECT strNumPresupuesto FROM PreProveedores WHERE numCdProvedor=12020"))
            Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalPresupuesto FROM PreProveedores WHERE strNumPresupuesto=@p0", sPre)), 2)
            f = Abrir(Of frmPresupuestosProve)("btnPresupuestosC", "strNumPresupuesto", sPre)
            p.Ejecutar(Sub()
                           Barra(f, "aceEditar")
                           Programa.Tabla(f, "GridDetalles").Select("strReferencia='R12021'")(0)("numCantidad") = 4
                           Barra(f, "aceValidar")
                       End Sub)
            p.Recoger()
            Assert.Equal(66.55, CDbl(p.Sql("SELECT numTotalPresupuesto FROM PreProveedores WHERE strNumPresupuesto=@p0", sPre)), 2)
            Dim fp = p.Nuevo(Of frmPedidosProve)("btnPedidosC")
            p.Cuando(Function(d)
                         If d.GetType() IsNot GetType(frmCrearDocDeDocNew) Then Return False
                         Dim ctl = CType(d, frmCrearDocDeDocNew).CtlDocumentosII1
                         Dim dt = CType(ctl.GridControl.DataSource, DataTable)
                         dt.Select("strNumPresupuesto='" & sPre & "'")(0)("bolSelected") = True
                         Programa.Clic(d, "btnCrearDoc")
                         Return True
                     End Function)
            p.Ejecutar(Sub()
                           Barra(fp, "aceDocDeDoc")
                           Assert.Contains("Seleccione un Proveedor", p.Mensajes)
                           Elegir(fp, "Proveedor 12020")
                           Barra(fp, "aceDocDeDoc")
                           Barra(fp, "aceValidar")
                       End Sub)
            SinErrores()
            Assert.True(p.EsperarPasos())
            Dim sPed = CStr(p.Sql("SELECT strNumPedido FROM PedProveedores WHERE numCdProvedor=12020"))
            Assert.Equal(55.0, CDbl(p.Sql("SELECT SUM(numImporte) FROM ConPedProveedores WHERE strNumPedido=@p0 AND sNumPresupuesto=@p1", sPed, sPre)))
            Assert.Equal(66.55, CDbl(p.Sql("SELECT numTotalPedido FROM PedProveedores WHERE strNumPedido=@p0", sPed)), 2)
            p.Recoger()
            f = Abrir(Of frmPresupuestosProve)("btnPresupuestosC", "strNumPresupuesto", sPre)
            p.Ejecutar(Sub() Barra(f, "aceEliminar"))
            Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConPreProveedores WHERE strNumPresupuesto=@p0", sPre)) + CInt(p.Sql("SELECT COUNT(*) FROM PreProveedores WHERE strNumPresupuesto=@p0", sPre)))
        Finally
            p.Recoger()
        End Try
    End Sub
    ' Pedido a proveedor: two lines saved; a delivery note made of it ("Albarán") with its lines, total and the stock
    ' they bring; found again from the search (its pickup address named in the Domicilio column), "Albarán" while
    ' editing is refused, its remarks changed and a discount given in the grid cell of a line with a start date and no
    ' end date, saved; then deleted (declining first keeps it).
    <Fact>
    Public Sub UnPedidoDeProveedorPasaAAlbaranSeCambiaYSeElimina()
        Datos(12030)
        Try
            Dim f = p.Nuevo(Of frmPedidosProve)("btnPedidosC")
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12030")
                           Programa.Linea(f, "R12031", 2, 10)
                           Programa.Linea(f, "R12032", 3, 5)
                           Barra(f, "aceValidar")
                       End Sub)
            Dim sPed = CStr(p.Sql("SELECT strNumPedido FROM PedProveedores WHERE numCdProvedor=12030"))
            Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalPedido FROM PedProveedores WHERE strNumPedido=@p0", sPed)), 2)
            p.Ejecutar(Sub() f.cmdFacturarDoc.PerformClick())
            SinErrores()
            Dim sAlb = CStr(p.Sql("SELECT strNumAlbaran FROM AlbProveedores WHERE numCdProvedor=12030"))
            Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalAlbaran FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlb)), 2)
            Assert.Equal(35.0, CDbl(p.Sql("SELECT SUM(numImporte) FROM ConAlbProveedores WHERE strNumAlbaran=@p0 AND sNumPedido=@p1", sAlb, sPed)))
            Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R12031', 'R12032')")))
            p.Recoger()
            ' The order's pickup address is in the search's Domicilio column, named by its list.
            p.Sql("INSERT INTO DomRecoProv (numIdDomReco, numIdProve, strNombre) VALUES (12030, 12030, 'Recogida 12030')")
            p.Sql("UPDATE PedProveedores SET numIdDomReco=12030 WHERE strNumPedido=@p0", sPed)
            ' A line with a start date and no end date.
            p.Sql("UPDATE ConPedProveedores SET fecFechaInicio=@p1 WHERE strNumPedido=@p0 AND strReferencia='R12032'", sPed, New Date(2026, 1, 10))
            Dim sDomicilio As String = Nothing
            f = Abrir(Of frmPedidosProve)("btnPedidosC", "strNumPedido", sPed,
                                          Sub(v)
                                              Dim col = v.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().First(Function(c) c.Caption = "Domicilio")
                                              sDomicilio = col.RealColumnEdit.GetDisplayText(v.GetRowCellValue(v.FocusedRowHandle, col))
                                          End Sub)
            Assert.Equal("Recogida 12030", sDomicilio)
            p.Mensajes.Clear()
            p.Ejecutar(Sub()
                           Barra(f, "aceEditar")
                           f.cmdFacturarDoc.PerformClick()
                           Assert.Contains("Debe estar en MODO CONSULTAS", p.Mensajes)
                           f.memObservaciones.Text = "Cambiado 12030"
                           f.GridDetallesView.SetRowCellValue(f.GridDetallesView.LocateByValue("strReferencia", "R12032"), "numDto", 50)
                           Barra(f, "aceValidar")
                       End Sub)
            Assert.Equal("Cambiado 12030", CStr(p.Sql("SELECT strObserva FROM PedProveedores WHERE strNumPedido=@p0", sPed)))
            Assert.Equal(50.0, CDbl(p.Sql("SELECT numDto FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia='R12032'", sPed)))
            For Each r In {DialogResult.No, DialogResult.Yes}
                p.Respuesta = r
                p.Ejecutar(Sub() Barra(f, "aceEliminar"))
                Assert.Equal(If(r = DialogResult.No, 1, 0), CInt(p.Sql("SELECT COUNT(*) FROM PedProveedores WHERE strNumPedido=@p0", sPed)))
            Next
            Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConPedProveedores WHERE strNumPedido=@p0", sPed)))
            SinErrores()
        Finally
            p.Respuesta = DialogResult.Yes
            p.Recoger()
        End Try
    End Sub
    ' Factura de proveedor pagada por sus vencimientos: the invoice of two lines makes two dues (a payment method of two);
    ' in the cash window's payments each due is picked and paid (by "Pagaré" without its dates first: refused), and
    ' ends paid, with its cash movement and its journal entry (the supplier's account charged, the cash's paid), as the
    ' invoice's entry had credited it.
    <Fact>
    Public Sub UnaFacturaDeProveedorSePagaPorSusVencimientos()
        Datos(23000)
        p.Sql("UPDATE FormasPago SET numVtos=2, numInterVtos=30 WHERE numCdFormaPago=23000")
        p.Sql("UPDATE Proveedores SET strCtaContable='40023000' WHERE numCdProveedor=23000")
        p.Sql("INSERT INTO Cajas (numCodigo, strNombre, strCtaContable) VALUES (23000, 'Caja 23000', '57023000')")
        Dim f = p.Nuevo(Of frmFacturasProve)("btnFacturasC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 23000")
                           Programa.Linea(f, "R23001", 2, 10)
                           Programa.Linea(f, "R23002", 3, 5)
                           Barra(f, "aceValidar")
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Dim sFac = CStr(p.Sql("SELECT strNumFactura FROM FacProveedores WHERE numCdProvedor=23000"))
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(numPendienteVto) FROM VtosProveedores WHERE strNumFactura=@p0 AND bolPendiente=1 HAVING COUNT(*)=2", sFac)), 2)
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(EUROHABER) FROM XDiario WHERE SUBCTA='40023000' AND TABLA='FacProveedores'")), 2)
        p.EnVentana(Of frmGestionCajas)("btnGestionCajas",
            Sub(c)
                Dim slue = Programa.Buscar(Of SearchLookUpEdit)(c, "slueCajas")
                slue.ShowPopup() : slue.EditValue = 23000 : slue.ClosePopup()
                c.acePagos.PerformClick()
                Dim v = c.CtlVencimientosII1.GridVtosViewT
                Dim t = c.CtlVencimientosII1.GridTesoreria.Controls.OfType(Of DataGridView)().First()
                Dim nCol = t.Columns.Cast(Of DataGridViewColumn)().First(Function(k) k.Tag Is v.Columns("imgVto")).Index
                For Each sForma In {"Pagaré", "Efectivo", "Efectivo"}
                    Dim h = v.LocateByValue("strNumFactura", sFac)
                    v.FocusedRowHandle = h
                    GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New DataGridViewCellMouseEventArgs(nCol, h, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
                    GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
                    c.cboFormaPago.Text = sForma
                    Clic(c.cmdCobroPago)
                Next
            End Sub)
        Assert.Equal({"Introduzca la Fecha de emisión del Documento"}, p.Mensajes.ToArray())
        Assert.Equal(0.0, CDbl(p.Sql("SELECT SUM(numPendienteVto) + SUM(bolPendiente) FROM VtosProveedores WHERE strNumFactura=@p0", sFac)))
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(numImportePagos) FROM CajaMovi WHERE strCdCaja='23000' AND bolPago=1")), 2)
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(EURODEBE) FROM XDiario WHERE SUBCTA='40023000' AND TABLA='CajaMovi'")), 2)
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(EUROHABER) FROM XDiario WHERE SUBCTA='57023000' AND TABLA='CajaMovi'")), 2)
    End Sub
    ' Actualizar precios y dtos. (aceActuCondPreDto) de un pedido a proveedor: refused before the order is saved; then the
    ' supplier's special prices of its two references, one there already and one new, take the lines' costs.
    <Fact>
    Public Sub UnPedidoDeProveedorActualizaSusPreciosEspeciales()
        Datos(12040)
        p.Sql("INSERT INTO DtosEspeciales (numID, numCodigo, strReferencia, numPrecio, numDtoReal, sTipo) VALUES (12040, 12040, 'R12041', 1, 0, 'Proveedor')")
        Dim f = p.Nuevo(Of frmPedidosProve)("btnPedidosC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12040")
                           Programa.Linea(f, "R12041", 2, 10)
                           Programa.Linea(f, "R12042", 3, 5)
                           Barra(f, "aceActuCondPreDto")
                           Assert.Contains("Seleccione un Pedido.", p.Mensajes)
                           Barra(f, "aceValidar")
                           Barra(f, "aceActuCondPreDto")
                       End Sub)
            Assert.Empty(p.Errores)
            Assert.Equal(10.0, CDbl(p.Sql("SELECT numPrecio FROM DtosEspeciales WHERE numCodigo=12040 AND sTipo='Proveedor' AND strReferencia='R12041'")))
            Assert.Equal(5.0, CDbl(p.Sql("SELECT numPrecio FROM DtosEspeciales WHERE numCodigo=12040 AND sTipo='Proveedor' AND strReferencia='R12042'")))
        Finally
            p.Recoger()
        End Try
    End Sub
    ' Descuento por fórmula (cmdDescuentos) de una línea de un pedido a proveedor, al editarlo: refused on an article
    ' without discounts; on the other line the formula given in its window is saved with the line and its discount.
    <Fact>
    Public Sub UnaLineaDePedidoDeProveedorTomaSuFormulaDeDescuento()
        Datos(12050)
        Dim f = p.Nuevo(Of frmPedidosProve)("btnPedidosC")
        p.Cuando(Function(d)
                     If d.GetType() IsNot GetType(Auxiliares.frmFormulaDto) Then Return False
                     Programa.Buscar(Of BaseEdit)(d, "txtFormula").EditValue = "10+5"
                     d.Close()
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12050")
                           Programa.Linea(f, "R12051", 2, 10)
                           Programa.Linea(f, "R12052", 3, 5)
                           Barra(f, "aceValidar")
                           Barra(f, "aceEditar")
                           p.Sql("UPDATE Articulos SET bolSinDto=1 WHERE strReferencia='R12051'")
                           For Each sRef In {"R12051", "R12052"}
                               f.GridDetallesView.FocusedRowHandle = f.GridDetallesView.LocateByValue("strReferencia", sRef)
                               Clic(f.cmdDescuentos)
                           Next
                           Assert.Contains("Este Artículo NO Admite Descuentos", p.Mensajes)
                           Barra(f, "aceValidar")
                       End Sub)
            Assert.True(p.EsperarPasos())
            SinErrores()
            Assert.Equal("10+5", CStr(p.Sql("SELECT strFormulaDto FROM ConPedProveedores WHERE strReferencia='R12052'")))
            Assert.Equal(14.5, CDbl(p.Sql("SELECT numDto FROM ConPedProveedores WHERE strReferencia='R12052'")), 2)
        Finally
            p.Recoger()
        End Try
    End Sub
    ' Duplicar (nbDuplicarDoc) a pedido a proveedor keeping the supplier's document number: refused at Validar, as the
    ' source order of the year has that number; no second order is saved.
    <Fact>
    Public Sub ElDuplicadoDeUnPedidoDeProveedorNoRepiteSuDocumento()
        Datos(12060)
        Dim f = p.Nuevo(Of frmPedidosProve)("btnPedidosC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, "Proveedor 12060")
                           f.txtSuDocumento.Text = "SD12060"
                           Programa.Linea(f, "R12061", 2, 10)
                           Barra(f, "aceValidar")
                           f.nbDuplicarDoc.PerformClick()
                           Barra(f, "aceValidar")
                       End Sub)
            Assert.Contains("El Número de Pedido ya existe", p.Mensajes)
            Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM PedProveedores WHERE numCdProvedor=12060")))
        Finally
            p.Recoger()
        End Try
    End Sub
End Class
