' Runs sales, accounting, tax and document jobs through the shared Programa fixture and checks
' what they leave in the database. Each test seeds the rows it needs, triggers the job from the
' main ribbon, inside Ejecutar or through Cuando steps, and reads the results back with SQL or
' from the form's editors. Every test calls Recoger in a Finally block, so the cleanup runs even
' when an assert fails; the model 303 test also deletes its own invoices there.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

' Jobs of the sales, purchase, accounting and treasury items, checked on the database.
<Collection("Programa")>
Public Class TrabajosFacturacionTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' The login with "1" runs only while the shared fixture has no main window.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' The search window's "new" button opens a new sales invoice in entry mode, with no error on the way.
    <Fact>
    Public Sub LaBusquedaDeFacturasAbreUnaFacturaNueva()
        Dim sModo As String = Nothing
        ' Clears earlier messages so Assert.Empty below sees only those of this test.
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     ' nbNuevo is read as a non-public instance property; the value is typed
                     ' Object, so the PerformClick call on it is late-bound.
                     Dim nb = f.GetType().GetProperty("nbNuevo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnFacturasV").PerformClick())
            Assert.True(p.EsperarPasos())
            ' First throws InvalidOperationException if no frmFacturasClientes is open.
            p.Ejecutar(Sub() sModo = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmFacturasClientes).First().CtlBarraMtoGestion1.ModoBarra)
            Assert.Equal("ALTAS", sModo)
            Assert.Empty(p.Mensajes)
            Assert.Empty(p.Errores)
        Finally
            p.Recoger()
        End Try
    End Sub

    ' Two balanced lines typed in the manual entry window and validated land in the journal (XDiario), and once only
    ' when the entry is reopened and validated again.
    <Fact>
    Public Sub UnAsientoManualCuadradoPasaAlDiario()
        ' The NOT EXISTS guard makes the seed repeatable: the subaccount is inserted only when it
        ' is not there already.
        p.Sql("INSERT INTO SubCuentas (strCodigo, strTitulo) SELECT '57000000', 'Caja' WHERE NOT EXISTS (SELECT 1 FROM SubCuentas WHERE strCodigo='57000000')")
        p.Sql("INSERT INTO SubCuentas (strCodigo, strTitulo) SELECT '70000000', 'Ventas' WHERE NOT EXISTS (SELECT 1 FROM SubCuentas WHERE strCodigo='70000000')")
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmAsientosManual" Then Return False
                     Dim c = Function(s As String) Programa.Buscar(Of Control)(f, s)
                     c("slueSerie").Text = "A" : c("txtConcepto").Text = "Asiento de prueba"
                     ' Two lines of 100: a debit to 57000000 and a credit to 70000000, so the
                     ' entry balances.
                     For Each l In {({"57000000", "Caja", "100", "0"}), ({"70000000", "Ventas", "0", "100"})}
                         c("slueCuenta").Text = l(0) : c("txtTitulo").Text = l(1)
                         CType(c("txtImpDebe"), BaseEdit).EditValue = CDbl(l(2)) : CType(c("txtImpHaber"), BaseEdit).EditValue = CDbl(l(3))
                         CType(c("cmdAceptar"), SimpleButton).PerformClick()
                     Next
                     CType(c("cmdValidar"), SimpleButton).PerformClick()
                     ' Reopened from the history by a double-click and validated again, it is posted once.
                     Dim v = CType(CType(c("grdAsientosPas"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                     v.FocusedRowHandle = v.LocateByValue("strConcepto", "Asiento de prueba")
                     ' The double-click on the focused history row reopens the entry before the
                     ' second validation.
                     Programa.DobleClic(v.GridControl, False)
                     CType(c("cmdValidar"), SimpleButton).PerformClick()
                     f.Close()
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnIntroAsientos").PerformClick())
            Assert.True(p.EsperarPasos(), "No se abrió frmAsientosManual. " & String.Join(vbLf, p.Errores))
            ' Two rows mean the two lines were posted once; a double posting would leave four.
            Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM XDiario WHERE CONCEPTO='Asiento de prueba' AND TABLA='Manual'")))
            Assert.Equal(100.0, CDbl(p.Sql("SELECT SUM(EUROHABER) FROM XDiario WHERE CONCEPTO='Asiento de prueba' AND SUBCTA='70000000'")))
            ' Counts the XsubCta rows of the highest entry number carrying the test's concept.
            Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM XsubCta WHERE ASIEN=(SELECT MAX(ASIEN) FROM XDiario WHERE CONCEPTO='Asiento de prueba')")))
        Finally
            p.Recoger()
        End Try
    End Sub

    ' The VAT model 303 sums the quarter's sales and purchase invoices: VAT to pay = output VAT - input VAT.
    <Fact>
    Public Sub ElModelo303CalculaElIvaDelTrimestre()
        ' The invoices are written over a direct connection, with @f as the one date parameter
        ' shared by both inserts.
        Using cn = p.Servidor.Abrir()
            For Each s In {"INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, numTotalImporte, numTotalIva, numTotalRE, numTotalFactura) VALUES ('T303C', 'A', @f, 1, 'Cliente 303', 1000, 210, 0, 1210)",
                           "INSERT INTO FacProveedores (strNumFactura, strSerie, fecFecha, numCdProvedor, strNomProve, numTotalImporte, numTotalIva, numTotalRE, numTotalFactura) VALUES ('T303P', 'A', @f, 1, 'Proveedor 303', 400, 84, 0, 484)"}
                Using cmd As New SqlCommand(s, cn)
                    cmd.Parameters.AddWithValue("@f", New Date(2019, 2, 15))
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Dim v As New Dictionary(Of String, Double)
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btn303").PerformClick()
                           Dim f = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmMod303).First()
                           ' A year of its own: the document windows date the other tests' invoices today.
                           Programa.Buscar(Of BaseEdit)(f, "txtAño").EditValue = 2019
                           ' Ventas is called directly on the form after the year is set, so the
                           ' calculation runs on 2019.
                           f.Ventas()
                           For Each s In {"txtIvaVen0", "txtIvaCom0", "txtPagarIva0", "txtTotalIva"}
                               v(s) = CDbl(Programa.Buscar(Of BaseEdit)(f, s).EditValue)
                           Next
                       End Sub)
            Assert.Equal(210.0, v("txtIvaVen0"))
            Assert.Equal(84.0, v("txtIvaCom0"))
            ' Output VAT 210 - input VAT 84 = 126; the year total equals it because the test seeds
            ' a single quarter.
            Assert.Equal(126.0, v("txtPagarIva0"))
            Assert.Equal(126.0, v("txtTotalIva"))
        Finally
            p.Recoger()
            ' The seeded invoices are deleted so later tests working on 2019 do not count them.
            p.Sql("DELETE FROM FacClientes WHERE strNumFactura='T303C'")
            p.Sql("DELETE FROM FacProveedores WHERE strNumFactura='T303P'")
        End Try
    End Sub
    ' Cambio de empresa (nbCambioEmpresa) de un presupuesto y de una factura de venta: refused while the document is
    ' being made; once saved with two lines, the other customer picked and validated, each is saved with that customer.
    <Fact>
    Public Sub UnPresupuestoYUnaFacturaCambianDeCliente()
        ' VAT type, payment method, two customers and two stocked articles, all on codes 33000 to
        ' 33002.
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (33000, 21)")
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (33000, 'CONTADO', 1, '0')")
        For Each n In {33001, 33002}
            p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago, strRegiIva) VALUES (@p0, @p1, 33000, 'General')", n, "Cliente " & n)
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva, numPVP, bolCompraVenta) VALUES (@p0, @p0, 33000, 10, 1)", "REF" & n)
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, 100)", "REF" & n)
        Next
        For Each d In {({"btnPresupuestosV", "PreClientes", "frmPresupuestosClientes"}), ({"btnFacturasV", "FacClientes", "frmFacturasClientes"})}
            ' A new document of each kind: a quote first, then a sales invoice.
            p.Nuevo(Of Form)(d(0))
            Try
                p.Ejecutar(Sub()
                               ' The window is found by its type name; d is the loop's own
                               ' iteration variable, so each pass's lambda uses that pass's
                               ' values.
                               Dim f = Application.OpenForms.Cast(Of Form).First(Function(x) x.GetType().Name = d(2))
                               Dim nb = f.GetType().GetProperty("nbCambioEmpresa", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                               Programa.Elegir(f, "slueNombre", "numCdCliente", 33001)
                               Programa.Linea(f, "REF33001", 1, 10)
                               Programa.Linea(f, "REF33002", 2, 10)
                               nb.PerformClick()
                               ' The first click comes while the document is still being made, so
                               ' the refusal message is expected.
                               Assert.Contains("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", p.Mensajes)
                               ' aceValidar is reached by late binding through the form's
                               ' CtlBarraMtoGestion1 bar.
                               CallByName(CallByName(f, "CtlBarraMtoGestion1", CallType.Get), "aceValidar", CallType.Get).PerformClick()
                               nb.PerformClick()
                               Programa.Elegir(f, "slueNombre", "numCdCliente", 33002)
                               CallByName(CallByName(f, "CtlBarraMtoGestion1", CallType.Get), "aceValidar", CallType.Get).PerformClick()
                           End Sub)
                ' The saved document must carry 33002, and no row of that table may keep 33001.
                Assert.Equal(33002, CInt(p.Sql($"SELECT numCdCliente FROM {d(1)} WHERE strNomCliente='Cliente 33002'")))
                Assert.Equal(0, CInt(p.Sql($"SELECT COUNT(*) FROM {d(1)} WHERE numCdCliente=33001")))
            Finally
                p.Recoger()
            End Try
        Next
    End Sub
End Class
