' Runs the program's report paths end to end on shared test data. Facturas makes two customers, a
' supplier, their articles and three invoices once per run, each invoice through Documento, which
' fills and validates a document window and can also print it. Listar opens a report list through
' an action from the caller, picks a report, adds equality filters and captures the DataTable
' behind the preview. Valores reduces that table to sorted distinct strings for the assertions.
' Window steps go through Programa: handlers registered with Cuando act on a matching form and
' return True once done, Ejecutar runs the action, EsperarPasos must succeed and Recoger runs in a
' Finally. Private controls are reached by name through reflection in Campo and Barra.
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports RendaLin.Suite.II

' Reports: the histories, the purchase documents' formats, a file card's listings and the report generator, run
' from the ribbon and the windows that print or list them, on two sales and one purchase invoice made in their
' windows (codes 27000-27999).
<Collection("Programa")>
Public Class TrabajosInformesTests
    ''' <summary>
    ''' The Programa that xUnit injects for the "Programa" collection; every test class in that
    ''' collection gets the same instance, so state on it such as Mensajes and Respuesta carries
    ''' from one test to the next unless a test clears or restores it.
    ''' </summary>
    Private ReadOnly p As Programa
    ''' <summary>
    ''' Shared, so it outlives the new class instance xUnit creates for each test: once Facturas has
    ''' succeeded in a run, later tests reuse its rows instead of inserting them again.
    ''' </summary>
    Private Shared bFacturas As Boolean

    Public Sub New(programa As Programa)
        p = programa
        ' Entrar("1") is called only when no main window exists yet, so only the first test of the
        ' collection to run logs in and the rest reuse that session.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ''' <summary>
    ''' Reads a property by name, public or not; for an unknown name GetProperty returns Nothing, so
    ''' the GetValue call then throws a NullReferenceException instead of returning a value.
    ''' </summary>
    Private Shared Function Campo(o As Object, sNombre As String) As Object
        Return o.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(o)
    End Function

    Private Shared Sub Barra(f As Form, sOpcion As String)
        ' Both lookups go through Campo, and because Campo returns Object, PerformClick is bound
        ' at run time on whatever member sOpcion names, e.g. "aceValidar" or "aceImprimir".
        Campo(Campo(f, "CtlBarraMtoGestion1"), sOpcion).PerformClick()
    End Sub

    ' The customer or supplier picked in the window's lookup, as the user's click in its list does.
    Private Shared Sub Elegir(f As Form, sCampo As String, valor As Object)
        Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, "slueNombre")
        ' The popup is opened before the value is set so that the row can be located in its
        ' GridView and focused, as a click in the list would do.
        slue.ShowPopup()
        slue.EditValue = valor
        Dim v = CType(slue.Properties.PopupView, GridView)
        ' LocateByValue gives a negative handle when no row holds valor in sCampo; the focus is
        ' then left unchanged.
        Dim h = v.LocateByValue(sCampo, valor)
        If h >= 0 Then v.FocusedRowHandle = h
        slue.ClosePopup()
    End Sub

    ' A document of the window made (its customer or supplier and two lines, validated); with sVista, then "Imprimir",
    ' whose preview's title is returned.
    Private Function Documento(Of T As Form)(sBoton As String, sCampo As String, valor As Object, sRef As String, Optional bImprimir As Boolean = False) As String
        ' Nuevo is given the window type T and the ribbon button sBoton; the form it returns is
        ' the one filled below.
        Dim f = p.Nuevo(Of T)(sBoton)
        Dim sVista As String = Nothing
        ' Registered before anything prints, so the handler is in place when the preview appears;
        ' it keeps only a PrintPreviewDialog's title, closes it, and passes over every other form
        ' by returning False.
        If bImprimir Then p.Cuando(Function(x)
                                       If Not TypeOf x Is PrintPreviewDialog Then Return False
                                       sVista = x.Text
                                       x.Close()
                                       Return True
                                   End Function)
        Try
            p.Ejecutar(Sub()
                           Elegir(f, sCampo, valor)
                           ' Line references are sRef with 1 and 2 appended, so "R27001" gives
                           ' R270011 and R270012, two of the articles that Facturas inserts.
                           Programa.Linea(f, sRef & "1", 1, 10)
                           Programa.Linea(f, sRef & "2", 2, 10)
                           Barra(f, "aceValidar")
                           ' Printing is posted with BeginInvoke so that it starts only after this
                           ' action has returned, leaving the preview to the handler registered
                           ' above rather than running inside Ejecutar's action.
                           If bImprimir Then f.BeginInvoke(Sub() Barra(f, "aceImprimir"))
                       End Sub)
            ' On failure the assertion text joins the program's messages and errors, so the cause
            ' appears in the test report.
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            ' In the Finally so that Recoger runs even when a step or the assertion fails.
            p.Recoger()
        End Try
        ' Nothing unless bImprimir was set and a preview appeared.
        Return sVista
    End Function

    ' Customers 27001 and 27002 with a sales invoice each, supplier 27003 with a purchase invoice, made once.
    Private Sub Facturas()
        ' Later calls return at once, and the rows and invoices made by the first successful call
        ' are reused.
        If bFacturas Then Return
        ' Tax type 27000 at 21 and payment form 27000 with a single due date are referenced by the
        ' customers, the supplier and the articles below.
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (27000, 21)")
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (27000, 'CONTADO', 1, '0')")
        For Each n In {27001, 27002}
            p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago, strRegiIva) VALUES (@p0, @p1, 27000, 'General')", n, "Cliente " & n)
        Next
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, numCdFormaPago, strRegiIva) VALUES (27003, 'Proveedor 27003', 27000, 'General')")
        ' Eight articles, two per document: R27001x and R27002x for the sales invoices, R27003x
        ' for the purchase invoice and R27004x for the documents printed by
        ' ElAlbaranYLaFacturaDeProveedorSeImprimenConSuFormato; each has price 10 and stock 100 in
        ' store 1.
        For Each s In {"R270011", "R270012", "R270021", "R270022", "R270031", "R270032", "R270041", "R270042"}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva, numPVP, bolCompraVenta) VALUES (@p0, @p0, 27000, 10, 1)", s)
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, 100)", s)
        Next
        Documento(Of frmFacturasClientes)("btnFacturasV", "numCdCliente", 27001, "R27001")
        Documento(Of frmFacturasClientes)("btnFacturasV", "numCdCliente", 27002, "R27002")
        ' The supplier is picked in the lookup by strNombre, the customers by numCdCliente.
        Documento(Of frmFacturasProve)("btnFacturasC", "strNombre", "Proveedor 27003", "R27003")
        ' The counts check the rows the windows saved, not just what the windows showed.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE numCdCliente IN (27001, 27002)")))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM FacProveedores WHERE numCdProvedor=27003")))
        ' Set only after both counts match.
        bFacturas = True
    End Sub

    ' In the report list that abrir opens: the report picked, then (after "Nuevo Filtro") each filter added (field,
    ' "igual a", criterion), then the preview; the rows that the viewer shows.
    Private Function Listar(abrir As Action, sInforme As String, ParamArray filtros()() As String) As DataTable
        ' Stays Nothing unless the viewer handler below runs.
        Dim dt As DataTable = Nothing
        ' Cleared so that the failure text of this call shows only its own messages.
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                     ' Matched by type name; the report's DataSource is read as a DataTable before
                     ' the viewer is closed.
                     If f.GetType().Name <> "frmVisorInfoNew" Then Return False
                     dt = CType(CType(Programa.Buscar(Of DevExpress.XtraPrinting.Preview.DocumentViewer)(f, "DocumentViewer1").DocumentSource, DevExpress.XtraReports.UI.XtraReport).DataSource, DataTable)
                     f.Close()
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub()
                           abrir()
                           ' Application.OpenForms lists forms in the order they were added, so
                           ' Last is the list that abrir has just opened even if an earlier list
                           ' is still open.
                           Dim f = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmInformesList")
                           Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, "slueInformes")
                           slue.ShowPopup()
                           slue.EditValue = sInforme
                           slue.ClosePopup()
                           ' The filter editor is opened once, and every filter is then added to
                           ' it in turn; with no filters it is never opened.
                           If filtros.Length > 0 Then Campo(f, "btnNuevoFiltro").PerformClick()
                           For Each filtro In filtros
                               Dim cbo = CType(Campo(f, "cboCampos"), ComboBoxEdit)
                               ' IndexOf gives -1 for a field the list doesn't hold, which leaves
                               ' no field selected.
                               cbo.SelectedIndex = cbo.Properties.Items.IndexOf(filtro(0))
                               CType(Campo(f, "cboOperadores"), ComboBoxEdit).SelectedIndex = 0
                               CType(Campo(f, "txtCriterio1"), TextEdit).Text = filtro(1)
                               CType(Campo(f, "cmdAgregarAFiltro"), SimpleButton).PerformClick()
                           Next
                           Dim nb = Campo(f, "nbVistaPrevia")
                           ' Posted with BeginInvoke for the same reason as the print in
                           ' Documento: the viewer opens after this action has returned and is
                           ' caught by the handler above.
                           f.BeginInvoke(Sub() nb.PerformClick())
                       End Sub)
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Recoger()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Distinct strings of one column in ascending order; Convert.ToString turns DBNull into an
    ''' empty string. Rows R270012, R270011 and R270012 give {R270011, R270012}, so the assertions
    ''' don't depend on row order or on repeated lines.
    ''' </summary>
    Private Shared Function Valores(dt As DataTable, sColumna As String) As String()
        Return dt.AsEnumerable().Select(Function(r) Convert.ToString(r(sColumna))).Distinct().OrderBy(Function(s) s).ToArray()
    End Function

    ' Histórico de Ventas y de Compras: each lists its invoices' lines; the sales history filtered by customer keeps
    ' only that customer's lines (a code that is not a number adds no filter).
    <Fact>
    Public Sub LosHistoricosListanLasLineasYSeFiltranPorCliente()
        Facturas()
        Dim dtVentas = Listar(Sub() p.Principal.RibbonControl1.Items("cmdHistoVentas").PerformClick(), "Histórico de Ventas")
        ' Only references starting with R2700 are compared, so lines of other rows in the database
        ' don't affect the result.
        Assert.Equal({"R270011", "R270012", "R270021", "R270022"}, Valores(dtVentas, "strReferencia").Where(Function(s) s.StartsWith("R2700")).ToArray())
        Dim dtCompras = Listar(Sub() p.Principal.RibbonControl1.Items("cmdHistoCompras").PerformClick(), "Histórico de Compras")
        Assert.Equal({"R270031", "R270032"}, Valores(dtCompras, "strReferencia").Where(Function(s) s.StartsWith("R2700")).ToArray())
        ' Two filters on numCdCliente, and only the numeric one can narrow the rows, so the result
        ' must hold customer 27002 alone with its two lines R270021 and R270022.
        Dim dtCliente = Listar(Sub() p.Principal.RibbonControl1.Items("cmdHistoVentas").PerformClick(), "Histórico de Ventas", {"numCdCliente", "Cliente"}, {"numCdCliente", "27002"})
        Assert.Equal({"27002"}, Valores(dtCliente, "numCdCliente"))
        Assert.Equal({"R270021", "R270022"}, Valores(dtCliente, "strReferencia"))
    End Sub

    ' Albarán y factura de proveedor: each, once saved, prints ("Imprimir") through its group's format.
    <Fact>
    Public Sub ElAlbaranYLaFacturaDeProveedorSeImprimenConSuFormato()
        Facturas()
        ' Both documents use supplier 27003 with articles R270041 and R270042; the preview's title
        ' shows which format printed.
        Assert.Equal("Albarán de Compra", Documento(Of frmAlbaranesProve)("btnAlbaranesC", "strNombre", "Proveedor 27003", "R27004", True))
        ' Documento doesn't clear Mensajes, so messages from both prints pile up and each check
        ' covers every message so far.
        Assert.DoesNotContain(p.Mensajes, Function(m) m.StartsWith("No existe el informe"))
        Assert.Equal("Factura de Compra", Documento(Of frmFacturasProve)("btnFacturasC", "strNombre", "Proveedor 27003", "R27004", True))
        Assert.DoesNotContain(p.Mensajes, Function(m) m.StartsWith("No existe el informe"))
    End Sub

    ' The customer card's "Informes": its group lists the customers' report, whose preview shows both customers.
    <Fact>
    Public Sub LosInformesDeLaFichaDeClientesListanLosClientes()
        Facturas()
        Dim dt = Listar(Sub()
                            p.Principal.RibbonControl1.Items("btnClientes").PerformClick()
                            ' The customer window is the first frmClientes among the open forms;
                            ' its aceInformes opens the report list that Listar looks for.
                            Application.OpenForms.OfType(Of frmClientes)().First().CtlBarraMto.aceInformes.PerformClick()
                        End Sub, "Listado de Clientes")
        Assert.Contains("Cliente 27001", Valores(dt, "strNombre"))
        Assert.Contains("Cliente 27002", Valores(dt, "strNombre"))
    End Sub

    ' Generador de informes: a report of two columns (one under an alias) made in the generator for the customers'
    ' group, in the customer card's list, is filtered on either column.
    <Fact>
    Public Sub UnInformeDelGeneradorSeFiltraPorCualquieraDeSusColumnas()
        Facturas()
        ' One handler per answer, registered in this order: the report's name, its group, and its
        ' SQL, in which strNombre gets the alias sCliente; each handler fills the first TextBox of
        ' a "Generador de Informes" dialog.
        For Each sRespuesta In {"Clientes 27010", "Clientes", "SELECT numCdCliente, strNombre AS sCliente FROM Clientes"}
            p.Cuando(Function(f)
                         ' A form whose DialogResult is no longer None has already been answered
                         ' and is skipped, so each answer goes to a fresh dialog.
                         If f.Text <> "Generador de Informes" OrElse f.DialogResult <> DialogResult.None Then Return False
                         Dim txt = Todos(f).OfType(Of TextBox)().First()
                         txt.Text = sRespuesta
                         ' The OK button is found by its DialogResult, not by its caption.
                         Todos(f).OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                         Return True
                     End Function)
        Next
        p.Cuando(Function(f)
                     ' The design window, whose title starts with "Diseño de", is accepted as it
                     ' is.
                     If Not f.Text.StartsWith("Diseño de") Then Return False
                     Todos(f).OfType(Of Button)().First(Function(b) b.Text = "Aceptar").PerformClick()
                     Return True
                 End Function)
        p.Mensajes.Clear()
        ' Questions raised while the report is designed are answered No; Respuesta goes back to
        ' Yes in the Finally, the value every test leaves it at.
        p.Respuesta = DialogResult.No
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnDiseñadorInf").PerformClick())
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Respuesta = DialogResult.Yes
            p.Recoger()
        End Try
        Dim abrir As Action = Sub()
                                  p.Principal.RibbonControl1.Items("btnClientes").PerformClick()
                                  Application.OpenForms.OfType(Of frmClientes)().First().CtlBarraMto.aceInformes.PerformClick()
                              End Sub
        ' Filtering on the plain column numCdCliente keeps customer 27001's row, and its alias
        ' column sCliente is read from it.
        Assert.Equal({"Cliente 27001"}, Valores(Listar(abrir, "Clientes 27010", {"numCdCliente", "27001"}), "sCliente"))
        ' Filtering on the alias column also narrows the rows: sCliente equal to "Cliente 27002"
        ' leaves code 27002.
        Assert.Equal({"27002"}, Valores(Listar(abrir, "Clientes 27010", {"sCliente", "Cliente 27002"}), "numCdCliente"))
    End Sub

    ''' <summary>
    ''' Every control under c, depth first, each parent before its children; c itself is not
    ''' included.
    ''' </summary>
    Private Shared Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ' Every group that the program's code prints through a format opens it with its caller's filter, and every group
    ' that it lists has a listing that opens and carries its filter fields, all without an SQL error.
    <Fact>
    Public Sub CadaGrupoAbreSuInformeConElFiltroDeSuLlamada()
        ' Each entry is {report name, group, WHERE clause} as passed to DameRpt; several names are
        ' empty, and some groups appear more than once with another name or clause.
        Dim aFormatos = {({"", "Presupuesto de Ventas", " WHERE PreClientes.strNumPresupuesto='x'"}), ({"", "Pedido de Ventas", " WHERE PedClientes.strNumPedido='x'"}),
            ({"", "Albarán de Ventas", " WHERE AlbClientes.strNumAlbaran='x'"}), ({"", "Factura de Ventas", " WHERE FacClientes.strNumFactura='x'"}),
            ({"", "Presupuesto de Compras", " WHERE PreProveedores.strNumPresupuesto='x'"}), ({"", "Pedido de Compras", " WHERE PedProveedores.strNumPedido='x'"}),
            ({"", "Albarán de Compras", " WHERE AlbProveedores.strNumAlbaran='x'"}), ({"", "Factura de Compras", " WHERE FacProveedores.strNumFactura='x'"}),
            ({"", "Recibo de Clientes", " WHERE VtosClientes.strNumRecibo='x'"}), ({"", "Albarán Clientes", " WHERE AlbClientes.strNumAlbaran='x' "}),
            ({"Devoluciones Alquiler Clientes", "Devoluciones Clientes", " WHERE ConAlbClientes_Dev.strNumAlbaran='x' AND ConAlbClientes_Dev.fecFecha='01/01/2026'"}),
            ({"Devoluciones Alquiler Clientes", "Devoluciones Proveedores", " WHERE ConAlbProveedores_Dev.strNumAlbaran='x'"}),
            ({"Devoluciones Alquiler Proveedores", "Devoluciones Proveedores", " WHERE ConAlbProveedores_Dev.strNumAlbaran='x' AND ConAlbProveedores_Dev.fecFecha='01/01/2026'"}),
            ({"Etiqueta EAN", "Etiquetas", " WHERE Articulos_Ean.strEan='x'"}), ({"Etiqueta Transporte", "Etiquetas", " WHERE EtiTranspo.strCodUsuario='x'"}), ({"Etiqueta", "Etiquetas", " "}),
            ({"", "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='x'"}), ({"SAT Clientes", "SAT Clientes", " WHERE SAT_Clientes.strNumOrdenCli='x' "}),
            ({"Orden Reparación", "S.A.T.", " WHERE OrdenReparacion.strNumOrden='x' "}), ({"Clientes", "Clientes", " WHERE numcdcliente=1"}),
            ({"Proveedores", "Proveedores", " WHERE numCdProveedor=1"}), ({"CRM_Espacios", "CRM_Espacios", " WHERE numCodigo=1"}), ({"Operarios", "Operarios", " WHERE numCodigo=1"}),
            ({"Representantes", "Representantes", " WHERE numcdRepresentante=1"}), ({"WeddingPlanners", "WeddingPlanners", " WHERE numCodigo=1"}),
            ({"ControlVehiculos", "ControlVehiculos", " WHERE numId=1"}), ({"", "Hojas de Ruta", " WHERE CRM_Eventos_Info.numIdEvento=1 AND CRM_Eventos_Info.numIdProyecto=1"}),
            ({"", "Hojas de Ruta CRM", " WHERE CRM_Eventos_Info.numIdEvento=1 AND CRM_Eventos_Info.numIdProyecto=1"}),
            ({"Modelo 347 Ventas", "Modelo 347 Ventas", " WHERE numCodigo=1"}), ({"Modelo 347 Compras", "Modelo 347 Compras", " WHERE numCodigo=1"})}
        ' Groups that have listings; each needs at least one listing named in InformesClasi and
        ' every listing in it must open.
        Dim aListados = {"Presupuesto de Ventas", "Pedido de Ventas", "Albarán de Ventas", "Factura de Ventas", "Pedido de Compras", "Albarán de Compras", "Factura de Compras",
            "Histórico de Ventas", "Histórico de Compras", "Clientes", "Proveedores", "Articulos", "Operarios", "Transportistas", "Representantes", "CRM_Espacios", "WeddingPlanners",
            "Marcas", "Control Vehiculos", "Ordenes de Reparación SAT", "Ordenes de Reparación SAT Clientes", "Resumen Gastos Eventos", "Informes Caja"}
        ' Cleared so that the final Assert.Empty sees only what this test raises.
        p.Mensajes.Clear()
        p.Ejecutar(Sub()
                       For Each a In aFormatos
                           ' DameRpt must return a report for every entry, and the group is the
                           ' failure message.
                           Assert.True(modInicio.objInformes.DameRpt(a(0), a(1), a(2)) IsNot Nothing, a(1))
                       Next
                   End Sub)
        For Each sGrupo In aListados
            Dim dt As New DataTable
            ' Listings are read directly from InformesNew where bFormato=0, with the group as a
            ' parameter.
            Using cn = p.Servidor.Abrir(), da As New SqlClient.SqlDataAdapter("SELECT sNombreReport FROM InformesNew WHERE bFormato=0 AND sGrupo=@p0", cn)
                da.SelectCommand.Parameters.AddWithValue("@p0", sGrupo)
                da.Fill(dt)
            End Using
            ' Valores gives the distinct names in order; a group with no listing fails the next
            ' assertion, because Any over an empty array is False.
            Dim aNombres = Valores(dt, "sNombreReport")
            Assert.True(aNombres.Any(Function(n) CInt(p.Sql("SELECT COUNT(*) FROM InformesClasi WHERE NombreInforme=@p0", n)) > 0), sGrupo)
            p.Ejecutar(Sub()
                           For Each sNombre In aNombres
                               ' Each listing is opened with the filter " " and False as the
                               ' fourth argument.
                               Assert.True(modInicio.objInformes.DameRpt(sNombre, sGrupo, " ", False) IsNot Nothing, sNombre)
                           Next
                       End Sub)
        Next
        ' Any message raised while the formats or listings were opened fails the test.
        Assert.Empty(p.Mensajes)
    End Sub
End Class
