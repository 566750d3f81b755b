Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Funciones
Imports RendaLin.Suite.II

' The rules of the library Funciones that the documents, banks and counters rest on.
Public Class FuncionesReglasTests
    Private ReadOnly f As New clsFunciones

    <Fact>
    Public Sub CuentaBancariaComprobadaPorSusDigitosDeControl()
        Assert.Equal("Correcto", f.BancoControlDigito("2100", "0418", "45", "0200051332"))
        ' With wrong control digits the method returns the right ones instead of "Correcto". A
        ' non-digit in the bank code yields "Incorrecto".
        Assert.Equal("45", f.BancoControlDigito("2100", "0418", "54", "0200051332"))
        Assert.Equal("Incorrecto", f.BancoControlDigito("21A0", "0418", "45", "0200051332"))
        Assert.Equal("ES91", f.IBAN_DigitoControl("21000418450200051332"))
    End Sub

    <Fact>
    Public Sub ImporteEnLetra()
        Assert.Equal("MIL DOSCIENTOS TREINTA Y CUATRO CON CINCUENTA Y SEIS", f.NumeroaLetra(1234.56))
        Assert.Equal("VEINTIÚN MIL CIEN", f.NumeroaLetra(21100))
        Assert.Equal("CIENTO UNO", f.NumeroaLetra(101))
        Assert.Equal("UN MILLÓN", f.NumeroaLetra(1000000))
    End Sub

    <Fact>
    Public Sub RedondeoComercialEImporteConDescuento()
        ' 2.675 as a Double is stored slightly below 2.675, so plain banker's or binary rounding
        ' would give 2.67; the expected 2.68, and -1.01 for -1.005, require rounding half away
        ' from zero on the decimal value.
        Assert.Equal(2.68, f.Redondear(2.675, 2))
        Assert.Equal(-1.01, f.Redondear(-1.005, 2))
        ' 20 units at 4 make 80, and a 15% discount takes 12 off, leaving 68.
        Assert.Equal(68.0, f.CalculaImporte(20, 4, 15))
        Assert.Equal(21.0, f.CalcuPorcentaje(21, 100))
        ' The series, the year, then the number padded to six digits: 123 becomes 000123, giving
        ' A2024000123.
        Assert.Equal("A2024000123", f.ComponerNumeroDoc("A", 2024, 123))
    End Sub
End Class

