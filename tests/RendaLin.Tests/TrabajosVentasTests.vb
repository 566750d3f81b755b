Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports RendaLin.Suite.II

' Jobs of the sales documents (quote, order, delivery note, invoice), run from the ribbon through their windows'
' own fields and buttons, checked on the database.
<Collection("Programa")>
Public Class TrabajosVentasTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A customer with a form of payment of one due at sight, and articles REF<n> (21% VAT, bought and sold, 100 in stock).
    Private Sub Datos(nCliente As Integer, ParamArray nArticulos() As Integer)
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (@p0, 21)", nCliente)
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (@p0, 'CONTADO', 1, '0')", nCliente)
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago, strRegiIva, strEmail) VALUES (@p0, @p1, @p0, 'General', @p2)", nCliente, "Cliente " & nCliente, "c" & nCliente & "@rendalin.local")
        For Each n In nArticulos
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva, numPVP, bolCompraVenta) VALUES (@p0, @p1, @p2, 10, 1)", "REF" & n, "Articulo " & n, nCliente)
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, 100)", "REF" & n)
        Next
    End Sub

    ' The search window's "new" of the ribbon item, then the action on the document's window.
    ' The steps queued by pasos run after it, on the windows that the action opens.
    Private Sub Nuevo(Of T As Form)(sBoton As String, accion As Action(Of T), ParamArray pasos() As Func(Of Form, Boolean))
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim nb = Campo(f, "nbNuevo")
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick())
            Assert.True(p.EsperarPasos())
            For Each paso In pasos
                p.Cuando(paso)
            Next
            p.Ejecutar(Sub() accion(Application.OpenForms.OfType(Of T).First()))
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Recoger()
        End Try
    End Sub

    ' A key pressed in an editor, run now (inside the step).
    Private Shared Sub Tecla(ctl As Control, sTexto As String)
        ctl.Text = sTexto
        ctl.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' A control of the window by its field (as VB names it, in any case: the quote window's is gridDetallesView).
    Private Shared Function Campo(o As Object, sNombre As String) As Object
        Return o.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(o)
    End Function

    Private Shared Sub Barra(f As Form, sOpcion As String)
        Campo(Campo(f, "CtlBarraMtoGestion1"), sOpcion).PerformClick()
    End Sub

    Private Shared Sub Cliente(f As Form, nCliente As Integer)
        Programa.Elegir(f, "slueNombre", "numCdCliente", nCliente)
    End Sub

    ' Two lines typed: the reference + Enter, the quantity and the price, OK.
    Private Shared Sub Lineas(f As Form, ParamArray lineas()() As Object)
        For Each l In lineas
            Tecla(Programa.Buscar(Of Control)(f, "txtReferencia"), CStr(l(0)))
            Programa.Buscar(Of BaseEdit)(f, "txtCantidad").EditValue = l(1)
            Programa.Buscar(Of BaseEdit)(f, "txtPrecio").EditValue = l(2)
            Programa.Buscar(Of SimpleButton)(f, "btnOK").PerformClick()
        Next
    End Sub

    ' Presupuesto, pedido, albarán y factura: without lines none is validated; with two lines each is saved with its
    ' total; the delivery note and the invoice take their units out of stock, the invoice leaves its due.
    <Fact>
    Public Sub LosCuatroDocumentosSeGuardanConSusLineas()
        Datos(11001, 11001, 11002)
        ' Each article in its own statistical group, weighing 1 and 2 kg: both groups are stored, and the weight counts both.
        p.Sql("INSERT INTO PartEstad (strCdPartEstad, strDescripcion) VALUES ('PE11001', 'Grupo 1')")
        p.Sql("INSERT INTO PartEstad (strCdPartEstad, strDescripcion) VALUES ('PE11002', 'Grupo 2')")
        p.Sql("UPDATE Articulos SET strCdPartEstad='PE11001', numPeso=1 WHERE strReferencia='REF11001'")
        p.Sql("UPDATE Articulos SET strCdPartEstad='PE11002', numPeso=2 WHERE strReferencia='REF11002'")
        For Each d In {({"btnPresupuestosV", "PreClientes", "strNumPresupuesto", "numTotalPresupuesto", "0"}), ({"btnPedidosV", "PedClientes", "strNumPedido", "numTotalPedido", "0"}),
                       ({"btnAlbaranesV", "AlbClientes", "strNumAlbaran", "numTotalAlbaran", "1"}), ({"btnFacturasV", "FacClientes", "strNumFactura", "numTotalFactura", "1"})}
            Dim nStock = CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='REF11002'"))
            Nuevo(Of Form)(d(0), Sub(f)
                                     f = Application.OpenForms.Cast(Of Form).Last(Function(x) x.GetType().Name.StartsWith("frm") AndAlso x.GetType().Name.EndsWith("Clientes"))
                                     Barra(f, "aceValidar")
                                     Cliente(f, 11001)
                                     Lineas(f, {"REF11001", 1, 10}, {"REF11002", 2, 10})
                                     Barra(f, "aceValidar")
                                 End Sub)
            Assert.StartsWith("No se puede Validar", p.Mensajes(0))
            Dim sNum = CStr(p.Sql($"SELECT {d(2)} FROM {d(1)} WHERE numCdCliente=11001"))
            Assert.Equal(36.3, CDbl(p.Sql($"SELECT {d(3)} FROM {d(1)} WHERE {d(2)}=@p0", sNum)), 2)
            Assert.Equal(2, CInt(p.Sql($"SELECT COUNT(*) FROM Con{d(1)} WHERE {d(2)}=@p0 AND strReferencia LIKE 'REF1100_'", sNum)))
            Assert.Equal(nStock - 2 * CInt(d(4)), CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='REF11002'")))
            Dim sTipo = Left(d(1), 3) & " Ven"
            Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM PartEstad_Docu WHERE strNumDocumento=@p0 AND sTipoDoc=@p1", sNum, sTipo)))
            Assert.Equal(5.0, CDbl(p.Sql($"SELECT numPeso FROM {d(1)} WHERE {d(2)}=@p0", sNum)))
            Assert.Equal(5.0, CDbl(p.Sql("SELECT SUM(Peso) FROM PartEstad_Total WHERE strNumDocumento=@p0 AND sTipoDoc=@p1", sNum, sTipo)))
        Next
        Assert.Equal(36.3, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM VtosClientes WHERE numCdCliente=11001")), 2)
    End Sub

    ' Factura with bar codes in sales (bEanVencom): a line of 2 units of a confirm-quantity article that has two bar codes
    ' of 5 units in the warehouse takes the 2 units out of the warehouse and out of its bar codes alike.
    <Fact>
    Public Sub LaLineaDeUnArticuloDeConfirmarCantidadBajaSusCodigosDeBarras()
        Datos(11110, 11110)
        p.Sql("UPDATE Articulos SET bolCompraVenta=0, bolConfirCantLaser=1 WHERE strReferencia='REF11110'")
        For Each n In {11110, 11111}
            p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, numCdAlmacen, numStock, bolConfirCantLaser) VALUES (@p0, 'REF11110', 'Articulo 11110', @p1, 1, 5, 1)", n, "E" & n)
        Next
        p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.bEanVencom = True)
        Try
            Nuevo(Of frmFacturasClientes)("btnFacturasV", Sub(f)
                                                              Cliente(f, 11110)
                                                              Lineas(f, {"REF11110", 2, 10})
                                                          End Sub)
        Finally
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.bEanVencom = False)
        End Try
        Assert.Equal(98.0, CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='REF11110'")))
        Assert.Equal(8.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Articulos_Ean WHERE strReferencia='REF11110'")))
    End Sub

    ' Un presupuesto con un IVA de 10,5 %: its VAT summary keeps the rate with its decimals.
    <Fact>
    Public Sub ElResumenDeIvaGuardaUnTipoConDecimales()
        Datos(11005, 11005)
        p.Sql("UPDATE TiposIva SET numTpcIva=10.5 WHERE numCodigo=11005")
        Nuevo(Of frmPresupuestosClientes)("btnPresupuestosV", Sub(f)
                                                                   Cliente(f, 11005)
                                                                   Lineas(f, {"REF11005", 1, 10})
                                                                   Barra(f, "aceValidar")
                                                               End Sub)
        Dim sNum = CStr(p.Sql("SELECT strNumPresupuesto FROM PreClientes WHERE numCdCliente=11005"))
        Assert.Equal(10.5, CDbl(p.Sql("SELECT Iva1 FROM ResumenIva WHERE strNumDocumento=@p0 AND strTipoDocumento='Pre Ven'", sNum)), 2)
    End Sub

    ' Un presupuesto de dos líneas de 61.728,39 a 21 %: its VAT summary keeps the cents of the base of 123.456,78 and of its total.
    <Fact>
    Public Sub ElResumenDeIvaGuardaLosCentimosDeUnImporteGrande()
        Datos(11008, 11008, 11009)
        Nuevo(Of frmPresupuestosClientes)("btnPresupuestosV", Sub(f)
                                                                   Cliente(f, 11008)
                                                                   Lineas(f, {"REF11008", 1, 61728.39}, {"REF11009", 1, 61728.39})
                                                                   Barra(f, "aceValidar")
                                                               End Sub)
        Dim sNum = CStr(p.Sql("SELECT strNumPresupuesto FROM PreClientes WHERE numCdCliente=11008"))
        Assert.Equal(123456.78, CDbl(p.Sql("SELECT Base1 FROM ResumenIva WHERE strNumDocumento=@p0 AND strTipoDocumento='Pre Ven'", sNum)), 2)
        Assert.Equal(149382.7, CDbl(p.Sql("SELECT TotalBase1 FROM ResumenIva WHERE strNumDocumento=@p0 AND strTipoDocumento='Pre Ven'", sNum)), 2)
    End Sub

    ' Factura de un albarán (aceDocDeDoc): without a customer it asks for one; with it, the customer's delivery note
    ' marked becomes the invoice's lines (no second stock movement), the note is invoiced, and "Imprimir" shows
    ' the invoice through its report.
    <Fact>
    Public Sub UnaFacturaDeUnAlbaranSeGuardaYSeImprime()
        Datos(11010, 11010)
        Dim sVista As String = Nothing
        p.Sql("INSERT INTO AlbClientes (strNumAlbaran, strSerie, fecFecha, numCdCliente, strNomCliente, strRegiIva, numTotalImporte, numTotalIva, numTotalAlbaran) VALUES ('AL11010', 'A', @p0, 11010, 'Cliente 11010', 'General', 50, 10.5, 60.5)", Now.Date)
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, nNumLineaDocumento, strNumAlbaran, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numPrecio, numImporte, numTipoIVA) VALUES (11010, 1, 'AL11010', 'REF11010', 'Articulo 11010', 1, 5, 10, 50, 21)")
        Nuevo(Of frmFacturasClientes)("btnFacturasV", Sub(f)
                                                          Barra(f, "aceDocDeDoc")
                                                          Cliente(f, 11010)
                                                          f.BeginInvoke(Sub()
                                                                            Barra(f, "aceDocDeDoc")
                                                                            Barra(f, "aceValidar")
                                                                            Barra(f, "aceImprimir")
                                                                        End Sub)
                                                      End Sub,
            Function(f)
                If f.GetType() IsNot GetType(frmCrearDocDeDocNew) Then Return False
                Dim dt = CType(CType(f, frmCrearDocDeDocNew).CtlDocumentosII1.GridControl.DataSource, DataTable)
                dt.Select("strNumAlbaran='AL11010'")(0)("bolSelected") = True
                Programa.Clic(f, "btnCrearDoc")
                Return True
            End Function,
            Function(f)
                If Not TypeOf f Is PrintPreviewDialog Then Return False
                sVista = f.Text
                f.Close()
                Return True
            End Function)
        Assert.Equal({"Seleccione un Cliente antes.", "¿Desea Crear el Documento?"}, p.Mensajes.Take(2))
        Assert.Equal("Factura", sVista)
        Dim sNum = CStr(p.Sql("SELECT strNumFactura FROM FacClientes WHERE numCdCliente=11010"))
        Assert.Equal(60.5, CDbl(p.Sql("SELECT numTotalFactura FROM FacClientes WHERE strNumFactura=@p0", sNum)), 2)
        Assert.Equal(5.0, CDbl(p.Sql("SELECT numCantidad FROM ConFacClientes WHERE strNumFactura=@p0 AND sNumAlbaran='AL11010' AND strReferencia='REF11010'", sNum)))
        Assert.Equal(5.0, CDbl(p.Sql("SELECT numServidas FROM ConAlbClientes WHERE nIdConAlbCliente=11010")))
        Assert.Equal(100.0, CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='REF11010'")))
        Assert.Equal(60.5, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM VtosClientes WHERE numCdCliente=11010")), 2)
    End Sub

    ' Factura de un albarán (aceDocDeDoc): the rental-notice order cleared in the delivery notes' grid is saved as 0.
    <Fact>
    Public Sub ElOrdenDeAvisosBorradoEnLaRejillaSeGuardaACero()
        Datos(11015, 11015)
        p.Sql("INSERT INTO AlbClientes (strNumAlbaran, strSerie, fecFecha, numCdCliente, strNomCliente, strRegiIva, numOrdenAvisosAlq) VALUES ('AL11015', 'A', @p0, 11015, 'Cliente 11015', 'General', 5)", Now.Date)
        p.Sql("INSERT INTO ConAlbClientes (nIdConAlbCliente, nNumLineaDocumento, strNumAlbaran, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numPrecio, numImporte, numTipoIVA) VALUES (11015, 1, 'AL11015', 'REF11015', 'Articulo 11015', 1, 1, 10, 10, 21)")
        Nuevo(Of frmFacturasClientes)("btnFacturasV", Sub(f)
                                                          Cliente(f, 11015)
                                                          f.BeginInvoke(Sub() Barra(f, "aceDocDeDoc"))
                                                      End Sub,
            Function(f)
                If f.GetType() IsNot GetType(frmCrearDocDeDocNew) Then Return False
                Dim v = CType(f, frmCrearDocDeDocNew).CtlDocumentosII1.BandedGridView1
                v.SetRowCellValue(v.LocateByValue("strNumAlbaran", "AL11015"), "numOrdenAvisosAlq", DBNull.Value)
                f.Close()
                Return True
            End Function)
        Assert.Equal(0.0, CDbl(p.Sql("SELECT numOrdenAvisosAlq FROM AlbClientes WHERE strNumAlbaran='AL11015'")))
    End Sub
    ' Impresión automática (btnImprimirAuto): a start date after the end lists nothing; the two invoices of the dates and customers ticked are shown
    ' through the invoice format, then mailed as PDF to their customers through the SMTP stand-in and marked as sent.
    <Fact>
    Public Sub LasFacturasMarcadasSeImprimenYSeEnvian()
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smtp-" & Guid.NewGuid().ToString("N"))
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : Dim nPuerto As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Dim sDll = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../SmtpServer/debug/SmtpServer.dll")
        If Not IO.File.Exists(sDll) Then sDll = IO.Path.Combine(p.Servidor.Raiz, "stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll")
        Dim smtp = Process.Start(New ProcessStartInfo("dotnet", $"""{sDll}"" ""{sDir}"" {nPuerto}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Do Until smtp.StandardOutput.ReadLine().Contains("listening")
        Loop
        For Each n In {11020, 11021}
            Datos(n)
            p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, numTotalImporte, numTotalIva, numTotalFactura) VALUES (@p0, 'A', @p1, @p2, @p3, 100, 21, 121)", "F" & n, Now.Date.AddDays(-1), n, "Cliente " & n)
            p.Sql("INSERT INTO ConFacClientes (nIdConFacCliente, strNumFactura, strReferencia, strDescripcion, numCantidad, numPrecio, numImporte) VALUES (@p0, @p1, 'REF', 'Linea', 1, 100, 100)", n, "F" & n)
        Next
        Dim lVistas As New List(Of String)
        Dim vista = Function(f As Form)
                        If Not TypeOf f Is PrintPreviewDialog Then Return False
                        lVistas.Add(f.Text)
                        f.Close()
                        Return True
                    End Function
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmImprimirFacturas) Then Return False
                     f.BeginInvoke(Sub()
                                       Programa.Buscar(Of BaseEdit)(f, "dtDeFecha").EditValue = Now.Date.AddDays(1)
                                       Programa.Buscar(Of BaseEdit)(f, "dtAFecha").EditValue = Now.Date
                                       Programa.Clic(f, "btnFiltrar", False)
                                       Programa.Buscar(Of BaseEdit)(f, "dtDeFecha").EditValue = Now.Date.AddDays(-1)
                                       Programa.Elegir(f, "slueDeCliente", "numCdCliente", 11020)
                                       Programa.Elegir(f, "slueACliente", "numCdCliente", 11021)
                                       Programa.Clic(f, "btnFiltrar", False)
                                       Dim dt = Programa.Tabla(f, "grdFacturas")
                                       For Each r In dt.Select("strNumFactura IN ('F11020', 'F11021')")
                                           r("bolSelected") = True
                                       Next
                                       Programa.Buscar(Of BaseEdit)(f, "slueFormatoFac").EditValue = "Factura"
                                       Campo(f, "nbImprimir").PerformClick()
                                       Campo(f, "nbPDFemail").PerformClick()
                                   End Sub)
                     Return True
                 End Function)
        p.Cuando(vista)
        p.Cuando(vista)
        p.Cuando(Function(f) p.Mensajes.Contains("Proceso realizado con éxito"))
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = nPuerto)
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnImprimirAuto").PerformClick())
            Assert.True(p.EsperarPasos(60), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Recoger()
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = 2525)
            If Not smtp.HasExited Then smtp.Kill()
        End Try
        Assert.Equal("La Fecha Inicial no puede ser Mayor a la fecha Final", p.Mensajes(0))
        Assert.Equal({"Factura", "Factura"}, lVistas)
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE strNumFactura IN ('F11020', 'F11021') AND bolEnviado=1")))
        Dim sCorreos = String.Join("", IO.Directory.GetFiles(sDir, "*.eml").Select(Function(f) IO.File.ReadAllText(f)))
        Assert.Contains("c11020@rendalin.local", sCorreos)
        Assert.Contains("c11021@rendalin.local", sCorreos)
    End Sub

    ' A document of customer n typed in its window from the ribbon (REF<n+1> 1 and REF<n+2> 2, at 10) and saved,
    ' then the action on the window (antes: before its lines).
    Private Sub Documento(Of T As Form)(sBoton As String, n As Integer, accion As Action(Of T), Optional antes As Action(Of T) = Nothing)
        Datos(n, n + 1, n + 2)
        Nuevo(Of T)(sBoton, Sub(f)
                                Cliente(f, n)
                                If antes IsNot Nothing Then antes(f)
                                Lineas(f, {"REF" & (n + 1), 1, 10}, {"REF" & (n + 2), 2, 10})
                                Barra(f, "aceValidar")
                                accion(f)
                            End Sub)
    End Sub

    ' The document that an element made, as the window it opens in shows it (run inside the action): its customer,
    ' its lines (the first names the source) and its total. Its number.
    Private Shared Function Abierto(Of T As Form)(nCliente As Integer, nLineas As Integer, nTotal As Double) As String
        Dim f = Application.OpenForms.OfType(Of T).First()
        Assert.Equal(nCliente, CInt(CallByName(f, "txtCodigo", CallType.Get).EditValue))
        Assert.Equal(nLineas, CInt(CallByName(CallByName(f, "GridDetallesView", CallType.Get), "RowCount", CallType.Get)))
        Assert.Equal(nTotal, CDbl(CallByName(f, "txtImporteTotal", CallType.Get).EditValue), 2)
        Return CStr(CallByName(f, "txtNumeroDoc", CallType.Get).Text)
    End Function

    ' No SQL of the job failed (its error box names the statement), and no line of the kind is left under the user's
    ' temporary number.
    Private Sub SinTemporales(sTablaCon As String, sCampo As String)
        Assert.False(p.Mensajes.Any(Function(m) m.Contains("INSERT") OrElse m.Contains("UPDATE") OrElse m.Contains("SELECT") OrElse m.Contains("DELETE")), String.Join(" | ", p.Mensajes))
        Assert.Equal(0, CInt(p.Sql($"SELECT COUNT(*) FROM {sTablaCon} WHERE {sCampo}=@p0", CStr(Funciones.clsFunciones.UsuarioNum))))
    End Sub

    ' Crear Pedido de un presupuesto (cmdFacturarDoc): refused while the quote is being made; saved, it becomes an
    ' order of its two lines, served and confirmed; with "only ticked lines" and one line ticked, an order of that line.
    <Fact>
    Public Sub UnPresupuestoPasaAPedido()
        Dim sPed As String = Nothing
        Documento(Of frmPresupuestosClientes)("btnPresupuestosV", 11030, Sub(f)
                                                                             f.cmdFacturarDoc.PerformClick()
                                                                             sPed = Abierto(Of frmPedidosClientes)(11030, 3, 36.3)
                                                                         End Sub, Sub(f) f.cmdFacturarDoc.PerformClick())
        Assert.Equal("Debe estar en MODO CONSULTAS", p.Mensajes(0))
        Dim sPre = CStr(p.Sql("SELECT strNumPresupuesto FROM PreClientes WHERE numCdCliente=11030"))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConPedClientes WHERE strNumPedido=@p0 AND sNumPresupuesto=@p1 AND nIdConPreCliente<>0", sPed, sPre)))
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto=@p0 AND numServidas<>numCantidad", sPre)))
        Assert.Equal("Confirmado", CStr(p.Sql("SELECT strEstado FROM PreClientes WHERE strNumPresupuesto=@p0", sPre)))
        Documento(Of frmPresupuestosClientes)("btnPresupuestosV", 11033, Sub(f)
                                                                             f.chkSeleccionLineas.Checked = True
                                                                             f.gridDetallesView.SetRowCellValue(f.gridDetallesView.LocateByValue("strReferencia", "REF11035"), "bolSeleccionLinea", True)
                                                                             f.cmdFacturarDoc.PerformClick()
                                                                             sPed = Abierto(Of frmPedidosClientes)(11033, 2, 24.2)
                                                                         End Sub)
        Assert.Equal("REF11035", CStr(p.Sql("SELECT strReferencia FROM ConPedClientes WHERE strNumPedido=@p0 AND bolAnotacion=0", sPed)))
        Assert.Equal("REF11034", CStr(p.Sql("SELECT strReferencia FROM ConPreClientes WHERE strReferencia LIKE 'REF1103_' AND numServidas<>numCantidad")))
        SinTemporales("ConPedClientes", "strNumPedido")
    End Sub

    ' Crear Albarán de un pedido (cmdFacturarDoc): the saved order becomes a delivery note of its lines, which takes
    ' its units out of stock once; the order's lines are served.
    <Fact>
    Public Sub UnPedidoPasaAAlbaran()
        Dim sAlb As String = Nothing
        Documento(Of frmPedidosClientes)("btnPedidosV", 11040, Sub(f)
                                                                   f.cmdFacturarDoc.PerformClick()
                                                                   sAlb = Abierto(Of frmAlbaranesClientes)(11040, 3, 36.3)
                                                               End Sub)
        Dim sPed = CStr(p.Sql("SELECT strNumPedido FROM PedClientes WHERE numCdCliente=11040"))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND sNumPedido=@p1 AND nIdConPedCliente<>0", sAlb, sPed)))
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConPedClientes WHERE strNumPedido=@p0 AND numServidas<>numCantidad", sPed)))
        Assert.Equal(197.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('REF11041', 'REF11042')")))
        SinTemporales("ConAlbClientes", "strNumAlbaran")
    End Sub

    ' Crear Factura de un albarán (cmdFacturarDoc): the saved delivery note becomes an invoice of its lines, with its
    ' due and no second stock movement; the note's lines are served.
    <Fact>
    Public Sub UnAlbaranPasaAFactura()
        Dim sFac As String = Nothing
        Documento(Of frmAlbaranesClientes)("btnAlbaranesV", 11050, Sub(f)
                                                                       f.cmdFacturarDoc.PerformClick()
                                                                       sFac = Abierto(Of frmFacturasClientes)(11050, 3, 36.3)
                                                                   End Sub)
        Dim sAlb = CStr(p.Sql("SELECT strNumAlbaran FROM AlbClientes WHERE numCdCliente=11050"))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacClientes WHERE strNumFactura=@p0 AND sNumAlbaran=@p1 AND nIdConAlbCliente<>0", sFac, sAlb)))
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND numServidas<>numCantidad", sAlb)))
        Assert.Equal(197.0, CDbl(p.Sql("SELECT SUM(numStock) FROM Almacen1 WHERE IdArticulo IN ('REF11051', 'REF11052')")))
        Assert.Equal(36.3, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM VtosClientes WHERE strNumFactura=@p0", sFac)), 2)
        SinTemporales("ConFacClientes", "strNumFactura")
    End Sub

    ' Factura de un presupuesto (cmdCrearFacDePresu "Factura"): the saved quote becomes an invoice of its lines, with
    ' its due, and names it; asked again, it says that the quote has its invoice and makes none.
    <Fact>
    Public Sub UnPresupuestoPasaAFactura()
        Dim sFac As String = Nothing
        Documento(Of frmPresupuestosClientes)("btnPresupuestosV", 11060, Sub(f)
                                                                             ' Availability of a line without dates (not a rental) warns instead of failing.
                                                                             f.gridDetallesView.FocusedRowHandle = 0
                                                                             Barra(f, "aceDisponibilidad")
                                                                             Assert.Equal("La Línea no tiene Fechas para Consultar la Disponibilidad", p.Mensajes.Last())
                                                                             f.cmdCrearFacDePresu.PerformClick()
                                                                             sFac = Abierto(Of frmFacturasClientes)(11060, 3, 36.3)
                                                                             f.cmdCrearFacDePresu.PerformClick()
                                                                         End Sub)
        Assert.StartsWith("Se ha Encontrado una Factura Asociada a este Presupuesto", p.Mensajes.Last())
        Dim sPre = CStr(p.Sql("SELECT strNumPresupuesto FROM PreClientes WHERE numCdCliente=11060"))
        Assert.Equal(sFac, CStr(p.Sql("SELECT strNumFactura FROM PreClientes WHERE strNumPresupuesto=@p0", sPre)))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM FacClientes WHERE numCdCliente=11060")))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacClientes WHERE strNumFactura=@p0 AND sNumPresupuesto=@p1 AND nIdConPreCliente<>0", sFac, sPre)))
        Assert.Equal(36.3, CDbl(p.Sql("SELECT SUM(numImporteVto) FROM VtosClientes WHERE strNumFactura=@p0", sFac)), 2)
        SinTemporales("ConFacClientes", "strNumFactura")
    End Sub

    ' Crear varios pedidos (nbCrearVariosPed) of a rental quote (a rental company, series A a rental one): its two
    ' lines (a coefficient of 1 for one day), of different start dates, become two orders, one a date, each asked for.
    <Fact>
    Public Sub UnPresupuestoDeAlquilerPasaAUnPedidoPorFecha()
        Datos(11070, 11071, 11072)
        Dim sPed As String = Nothing
        p.Sql("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie='A'")
        p.Sql("INSERT INTO Coeficientes (numDia, numCoef) VALUES (1, 1)")
        p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True)
        Try
            Nuevo(Of frmPresupuestosClientes)("btnPresupuestosV", Sub(f)
                                                                      Cliente(f, 11070)
                                                                      Programa.Elegir(f, "slueSerie", "sIdSerie", "A")
                                                                      For i = 1 To 2
                                                                          f.dtInicio.EditValue = Today.AddDays(2 * i)
                                                                          f.dtFin.EditValue = Today.AddDays(2 * i + 1)
                                                                          Lineas(f, {"REF" & (11070 + i), i, 10})
                                                                      Next
                                                                      Barra(f, "aceValidar")
                                                                      f.nbCrearVariosPed.PerformClick()
                                                                      sPed = Abierto(Of frmPedidosClientes)(11070, 2, 24.2)
                                                                  End Sub)
        Finally
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False)
            p.Sql("UPDATE SeriesCli SET bolAlquiler=0 WHERE sIdSerie='A'")
            p.Sql("DELETE FROM Coeficientes WHERE numDia=1")
        End Try
        Assert.Equal(2, p.Mensajes.Where(Function(m) m.StartsWith("¿Desea Crear un Pedido con Fecha")).Count())
        For i = 1 To 2
            Dim sNum = CStr(p.Sql("SELECT strNumPedido FROM ConPedClientes WHERE strReferencia=@p0", "REF" & (11070 + i)))
            Assert.Equal(Today.AddDays(2 * i), CDate(p.Sql("SELECT fecFechaSolicitud FROM PedClientes WHERE strNumPedido=@p0 AND numCdCliente=11070", sNum)))
            Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConPedClientes WHERE strNumPedido=@p0", sNum)))
        Next
        Assert.Equal(sPed, CStr(p.Sql("SELECT strNumPedido FROM ConPedClientes WHERE strReferencia='REF11072'")))
        SinTemporales("ConPedClientes", "strNumPedido")
    End Sub

    ' The same with every line served already: no order is made, so the quote is not finished.
    <Fact>
    Public Sub UnPresupuestoSinLineasPendientesNoSeFinaliza()
        Datos(11075, 11076, 11077)
        Nuevo(Of frmPresupuestosClientes)("btnPresupuestosV", Sub(f)
                                                                  Cliente(f, 11075)
                                                                  Lineas(f, {"REF11076", 1, 10})
                                                                  Barra(f, "aceValidar")
                                                                  p.Sql("UPDATE ConPreClientes SET numServidas=numCantidad WHERE strNumPresupuesto=@p0", f.txtNumeroDoc.Text)
                                                                  f.nbCrearVariosPed.PerformClick()
                                                              End Sub)
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM PedClientes WHERE numCdCliente=11075")))
        Assert.NotEqual("Finalizado", CStr(p.Sql("SELECT strEstado FROM PreClientes WHERE numCdCliente=11075")))
    End Sub

    ' The same passing on, of a supplier's order (with its dates) and then its delivery note, in a rental company
    ' (invoicing before the return allowed): "Crear Albarán" and "Factura" each make their document, of the two lines.
    <Fact>
    Public Sub EnUnaEmpresaDeAlquilerUnPedidoDeProveedorPasaAAlbaranYAFactura()
        Datos(11080, 11081, 11082)
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, numCdFormaPago, strRegiIva) VALUES (11080, 'Proveedor 11080', 11080, 'General')")
        p.Ejecutar(Sub()
                       modInicio.objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True
                       modInicio.objConfiguracion.struConfiGeneral.PermitirFacSinDevol = True
                   End Sub)
        Try
            Nuevo(Of frmPedidosProve)("btnPedidosC", Sub(f)
                                                         Dim slue = Programa.Buscar(Of SearchLookUpEdit)(f, "slueNombre")
                                                         slue.ShowPopup()
                                                         slue.EditValue = "Proveedor 11080"
                                                         slue.ClosePopup()
                                                         f.dtFechaInicio.EditValue = Today
                                                         f.dtFechaDevol.EditValue = Today.AddDays(1)
                                                         Programa.Linea(f, "REF11081", 1, 10)
                                                         Programa.Linea(f, "REF11082", 2, 10)
                                                         Barra(f, "aceValidar")
                                                         f.cmdFacturarDoc.PerformClick()
                                                         Application.OpenForms.OfType(Of frmAlbaranesProve).First().cmdFacturarDoc.PerformClick()
                                                     End Sub)
        Finally
            p.Ejecutar(Sub()
                           modInicio.objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False
                           modInicio.objConfiguracion.struConfiGeneral.PermitirFacSinDevol = False
                       End Sub)
        End Try
        Dim sAlb = CStr(p.Sql("SELECT strNumAlbaran FROM AlbProveedores WHERE numCdProvedor=11080"))
        Dim sFac = CStr(p.Sql("SELECT strNumFactura FROM FacProveedores WHERE numCdProvedor=11080"))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConAlbProveedores WHERE strNumAlbaran=@p0 AND bolAnotacion=0", sAlb)))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacProveedores WHERE strNumFactura=@p0 AND sNumAlbaran=@p1", sFac, sAlb)))
        SinTemporales("ConFacProveedores", "strNumFactura")
    End Sub

    ' A saved document's line edited in its grid (Editar): its quantity 2 -> 3 and its discount 0 -> 10 % are saved with
    ' the line's amount and the document's total, in the four windows, also with a start date and no end date on the
    ' line; a discount on an article that takes none is refused.
    <Fact>
    Public Sub UnaLineaEditadaEnLaRejillaSeGuarda()
        For Each d In {({"btnPresupuestosV", "PreClientes", "strNumPresupuesto", "numTotalPresupuesto", "36000"}), ({"btnPedidosV", "PedClientes", "strNumPedido", "numTotalPedido", "36010"}),
                       ({"btnAlbaranesV", "AlbClientes", "strNumAlbaran", "numTotalAlbaran", "36020"}), ({"btnFacturasV", "FacClientes", "strNumFactura", "numTotalFactura", "36030"})}
            Dim n = CInt(d(4))
            Datos(n, n + 1, n + 2)
            p.Sql("UPDATE Articulos SET bolSinDto=1 WHERE strReferencia=@p0", "REF" & (n + 1))
            Nuevo(Of Form)(d(0), Sub(f)
                                     f = Application.OpenForms.Cast(Of Form).Last(Function(x) x.GetType().Name.StartsWith("frm") AndAlso x.GetType().Name.EndsWith("Clientes"))
                                     Cliente(f, n)
                                     Lineas(f, {"REF" & (n + 1), 1, 10}, {"REF" & (n + 2), 2, 10})
                                     Barra(f, "aceValidar")
                                     Barra(f, "aceEditar")
                                     Dim v = CType(Campo(f, "GridDetallesView"), GridView)
                                     For Each c In {({n + 1, "numDto", 10}), ({n + 2, "numCantidad", 3}), ({n + 2, "numDto", 10})}
                                         v.FocusedRowHandle = v.LocateByValue("strReferencia", "REF" & c(0))
                                         v.GetDataRow(v.FocusedRowHandle)("fecFechaInicio") = New Date(2026, 1, 10)
                                         v.SetRowCellValue(v.FocusedRowHandle, CStr(c(1)), c(2))
                                     Next
                                     Barra(f, "aceValidar")
                                 End Sub)
            Assert.Equal({"Este Artículo NO Admite Descuento"}, p.Mensajes)
            Dim sNum = CStr(p.Sql($"SELECT {d(2)} FROM {d(1)} WHERE numCdCliente=@p0", n))
            Assert.Equal({3.0, 10.0, 27.0}, {"numCantidad", "numDto", "numImporte"}.Select(Function(c) Math.Round(CDbl(p.Sql($"SELECT {c} FROM Con{d(1)} WHERE {d(2)}=@p0 AND strReferencia=@p1", sNum, "REF" & (n + 2))), 2)))
            Assert.Equal(44.77, CDbl(p.Sql($"SELECT {d(3)} FROM {d(1)} WHERE {d(2)}=@p0", sNum)), 2)
        Next
    End Sub

    ' Enviado E-mail and Archivado ticked on a row of the search of customer quotes and of delivery notes (btnPresupuestosV,
    ' btnAlbaranesV, a modal window): both are saved on that document, the other of the customer stays unticked; no error box.
    <Fact>
    Public Sub LasMarcasDeEnviadoYArchivadoSeGuardan()
        For Each d In {({"btnPresupuestosV", "PreClientes", "strNumPresupuesto", "39000"}), ({"btnAlbaranesV", "AlbClientes", "strNumAlbaran", "39010"})}
            Dim n = CInt(d(3)), sNums = {"A20260" & n, "A20260" & (n + 1)}
            For Each sNum In sNums
                p.Sql($"INSERT INTO {d(1)} ({d(2)}, strSerie, fecFecha, numCdCliente, strNomCliente) VALUES (@p0, 'A', @p1, @p2, @p3)", sNum, Today, n, "Cliente " & n)
                p.Sql($"INSERT INTO Con{d(1)} ({d(2)}, strReferencia, strDescripcion, numCantidad, numPrecio, numImporte) VALUES (@p0, 'REF', 'Linea', 1, 10, 10)", sNum)
            Next
            p.Cuando(Function(f)
                         If f.GetType() IsNot GetType(frmBusquedasDocs) Then Return False
                         Dim v = CType(f, frmBusquedasDocs).BandedGridView1
                         v.FocusedRowHandle = v.LocateByValue(d(2), sNums(0))
                         v.SetRowCellValue(v.FocusedRowHandle, "bolEnviado", True)
                         v.SetRowCellValue(v.FocusedRowHandle, "bolArchivado", True)
                         f.Close()
                         Return True
                     End Function)
            p.Mensajes.Clear()
            Try
                p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(d(0)).PerformClick())
                Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes))
                Assert.Empty(p.Errores)
            Finally
                p.Recoger()
            End Try
            Assert.Empty(p.Mensajes)
            Dim marcas = Function(sNum As String) {"bolEnviado", "bolArchivado"}.Select(Function(c) CBool(p.Sql($"SELECT {c} FROM {d(1)} WHERE {d(2)}=@p0", sNum)))
            Assert.Equal({True, True}, marcas(sNums(0)))
            Assert.Equal({False, False}, marcas(sNums(1)))
        Next
    End Sub
    ' Duplicar Líneas (aceCopiarLineas) of an invoice line with no start or end date: the copy has no dates either.
    <Fact>
    Public Sub LaLineaDuplicadaDeUnaFacturaQuedaSinFechas()
        Datos(11090, 11090)
        Nuevo(Of frmFacturasClientes)("btnFacturasV", Sub(f)
                                                          Cliente(f, 11090)
                                                          Lineas(f, {"REF11090", 1, 10})
                                                          Barra(f, "aceCopiarLineas")
                                                          Barra(f, "aceValidar")
                                                      End Sub)
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacClientes WHERE strReferencia='REF11090'")))
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM ConFacClientes WHERE strReferencia='REF11090' AND fecFechaInicio IS NULL AND fecFechaFin IS NULL")))
    End Sub

    ' Importes especiales del pedido: the materials amount typed as 100 and then put back to 0 leaves the order saved
    ' with its special total at 0.
    <Fact>
    Public Sub ElTotalEspecialVueltoACeroSeGuardaACero()
        Documento(Of frmPedidosClientes)("btnPedidosV", 11100, Sub(f)
                                                               End Sub,
                                          Sub(f)
                                              For Each n In {100, 0}
                                                  f.txtImpoMATesp.EditValue = n
                                                  f.txtImpoPEResp.EditValue = 0
                                                  f.txtImpoTRANSesp.EditValue = 0
                                                  GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtImpoMATesp, {EventArgs.Empty})
                                              Next
                                          End Sub)
        Assert.Equal(0.0, CDbl(p.Sql("SELECT numIMPTOTALesp FROM PedClientes WHERE numCdCliente=11100")))
    End Sub
End Class
