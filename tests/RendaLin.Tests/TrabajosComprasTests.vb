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
        ' Typing a reference + Enter finds the article through this first-run row of Busquedas.
        p.Sql("INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) SELECT 1, 'Articulos', 'Referencia', 'strReferencia', 0, 1 WHERE NOT EXISTS (SELECT 1 FROM Busquedas WHERE numID=1)")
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

    ' The document window from the ribbon, through the search window's "new".
    Private Function Nuevo(Of T As Form)(sBoton As String) As T
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim nb = f.GetType().GetProperty("nbNuevo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        p.Mensajes.Clear()
        p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick())
        Assert.True(p.EsperarPasos())
        Dim frm As T = Nothing
        p.Ejecutar(Sub() frm = Application.OpenForms.OfType(Of T).First())
        Return frm
    End Function

    ' The supplier picked in the window's lookup (its popup row set too: the stand-in does not move it yet).
    Private Shared Sub Elegir(f As Form, nProveedor As Integer)
        Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, "slueNombre")
        slue.ShowPopup()
        slue.Properties.View.FocusedRowHandle = slue.Properties.View.LocateByValue("numCdProveedor", nProveedor)
        slue.EditValue = nProveedor
        slue.ClosePopup()
    End Sub

    ' A line typed: the reference and Enter, the quantity and the price, then OK.
    Private Shared Sub Linea(f As Form, sRef As String, nCantidad As Double, nPrecio As Double)
        Dim r = Programa.Buscar(Of BaseEdit)(f, "txtReferencia")
        r.Text = sRef
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(r, {New KeyEventArgs(Keys.Enter)})
        Programa.Buscar(Of BaseEdit)(f, "txtCantidad").EditValue = nCantidad
        Programa.Buscar(Of BaseEdit)(f, "txtPrecio").EditValue = nPrecio
        Clic(Programa.Buscar(Of SimpleButton)(f, "btnOK"))
    End Sub

    ' A button on a panel of the window that is not shown: its click, as when the user shows the panel and clicks it.
    Private Shared Sub Clic(b As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    Private Shared Sub Barra(f As Form, sBoton As String)
        CallByName(CallByName(f, "CtlBarraMtoGestion1", CallType.Get), sBoton, CallType.Get).PerformClick()
    End Sub

    ' Albarán de proveedor: an unknown reference is refused; two lines are saved with their total and enter the
    ' stock; "Factura" makes the supplier invoice with the same lines and total, without moving the stock again.
    <Fact>
    Public Sub UnAlbaranDeProveedorSeGuardaYSeFactura()
        Datos(12000)
        Dim f = Nuevo(Of frmAlbaranesProve)("btnAlbaranesC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, 12000)
                           Linea(f, "NOEXISTE12000", 1, 1)
                           Assert.Contains(p.Mensajes, Function(m) m.StartsWith("La Referencia no Existe"))
                           Linea(f, "R12001", 2, 10)
                           Linea(f, "R12002", 3, 5)
                           Barra(f, "aceValidar")
                       End Sub)
            Dim sAlb = CStr(p.Sql("SELECT strNumAlbaran FROM AlbProveedores WHERE numCdProvedor=12000"))
            Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalAlbaran FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlb)), 2)
            Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R12001', 'R12002')")))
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
    ' Factura de proveedor: without lines it is refused; with two lines it is saved with its total, its due and the
    ' stock they bring.
    <Fact>
    Public Sub UnaFacturaDeProveedorSeGuardaConSuVencimiento()
        Datos(12010)
        Dim f = Nuevo(Of frmFacturasProve)("btnFacturasC")
        Try
            p.Ejecutar(Sub()
                           Elegir(f, 12010)
                           Barra(f, "aceValidar")
                           Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se puede Validar una Factura sin líneas"))
                           Linea(f, "R12011", 2, 10)
                           Linea(f, "R12012", 3, 5)
                           Barra(f, "aceValidar")
                       End Sub)
        Finally
            p.Recoger()
        End Try
        Dim sFac = CStr(p.Sql("SELECT strNumFactura FROM FacProveedores WHERE numCdProvedor=12010"))
        Assert.Equal(42.35, CDbl(p.Sql("SELECT numTotalFactura FROM FacProveedores WHERE strNumFactura=@p0", sFac)), 2)
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacProveedores WHERE strNumFactura=@p0 AND strReferencia LIKE 'R1201%'", sFac)))
        Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('R12011', 'R12012')")))
        Assert.Equal(42.35, CDbl(p.Sql("SELECT SUM(numPendienteVto) FROM VtosProveedores WHERE strNumFactura=@p0 AND bolPendiente=1", sFac)), 2)
    End Sub
End Class