' Data access of Funciones on the SQL Server stand-in, as the program's windows use it.
<Collection("BD")>
Public Class FuncionesDatosTests
    Private ReadOnly f As New clsFunciones

    Public Sub New(srv As ServidorPruebas)
        ' A Shared field, so setting it here affects every clsFunciones in the run, not just this
        ' instance, before the connection is opened.
        clsFunciones.bNoMensaje = True
        f.Conexion(srv.Abrir(), srv.CadenaConexion())
    End Sub

    <Fact>
    Public Sub ContadorCreaLaFilaYSumaUnoPorSerie()
        ' Each call for the same counter name returns one more than the last; the third call
        ' passes "A" and still continues the same count, at 3.
        Assert.Equal(1L, f.Contador("PRUEBACONT"))
        Assert.Equal(2L, f.Contador("PRUEBACONT"))
        Assert.Equal(3L, f.Contador("PRUEBACONT", "A"))
        Assert.Equal(CLng(f.ContadorPorMaximo("Almacenes", "numCdAlmacen")), 2L)
    End Sub

    <Fact>
    Public Sub VinculoDevuelveElValorConSuTipoOElVacio()
        Assert.True(f.ExecuteSql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (7, 'Central ' + 'Norte')"))
        Assert.Equal("Central Norte", f.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", "7", NumTipoDato.Numerico, NumTipoDato.Texto, ""))
        ' With no row the text answer is Nothing: "" for a String, 0 for a number.
        Assert.Null(f.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", "99", NumTipoDato.Numerico, NumTipoDato.Texto, ""))
        Assert.Equal("0.2.2.5", f.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Caracter, ""))
        ' A failing statement makes ExecuteSql return False rather than throw.
        Assert.False(f.ExecuteSql("UPDATE TablaQueNoExiste SET x=1"))
    End Sub

    ' As SQL Server returns them: a real column as Single (4 bytes), a float one as Double.
    <Fact>
    Public Sub UnaColumnaRealVuelveComoSingleYUnaFloatComoDouble()
        Assert.True(f.ExecuteSql("INSERT INTO CRM_GastosEvento (numID, numDietas, nPorRenta) VALUES (36900, 3.5, 2.25)"))
        Dim dt = f.LlenarDataTable("SELECT numDietas, nPorRenta FROM CRM_GastosEvento WHERE numID=36900")
        Assert.Equal(GetType(Single), dt.Columns("numDietas").DataType)
        Assert.Equal(GetType(Double), dt.Columns("nPorRenta").DataType)
        ' Field(Of Single) unboxes the value, so it would throw an InvalidCastException if the
        ' column came back as Double.
        Assert.Equal(3.5F, dt.Rows(0).Field(Of Single)("numDietas"))
    End Sub
End Class

' Jobs that stopped in the library Funciones, run from the ribbon (rows 16020-16049).
<Collection("Programa")>
Public Class TrabajosFuncionesTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' The fixture is shared by the collection, so only the first constructor that finds no
        ' main window logs in.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Picks the row of the lookup's list whose sCampo is vValor, as the user does.
    Private Shared Sub Elegir(slue As SearchLookUpEdit, vista As DevExpress.XtraGrid.Views.Grid.GridView, sCampo As String, vValor As Object)
        ' The popup is opened first so that its grid view holds rows to locate. ClosePopup then
        ' accepts the focused row as the edit value.
        slue.ShowPopup()
        vista.FocusedRowHandle = vista.LocateByValue(sCampo, vValor)
        slue.ClosePopup()
    End Sub

    ' Pedidos de clientes: a new order takes a customer without a representative (the user has none linked either);
    ' without lines it is refused, with one it is saved for the customer.
    <Fact>
    Public Sub UnPedidoParaUnClienteSinRepresentante()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (16020, 'Cliente 16020')")
        ' When the search window opens, its private nbNuevo button is clicked through BeginInvoke,
        ' so the click runs from the message loop after the handler returns. Other forms get False
        ' and are left alone.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim nb = f.GetType().GetProperty("nbNuevo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        ' Clearing first means the Contains check below sees only messages raised by this test.
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnPedidosV").PerformClick())
            Assert.True(p.EsperarPasos())
            p.Ejecutar(Sub()
                           Dim f = Application.OpenForms.OfType(Of frmPedidosClientes).First()
                           Elegir(f.slueNombre, f.slueViewNombre, "numCdCliente", 16020)
                           ' The first Validar click runs with no lines and must produce the
                           ' refusal asserted below; the second runs after one line is added to
                           ' the grid's DataTable, and saves the order.
                           Dim validar As Object = CallByName(f.CtlBarraMtoGestion1, "aceValidar", CallType.Get)
                           validar.PerformClick()
                           Dim dt = Programa.Tabla(f, "GridDetalles"), r = dt.NewRow()
                           r("strReferencia") = "REF16020" : r("numCantidad") = 2 : r("numPrecio") = 10
                           dt.Rows.Add(r)
                           validar.PerformClick()
                       End Sub)
        Finally
            ' In Finally so that the windows opened here are dealt with even when a step throws.
            p.Recoger()
        End Try
        Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se puede Validar un Pedido sin líneas"))
        ' The order copies the customer's name, inserted above as strNombre, into strNomCliente.
        Assert.Equal("Cliente 16020", p.Sql("SELECT strNomCliente FROM PedClientes WHERE numCdCliente=16020"))
    End Sub

    ' Evolución de referencias: an article's purchase (with its supplier's name) and sale are listed, and its
    ' balance is what came in less what went out.
    <Fact>
    Public Sub LaEvolucionListaComprasYVentasConSuSaldo()
        ' Five units come in on the purchase delivery note and two go out on the sale, both in
        ' warehouse 1.
        For Each s In {"INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R16030', 'Artículo 16030')",
                       "INSERT INTO AlbProveedores (strNumAlbaran, fecFecha, numCdProvedor, strNomProve) VALUES ('AP16030', '2026-01-10', 16030, 'Proveedor 16030')",
                       "INSERT INTO ConAlbProveedores (strNumAlbaran, strReferencia, numCantidad, numCoste, numDto, numImporte, numCdAlmacen) VALUES ('AP16030', 'R16030', 5, 10, 0, 50, 1)",
                       "INSERT INTO AlbClientes (strNumAlbaran, fecFecha, numCdCliente, strNomCliente) VALUES ('AC16030', '2026-01-20', 16030, 'Cliente 16030')",
                       "INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad, numPrecio, numDto, numImporte, numCdAlmacen) VALUES (16030, 'AC16030', 'R16030', 2, 20, 0, 40, 1)"}
            p.Sql(s)
        Next
        Dim filas As List(Of String) = Nothing, nSaldo As Double
        p.EnVentana(Of frmEvolucionRef)("btnEvolRef", Sub(f)
                                                        Elegir(f.slueRef, f.slueRefView, "strReferencia", "R16030")
                                                        Dim dt = Programa.Tabla(f, "grdEvolucion")
                                                        ' Each row becomes "strTipoMov:strNombre", so the
                                                        ' assert checks the order, the kind of movement and
                                                        ' the partner's name together.
                                                        filas = dt.AsEnumerable().Select(Function(r) CStr(r("strTipoMov") & ":" & r("strNombre"))).ToList()
                                                        nSaldo = dt.AsEnumerable().Sum(Function(r) Val(r("Exis")))
                                                    End Sub)
        Assert.Equal({"ALBARÁN COMPRA:Proveedor 16030", "ALBARÁN VENTA:Cliente 16030"}, filas)
        ' The balance is the sum of Exis over the rows: 5 in less 2 out gives 3.
        Assert.Equal(3.0, nSaldo)
    End Sub

    ' Proveedores: a supplier with invoices is not deleted (the user is told, and declines the report).
    <Fact>
    Public Sub UnProveedorConFacturasSeConserva()
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (16040, 'Proveedor 16040')")
        p.Sql("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, strNomProve) VALUES ('FP16040', 16040, 'Proveedor 16040')")
        ' Answers No to the question asked during the delete. The Finally restores Yes, the answer
        ' the other tests in the shared fixture expect.
        p.Respuesta = DialogResult.No
        Try
            p.EnVentana(Of frmProveedores)("btnProveedores", Sub(f)
                                                                 ' The Shared search value is set before the private
                                                                 ' CargarDocumento is invoked through reflection, so
                                                                 ' that the window loads supplier 16040.
                                                                 Funciones.clsFunciones.sItemBuscarKeyDown = "16040"
                                                                 f.GetType().GetMethod("CargarDocumento", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
                                                                 f.CtlBarraMto.aceEliminar.PerformClick()
                                                             End Sub)
        Finally
            p.Respuesta = DialogResult.Yes
        End Try
        Assert.Contains(p.Mensajes, Function(m) m.StartsWith("No se puede Eliminar un Proveedor con Movimientos"))
        ' A count of 1 shows the supplier row survived the delete attempt.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Proveedores WHERE numCdProveedor=16040")))
    End Sub

    ' Cierre de gastos (estrategia financiera): without the user's permission it is refused; with it, each year
    ' chosen gets its accounts workbook stored and loaded.
    <Fact>
    Public Sub ElCierreDeGastosGuardaElLibroDeCadaAño()
        Dim nAbiertas As Integer
        ' The permission is turned off first, so the click must open no window and record the
        ' refusal message.
        p.Sql("UPDATE ConfiguracionUsuarios SET bAccesoEstraFinan=0 WHERE numIdUsuario=1")
        p.Mensajes.Clear()
        p.Ejecutar(Sub()
                       p.Principal.RibbonControl1.Items("btnCierreGastosMes").PerformClick()
                       ' Counted inside the same Ejecutar call, right after the click, so the
                       ' count reflects what that click opened.
                       nAbiertas = Application.OpenForms.OfType(Of frmEstratComerFinanciera)().Count()
                   End Sub)
        Assert.Equal(0, nAbiertas)
        Assert.Contains("No tiene Permiso para Utilizar esta Opción", p.Mensajes)
        p.Sql("UPDATE ConfiguracionUsuarios SET bAccesoEstraFinan=1 WHERE numIdUsuario=1")
        Try
            p.EnVentana(Of frmEstratComerFinanciera)("btnCierreGastosMes", Sub(f)
                                                                               ' The window loads when it gets the focus.
                                                                               f.GetType().GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                                                                               ' Each change of the year is expected to store that
                                                                               ' year's workbook, which the loop below checks for
                                                                               ' 2038 and 2039.
                                                                               f.seAño.EditValue = 2038
                                                                               f.seAño.EditValue = 2039
                                                                           End Sub)
        Finally
            ' Puts the permission back to 0 even when the window step throws, so the user's
            ' setting is the same for later tests.
            p.Sql("UPDATE ConfiguracionUsuarios SET bAccesoEstraFinan=0 WHERE numIdUsuario=1")
        End Try
        For Each nAño In {2038, 2039}
            ' @p0 takes the comment text, and the stored file must be a non-empty byte array.
            Assert.True(CType(p.Sql("SELECT memFichero FROM Docu_Fotos WHERE strComentarios=@p0", "Estado Actual Cuentas " & nAño), Byte()).Length > 0)
        Next
    End Sub
End Class
