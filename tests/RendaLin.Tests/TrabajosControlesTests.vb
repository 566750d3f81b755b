' Runs the program's jobs from the ribbon and checks their effects in the database, in files and
' in mails. Each test seeds its own rows with codes in the 14000s. EnDialogo handles windows shown
' as dialogs: it runs a step once the dialog is up, answers Yes and closes it, then rethrows any
' failure from the step. p.EnVentana(Of T) is used for windows whose class is reachable. C reads
' controls by reflection and returns Object, so the calls on them are late bound. Elegir picks a
' value in a lookup. ConCorreo starts a local SMTP process on a free port, points the user's mail
' port at it for the length of the action, and collects the mails as .eml files.
Imports System.IO
Imports System.Reflection
Imports RendaLin.Suite.II

' Jobs that rest on how the controls behave (a row picked in a lookup, ticked grid rows, a radio group's choice,
' checked list items, labels and printing), each run from the ribbon on its own rows (codes 14000-14999).
<Collection("Programa")>
Public Class TrabajosControlesTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Same login rule as the other classes in the collection: log in with "1" only when no
        ' main window exists yet.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A control or grid view of a window, also where the window's class is not visible here.
    Private Shared Function C(f As Object, sNombre As String) As Object
        ' Returns Object, so callers reach members such as PerformClick or SelectRow through late
        ' binding; a wrong name throws at run time.
        Return f.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Picks a row in a lookup as the user does: opens its list, moves to the value and closes it.
    Private Shared Sub Elegir(slue As Object, valor As Object)
        ' The value is set between opening and closing the popup, so the lookup goes through the
        ' same open, change and close sequence as a user's pick.
        slue.ShowPopup()
        slue.EditValue = valor
        slue.ClosePopup()
    End Sub

    ' Clicks the ribbon item; in the dialog it opens, once shown, runs the action and closes it.
    Private Sub EnDialogo(sBoton As String, sVentana As String, accion As Action(Of Form))
        ' Holds an exception thrown in the posted step, which would otherwise surface on the UI
        ' loop rather than in the test.
        Dim fallo As Exception = Nothing
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                     ' Matches the window's class name, not its Name property as Abrir does.
                     If f.GetType().Name <> sVentana Then Return False
                     ' Posted so that the step runs once the dialog is shown and its loop is
                     ' running.
                     f.BeginInvoke(Sub()
                                       Try
                                           accion(f)
                                       Catch ex As Exception
                                           fallo = ex
                                       Finally
                                           ' Set before Close, so any question raised while
                                           ' closing is answered Yes; it stays Yes afterwards.
                                           p.Respuesta = DialogResult.Yes
                                           ' In Finally so the dialog closes even when the step
                                           ' fails, and the click in Pulsar can return.
                                           f.Close()
                                       End Try
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar(sBoton)
        ' Rethrown after the click with the captured messages added; the original exception is
        ' kept as the inner one.
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message & " | " & String.Join(" | ", p.Mensajes), fallo)
    End Sub

    Private Function Mensaje(sInicio As String) As Boolean
        ' Prefix match: messages only need to start with the given text.
        Return p.Mensajes.Any(Function(m) m.StartsWith(sInicio))
    End Function

    ' Warehouse 14 in Almacenes, with its stock table.
    Private Sub Almacen14()
        ' The warehouse row is inserted on every call; each test that calls this deletes it again
        ' in Finally.
        p.Sql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (14, 'Almacén 14')")
        Try
            ' The stock table outlives the tests; from the second call on, CREATE TABLE raises
            ' SqlException, which is ignored.
            p.Sql("CREATE TABLE Almacen14 (IdArticulo nvarchar(50) NOT NULL PRIMARY KEY, numIdAlmacen smallint DEFAULT 0, numStock money DEFAULT 0, nDisponibleEans real DEFAULT 0, " &
                  "numAlquiladasVen real DEFAULT 0, numAlquiladasCom real DEFAULT 0, nAgendaPend real DEFAULT 0, nReparaciones real DEFAULT 0, numEnRevision real DEFAULT 0)")
        Catch ex As SqlClient.SqlException ' ya creada
        End Try
    End Sub

    ' Runs the action with the user's mail going to the SMTP stand-in, handing it the folder where the mails land.
    Private Sub ConCorreo(accion As Action(Of String))
        ' A new folder name per call, so mails from earlier runs are never counted.
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "smtp-" & Guid.NewGuid().ToString("N"))
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port; the listener is stopped at once so the server
        ' process can bind that port.
        l.Start() : Dim nPuerto As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        ' The server DLL is looked for next to the test output, then under the repository root; if
        ' neither exists, it is built there.
        Dim sDll = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../SmtpServer/debug/SmtpServer.dll")
        If Not File.Exists(sDll) Then sDll = Path.Combine(p.Servidor.Raiz, "stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll")
        If Not File.Exists(sDll) Then Process.Start("dotnet", $"build ""{p.Servidor.Raiz}/stubs/SmtpServer""").WaitForExit()
        ' The server gets the mail folder and the port as arguments; its output is redirected so
        ' that readiness can be read.
        Dim smtp = Process.Start(New ProcessStartInfo("dotnet", $"""{sDll}"" ""{sDir}"" {nPuerto}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Lines are read until one contains "listening"; Nothing means the process has ended,
            ' which fails the test.
            Do
                Dim s = smtp.StandardOutput.ReadLine()
                If s Is Nothing Then Throw New InvalidOperationException("El servidor SMTP no arrancó")
                If s.Contains("listening") Then Exit Do
            Loop
            ' The port is set on the UI thread, in the configuration the program reads when it
            ' sends mail.
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = nPuerto)
            accion(sDir)
        Finally
            If Not smtp.HasExited Then smtp.Kill()
            ' Sets the port back to 2525 whatever it was before, even when the action failed.
            p.Ejecutar(Sub() modInicio.objConfiguracion.struConfiUsuarios.nPuerto = 2525)
        End Try
    End Sub

    Private Shared Function Correos(sDir As String) As String()
        ' An empty array when the folder was never created, i.e. when no mail was written.
        Return If(Directory.Exists(sDir), Directory.GetFiles(sDir, "*.eml").Select(Function(s) File.ReadAllText(s)).ToArray(), {})
    End Function

    ' Traspaso entre almacenes (manual, the "Salidas" tile): with the tick taken off it asks for a reference; the ticked EAN of the reference
    ' picked moves from the origin to the destination warehouse, with its stock; the other one stays.
    <Fact>
    Public Sub ElTraspasoManualMueveElEanMarcado()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R14000', 'Artículo 14000')")
        ' Two EANs of one reference, both in warehouse 1; stock there is 2.
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, numCdAlmacen) VALUES (14000, 'R14000', 'Artículo 14000', 'E14000', 1), (14001, 'R14000', 'Artículo 14000', 'E14001', 1)")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock, nDisponibleEans) VALUES ('R14000', 1, 2, 2)")
        Almacen14()
        Try
            EnDialogo("btnTraspasoEntreAlm", "frmTraspasoAlmacenes", Sub(f)
                                                                         C(f, "TileSalidas").PerformItemClick()
                                                                         Elegir(C(f, "slueAlmacenOrigen"), 1)
                                                                         Elegir(C(f, "slueReferencia"), "R14000")
                                                                         ' h is the row handle of E14001; only this row is
                                                                         ' ever ticked.
                                                                         Dim v = C(f, "grdReferenciasView"), h = v.LocateByValue("strEan", "E14001")
                                                                         v.SelectRow(h)
                                                                         Elegir(C(f, "slueAlmacenDestino"), 14)
                                                                         ' With no row ticked, the first transfer click
                                                                         ' raises the "Seleccione una Referencia" message;
                                                                         ' the row is ticked again before the second click.
                                                                         v.UnselectRow(h)
                                                                         C(f, "cmdTraspasarCodigos").PerformClick()
                                                                         v.SelectRow(h)
                                                                         C(f, "cmdTraspasarCodigos").PerformClick()
                                                                     End Sub)
        Finally
            ' Only the warehouse row is removed; the Almacen14 table stays for later tests.
            p.Sql("DELETE FROM Almacenes WHERE numCdAlmacen=14")
        End Try
        Assert.True(Mensaje("Seleccione una Referencia") AndAlso Mensaje("Se ha realizado el traspaso"), String.Join(" | ", p.Mensajes))
        Assert.Equal(14, CInt(p.Sql("SELECT numCdAlmacen FROM Articulos_Ean WHERE strEan='E14001'")))
        Assert.Equal(1, CInt(p.Sql("SELECT numCdAlmacen FROM Articulos_Ean WHERE strEan='E14000'")))
        ' The stock of 2 is split: one unit leaves warehouse 1 and one unit arrives in warehouse
        ' 14.
        Assert.Equal(1.0, CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='R14000'")))
        Assert.Equal(1.0, CDbl(p.Sql("SELECT numStock FROM Almacen14 WHERE IdArticulo='R14000'")))
    End Sub

    ' Fusionar movimientos de almacén: the same warehouse on both sides is refused; the ticked article and its order
    ' line move to the other warehouse, the article not ticked stays.
    <Fact>
    Public Sub LaFusionMueveLaReferenciaMarcada()
        ' Only R14050 gets ticked and only it has an order line, so R14051 must stay in warehouse
        ' 1.
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdAlmacen) VALUES ('R14050', 'Artículo 14050', 1), ('R14051', 'Artículo 14051', 1)")
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, numCdAlmacen) VALUES (14050, 'P14050', 'R14050', 1)")
        Almacen14()
        Try
            EnDialogo("btnFusionarMovAlm", "frmFusionMov", Sub(f)
                                                               Dim v = C(f, "grdReferenciasView")
                                                               v.SelectRow(v.LocateByValue("strReferencia", "R14050"))
                                                               Elegir(C(f, "slueDelAlmacen"), 1)
                                                               ' Origin and destination are both 1, so the first
                                                               ' merge is refused before warehouse 14 is chosen.
                                                               Elegir(C(f, "slueAlAlmacen"), 1)
                                                               C(f, "nbFusionar").PerformClick()
                                                               Elegir(C(f, "slueAlAlmacen"), 14)
                                                               C(f, "nbFusionar").PerformClick()
                                                           End Sub)
        Finally
            p.Sql("DELETE FROM Almacenes WHERE numCdAlmacen=14")
        End Try
        Assert.True(Mensaje("Los almacenes no pueden ser los mismos"), String.Join(" | ", p.Mensajes))
        Assert.Equal(14, CInt(p.Sql("SELECT numCdAlmacen FROM Articulos WHERE strReferencia='R14050'")))
        ' The order line follows its article into warehouse 14.
        Assert.Equal(14, CInt(p.Sql("SELECT numCdAlmacen FROM ConPedClientes WHERE nIdConPedCliente=14050")))
        Assert.Equal(1, CInt(p.Sql("SELECT numCdAlmacen FROM Articulos WHERE strReferencia='R14051'")))
    End Sub

    ' Imágenes de artículos (the family's articles): without a folder it asks for one; the ticked article's pictures are written, named
    ' by the option chosen (reference and description).
    <Fact>
    Public Sub LasImagenesMarcadasSeExportan()
        p.Sql("INSERT INTO Familias (strCdFamilia, strDescripcion, nColor1, nColor2, nColorTexto) VALUES ('F14010', 'Familia 14010', 0, 0, 0)")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, strCodFamilia) VALUES ('R14010', 'Artículo 14010', 'F14010'), ('R14011', 'Artículo 14011', 'F14010')")
        ' Both articles get the same picture bytes; the small picture is {4, 5}, so the exported
        ' file's content can be checked.
        p.Sql("INSERT INTO ArticulosImagen (strReferencia, imgFoto, imgFotoMini) VALUES ('R14010', @p0, @p1), ('R14011', @p0, @p1)", New Byte() {1, 2, 3}, New Byte() {4, 5})
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "imagenes-" & Guid.NewGuid().ToString("N"))
        ' A fresh folder per run, so the file list below holds only this export.
        Directory.CreateDirectory(sDir)
        p.EnVentana(Of frmImagenesArti)("btnImagenesArti", Sub(f)
                                                               Dim tb = C(f, "TileBarFamilias")
                                                               ' The family is found by the tile's text and
                                                               ' clicked, which fills the grid with its articles.
                                                               For Each it In C(f, "TileBarGroupFamilia").Items
                                                                   If it.Text = "Familia 14010" Then tb.PerformItemClick(it) : Exit For
                                                               Next
                                                               ' The first save, with no path yet, raises the
                                                               ' "Seleccione una Ruta" message.
                                                               f.cmdGuardar.PerformClick()
                                                               f.txtRuta.Text = sDir
                                                               ' Option 2 names the files by reference and
                                                               ' description.
                                                               C(f, "rgOpciones").SelectedIndex = 2
                                                               f.grdBuscarView.SelectRow(f.grdBuscarView.LocateByValue("strReferencia", "R14010"))
                                                               f.cmdGuardar.PerformClick()
                                                           End Sub)
        Assert.True(Mensaje("Seleccione una Ruta"), String.Join(" | ", p.Mensajes))
        ' Sorted ordinally: the names share "R14010-Artículo 14010", then '-' (45) sorts before
        ' '.' (46), so the -MINI file comes first.
        Assert.Equal({"R14010-Artículo 14010-MINI.jpg", "R14010-Artículo 14010.jpg"}, Directory.GetFiles(sDir).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray())
        ' The small file holds imgFotoMini's bytes unchanged.
        Assert.Equal({4, 5}, File.ReadAllBytes(Path.Combine(sDir, "R14010-Artículo 14010-MINI.jpg")).Select(Function(b) CInt(b)))
    End Sub

    ' Categorías: a customer's line with its quantity and price typed (no Enter in them) and OK is saved with their
    ' amount.
    <Fact>
    Public Sub LaLineaDeCategoriaSeGuardaConSuImporte()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (14120, 'Cliente 14120')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R14120', 'Artículo 14120')")
        p.Sql("INSERT INTO CategoriasAyto_Detall (numId, numCdCliente, strCategoria) VALUES (14120, 14120, 'Categoría 14120')")
        p.EnVentana(Of frmCategorias)("btnCategori", Sub(f)
                                                         Elegir(f.slueNombre, 14120)
                                                         Elegir(f.slueRef, "R14120")
                                                         f.cboCategoria.Text = "Categoría 14120"
                                                         ' Quantity and price are set through EditValue, with
                                                         ' no Enter key.
                                                         C(f, "txtCantidad").EditValue = 3
                                                         C(f, "txtPrecio").EditValue = 12.5
                                                         f.cmdOK.PerformClick()
                                                     End Sub)
        ' No message at all, so nothing asked for a missing field.
        Assert.Empty(p.Mensajes)
        ' 3 × 12.5 = 37.5 is saved as the line's amount.
        Assert.Equal(37.5, CDbl(p.Sql("SELECT numImporte FROM CategoriasAyto WHERE numCdCliente=14120 AND strReferencia='R14120'")))
    End Sub

    ' Reclamaciones de material alquilado: answering No sends nothing; Yes mails the ticked rental note's customer.
    <Fact>
    Public Sub LaReclamacionSeEnviaAlClienteMarcado()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (14040, 'Cliente 14040', 'reclama14040@ejemplo.local'), (14041, 'Cliente 14041', 'reclama14041@ejemplo.local')")
        p.Sql("INSERT INTO AlbClientes (strNumAlbaran, fecFecha, fecFechaEntrega, numCdCliente, strNomCliente, bolAlquiler) VALUES ('A14040', @p0, @p0, 14040, 'Cliente 14040', 1), ('A14041', @p0, @p0, 14041, 'Cliente 14041', 1)", Today)
        ' Each rental note has one line; only A14040 will be ticked.
        p.Sql("INSERT INTO ConAlbClientes (strNumAlbaran, strReferencia, strDescripcion, numCantidad, numDevAlq) VALUES ('A14040', 'R14040', 'Mesa 14040', 3, 1), ('A14041', 'R14041', 'Mesa 14041', 2, 0)")
        Dim nConNo As Integer = -1, aCorreos As String() = Nothing
        ConCorreo(Sub(sDir)
                      p.EnVentana(Of frmReclamacionesAlquiler)("nbReclamacionesAlq", Sub(f)
                                                                                        f.grdDocumentosView.SelectRow(f.grdDocumentosView.LocateByValue("strNumAlbaran", "A14040"))
                                                                                        ' The question on sending is answered No; the mail
                                                                                        ' count is then taken before Yes is set.
                                                                                        p.Respuesta = DialogResult.No
                                                                                        f.nbEnviar.PerformClick()
                                                                                        p.Respuesta = DialogResult.Yes
                                                                                        nConNo = Correos(sDir).Length
                                                                                        f.nbEnviar.PerformClick()
                                                                                    End Sub)
                      ' Read after the window has closed, inside ConCorreo, so the server is still
                      ' running.
                      aCorreos = Correos(sDir)
                  End Sub)
        Assert.Equal(0, nConNo)
        ' Exactly one mail, addressed to the ticked note's customer; the other customer gets none.
        Assert.Single(aCorreos)
        Assert.Contains("reclama14040@ejemplo.local", aCorreos(0))
    End Sub

    ' Nómina de servicios: a double click outside the mail column sends nothing; on it, the operator's summary is mailed.
    <Fact>
    Public Sub LaNominaSeEnviaAlOperario()
        p.Sql("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, strEmail) VALUES (14090, 'Operario', '14090', 'nomina14090@ejemplo.local')")
        p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, numCdOperario, strNomOperario, fecFechaDia, numImporteDia) VALUES (14090, 14090, 'Operario 14090', @p0, 50)", Today)
        Dim nFuera As Integer = -1, aCorreos As String() = Nothing
        ConCorreo(Sub(sDir)
                      p.EnVentana(Of frmNominaServAlqCRM)("btnNominaServAlqCRM", Sub(f)
                                                                                   Dim v = f.grdNominaView
                                                                                   ' The operator's row is focused, then the name
                                                                                   ' column, so the first double click lands outside
                                                                                   ' the mail column.
                                                                                   v.FocusedRowHandle = v.LocateByValue("numCdOperario", 14090)
                                                                                   v.FocusedColumn = v.Columns("strNomOperario")
                                                                                   Programa.DobleClic(f.grdNomina, False)
                                                                                   ' Counted before the second double click, which is
                                                                                   ' made on the imgEmail column.
                                                                                   nFuera = Correos(sDir).Length
                                                                                   v.FocusedColumn = v.Columns("imgEmail")
                                                                                   Programa.DobleClic(f.grdNomina, False)
                                                                               End Sub)
                      aCorreos = Correos(sDir)
                  End Sub)
        Assert.Equal(0, nFuera)
        Assert.Single(aCorreos)
        Assert.Contains("nomina14090@ejemplo.local", aCorreos(0))
    End Sub

    ' Eliminar informes: answering No deletes nothing; Yes deletes the ticked report only.
    <Fact>
    Public Sub SeEliminaElInformeMarcado()
        ' Two reports share the "Informe 1402" prefix; only the first will be ticked.
        p.Sql("INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sDescripcion) VALUES ('Informe 14020', 'Pruebas', 0, 'Borrar'), ('Informe 14021', 'Pruebas', 0, 'Dejar')")
        Dim nConNo As Integer = -1
        EnDialogo("btnEliInformes", "frmEliminarInformes", Sub(f)
                                                               Dim v = C(f, "BandedGridView1")
                                                               v.SelectRow(v.LocateByValue("sNombreReport", "Informe 14020"))
                                                               p.Respuesta = DialogResult.No
                                                               C(f, "nbEliminar").PerformClick()
                                                               ' Still 2 after answering No, so nothing was
                                                               ' deleted.
                                                               nConNo = CInt(p.Sql("SELECT COUNT(*) FROM InformesNew WHERE sNombreReport LIKE 'Informe 1402%'"))
                                                               p.Respuesta = DialogResult.Yes
                                                               C(f, "nbEliminar").PerformClick()
                                                           End Sub)
        Assert.Equal(2, nConNo)
        ' p.Sql gives one value, the name of the only report left under the prefix.
        Assert.Equal("Informe 14021", CStr(p.Sql("SELECT sNombreReport FROM InformesNew WHERE sNombreReport LIKE 'Informe 1402%'")))
    End Sub

    ' Importar informes: of the files listed, only the one ticked is imported.
    <Fact>
    Public Sub SeImportaElInformeMarcado()
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "informes-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDir)
        For Each sNombre In {"Informe 14080", "Informe 14081"}
            ' Each file is a one-row InformesNew table written as XML with its schema, so its
            ' columns and the Boolean bFormato keep their types.
            Dim dt As New DataTable("InformesNew")
            For Each sCol In {"sNombreReport", "sDescripcion", "sGrupo", "sSql", "sTodoEnteroXml"}
                dt.Columns.Add(sCol)
            Next
            dt.Columns.Add("bFormato", GetType(Boolean))
            dt.Rows.Add(sNombre, "Importado", "Pruebas", "SELECT strNombre FROM Clientes", "", False)
            dt.WriteXml(Path.Combine(sDir, sNombre & ".axs"), XmlWriteMode.WriteSchema)
        Next
        EnDialogo("btnImportarInf", "frmImportaInfo", Sub(f)
                                                          ' The folder and files as the file dialog leaves them.
                                                          f.GetType().GetField("sDir", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, sDir & Path.DirectorySeparatorChar)
                                                          Dim l = C(f, "lstFiles")
                                                          ' Both files are listed but only index 1, "Informe
                                                          ' 14081.axs", is checked.
                                                          l.Items.Add("Informe 14080.axs")
                                                          l.Items.Add("Informe 14081.axs")
                                                          l.SetItemChecked(1, True)
                                                          C(f, "nbImportar").PerformClick()
                                                      End Sub)
        ' The count in the message proves that only one file was read.
        Assert.True(Mensaje("1 Informes importados"), String.Join(" | ", p.Mensajes))
        Assert.Equal("Informe 14081", CStr(p.Sql("SELECT sNombreReport FROM InformesNew WHERE sNombreReport LIKE 'Informe 1408%'")))
    End Sub

    ' Cambiar tarifas: answering No changes nothing; Yes lowers the price (the "-" option) and raises tariff 1 ("+")
    ' of the family chosen.
    <Fact>
    Public Sub LasTarifasBajanYSubenSegunLaOpcion()
        p.Sql("INSERT INTO Familias (strCdFamilia, strDescripcion, nColor1, nColor2, nColorTexto) VALUES ('F14030', 'Familia 14030', 0, 0, 0)")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, strCodFamilia, numPVP, numTarifa1) VALUES ('R14030', 'Artículo 14030', 'F14030', 20, 10)")
        Dim nConNo As Double
        EnDialogo("btnCambiarTarifas", "frmCambiarTarifas", Sub(f)
                                                                ' The filter is switched on first so that the family
                                                                ' chosen limits the change to R14030.
                                                                C(f, "chkFiltros").Checked = True
                                                                C(f, "slueFamilias").EditValue = "F14030"
                                                                C(f, "txtPorPvP").EditValue = 10
                                                                ' Index 1 is the "-" option, for the price.
                                                                C(f, "RadioGroup0").SelectedIndex = 1
                                                                C(f, "txtPorTar1").EditValue = 10
                                                                p.Respuesta = DialogResult.No
                                                                C(f, "cmdAceptar").PerformClick()
                                                                ' Read right after answering No: the price must
                                                                ' still be 20.
                                                                nConNo = CDbl(p.Sql("SELECT numPVP FROM Articulos WHERE strReferencia='R14030'"))
                                                                p.Respuesta = DialogResult.Yes
                                                                C(f, "cmdAceptar").PerformClick()
                                                            End Sub)
        Assert.Equal(20.0, nConNo)
        ' 20 lowered by 10% gives 18; tariff 1 of 10 raised by 10% gives 11.
        Assert.Equal(18.0, CDbl(p.Sql("SELECT numPVP FROM Articulos WHERE strReferencia='R14030'")), 2)
        Assert.Equal(11.0, CDbl(p.Sql("SELECT numTarifa1 FROM Articulos WHERE strReferencia='R14030'")), 2)
    End Sub

    ' Facturas sin vencimientos: a start date after the end is refused; "Facturas Proveedores" lists the supplier
    ' invoice without due dates, not the customer one.
    <Fact>
    Public Sub LasFacturasDeProveedoresSeListan()
        ' One supplier invoice and one customer invoice, both without due dates, so only the
        ' chosen option tells them apart.
        p.Sql("INSERT INTO FacProveedores (strNumFactura, fecFecha, numCdProvedor, strNomProve, bolRecibos) VALUES ('FP14060', @p0, 14060, 'Proveedor 14060', 0)", Today)
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, bolRecibos) VALUES ('FC14060', 'A', @p0, 14060, 'Cliente 14060', 0)", Today)
        Dim lista As New List(Of String)
        p.EnVentana(Of frmFacturasSinVtos)("btnFacturasSinVtos", Sub(f)
                                                                     ' Index 1 is "Facturas Proveedores".
                                                                     f.rgOptions.SelectedIndex = 1
                                                                     ' Tomorrow as the start and today as the end is
                                                                     ' refused with a message.
                                                                     f.dtDeFecha.EditValue = Today.AddDays(1)
                                                                     f.dtAFecha.EditValue = Today
                                                                     f.cmdSeleccionar.PerformClick()
                                                                     ' With both dates cleared, the second selection
                                                                     ' lists the invoices.
                                                                     f.dtDeFecha.EditValue = Nothing
                                                                     f.dtAFecha.EditValue = Nothing
                                                                     f.cmdSeleccionar.PerformClick()
                                                                     Dim v = f.CtlDocumentosII1.BandedGridView1
                                                                     ' The invoice numbers are copied out while the
                                                                     ' window is still open.
                                                                     For i = 0 To v.RowCount - 1
                                                                         lista.Add(Convert.ToString(v.GetRowCellValue(i, "strNumFactura")))
                                                                     Next
                                                                 End Sub)
        Assert.True(Mensaje("La Fecha Inicial no puede ser Mayor"), String.Join(" | ", p.Mensajes))
        Assert.Contains("FP14060", lista)
        Assert.DoesNotContain("FC14060", lista)
    End Sub

    ' Renumerar proveedores y fusionar clientes: a supplier moved to a free code keeps its sub-account under the new
    ' account; a customer cannot be merged into itself, and merged into another its delivery address goes to the one kept.
    <Fact>
    Public Sub ElProveedorRenumeradoYElClienteFusionadoConservanSusDatos()
        ' The supplier's account 40014096 has its own sub-account.
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, strCtaContable, bolAcreedor) VALUES (14096, 'Proveedor 14096', '40014096', 0)")
        p.Sql("INSERT INTO SubCuentas (strCodigo, strTitulo) VALUES ('40014096', 'Proveedor 14096')")
        EnDialogo("btnRenumPro", "RenumerarProveedores", Sub(f)
                                                             ' Page 1 holds the supplier renumbering.
                                                             C(f, "TabPane").SelectedPageIndex = 1
                                                             Elegir(C(f, "slueDeProveedor"), "Proveedor 14096")
                                                             C(f, "txtCodigoNuevo").EditValue = 14097
                                                             C(f, "nbRenumerar").PerformClick()
                                                         End Sub)
        ' After the move to 14097, the sub-account 40014097 exists with the supplier's title.
        Assert.Equal("Proveedor 14096", p.Sql("SELECT strTitulo FROM SubCuentas WHERE strCodigo='40014097'"))
        For Each n In {14094, 14095}
            p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (@p0, @p1)", n, "Cliente " & n)
        Next
        ' Only customer 14094 has a delivery address.
        p.Sql("INSERT INTO DomEnvioClien (numIdDomEnvio, numIdCliente, strDomici) VALUES (14094, 14094, 'Calle 14094')")
        EnDialogo("btnCambiarCliPro", "frmCambiarCodCliPro", Sub(f)
                                                                 C(f, "nbCliente").PerformClick()
                                                                 Elegir(C(f, "slueNombreEliminar"), "Cliente 14094")
                                                                 ' Picking the same customer on both sides makes the
                                                                 ' first merge refused.
                                                                 Elegir(C(f, "slueNombre"), "Cliente 14094")
                                                                 C(f, "nbFusionar").PerformClick()
                                                                 Elegir(C(f, "slueNombre"), "Cliente 14095")
                                                                 C(f, "nbFusionar").PerformClick()
                                                             End Sub)
        Assert.True(Mensaje("Seleccione un Cliente distinto"), String.Join(" | ", p.Mensajes))
        ' The merged customer 14094 is removed, and its address now belongs to 14095.
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM Clientes WHERE numCdCliente=14094")))
        Assert.Equal("Calle 14094", p.Sql("SELECT strDomici FROM DomEnvioClien WHERE numIdCliente=14095"))
    End Sub

    ' Disponibilidad multialmacén: every warehouse is listed checked; with the dates crossed it refuses; the reference
    ' picked shows its stock per day.
    <Fact>
    Public Sub LaDisponibilidadMuestraElStock()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R14085', 'Artículo 14085')")
        ' One EAN in warehouse 1, and stock 3 in Almacen1, which is the value expected in the
        ' grid.
        p.Sql("INSERT INTO Articulos_Ean (numID, strReferencia, strEan, numCdAlmacen) VALUES (14085, 'R14085', 'E14085', 1)")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock, nDisponibleEans) VALUES ('R14085', 1, 3, 3)")
        Dim bMarcados As Boolean, dt As DataTable = Nothing
        EnDialogo("btnDisponibilidad", "frmDisponibilidadMultiAlmacen", Sub(g)
                                                                            Dim f = CType(g, frmDisponibilidadMultiAlmacen)
                                                                            Dim l = C(f, "lstAlmacenes")
                                                                            ' Its first activation opens the reference list (without a window manager, Activate is not enough).
                                                                            f.Activate()
                                                                            Application.DoEvents()
                                                                            If Not f.slueRef.IsPopupOpen Then GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                                                                            ' True only if the list has items and every one of
                                                                            ' them is checked.
                                                                            bMarcados = l.ItemCount > 0 AndAlso l.CheckedItems.Count = l.ItemCount
                                                                            ' Start after end, so the date check raises its
                                                                            ' message while the reference is picked.
                                                                            f.dtInicio.EditValue = Today.AddDays(1)
                                                                            f.dtFin.EditValue = Today
                                                                            Elegir(f.slueRef, "R14085")
                                                                            ' Start and end are both today, so filtering gives
                                                                            ' one day and one row.
                                                                            f.dtInicio.EditValue = Today
                                                                            f.cmdFiltrar.PerformClick()
                                                                            ' The grid's data is taken as a DataTable while the
                                                                            ' window is still open.
                                                                            dt = Programa.Tabla(f, "grdDisponibilidad")
                                                                        End Sub)
        Assert.True(bMarcados)
        Assert.True(Mensaje("La Fecha de Inicio NO Puede ser Mayor"), String.Join(" | ", p.Mensajes))
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(3.0, CDbl(dt.Rows(0)("nStockAlma1")))
    End Sub

    ' A document: the supplier picked in a new delivery note's list fills the note; a blocked one is refused.
    <Fact>
    Public Sub ElProveedorElegidoPasaAlDocumento()
        ' Two free suppliers and one blocked one (14072).
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre, strNif, bolBloqueado) VALUES (14070, 'Proveedor 14070', 'B14070', 0), (14071, 'Proveedor 14071', 'B14071', 0), (14072, 'Proveedor 14072', 'B14072', 1)")
        ' The search window opens first; its New button is posted, to run after this callback has
        ' returned.
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim nb = C(f, "nbNuevo")
                     f.BeginInvoke(Sub() nb.PerformClick())
                     Return True
                 End Function)
        p.Mensajes.Clear()
        Dim nCodigo As Object = Nothing, sCif As String = Nothing
        Try
            ' The delivery note window is not run through EnDialogo, so the click and the wait are
            ' done here.
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnAlbaranesC").PerformClick())
            Assert.True(p.EsperarPasos())
            p.Ejecutar(Sub()
                           Dim f = Application.OpenForms.OfType(Of frmAlbaranesProve).First()
                           ' Picking 14071 fills the note's code and NIF, which are read back at
                           ' once.
                           Elegir(f.slueNombre, "Proveedor 14071")
                           nCodigo = f.txtCodigo.EditValue
                           sCif = C(f, "txtCif").Text
                           ' The blocked supplier 14072 is refused with a message.
                           Elegir(f.slueNombre, "Proveedor 14072")
                       End Sub)
        Finally
            ' Runs even when an assertion fails, so the open note window is cleaned up.
            p.Recoger()
        End Try
        Assert.Equal(14071, CInt(nCodigo))
        Assert.Equal("B14071", sCif)
        Assert.True(Mensaje("Proveedor Bloqueado"), String.Join(" | ", p.Mensajes))
    End Sub

    ' Etiquetas: without a format it asks for one; with the format, the print is written (to a file, as no printer
    ' is here).
    <Fact>
    Public Sub LasEtiquetasSeImprimen()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R14100', 'Artículo 14100')")
        p.Sql("INSERT INTO Etiquetas (numID, strReferencia, strDescripcion, numCantidad) VALUES (14100, 'R14100', 'Etiqueta 14100', 1)")
        p.Sql("INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sSql, sDescripcion) VALUES ('Etiquetas 14100', 'Etiquetas', 1, 'SELECT strReferencia, strDescripcion FROM Etiquetas', 'Prueba')")
        ' The prints are written to the temp "Impresiones" folder.
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "Impresiones")
        ' Files already there are noted, so the check below counts only the file this run writes.
        Dim antes = If(Directory.Exists(sDir), Directory.GetFiles(sDir, "Etiquetas 14100_*"), {})
        EnDialogo("btnEtiquetas", "frmEtiquetas", Sub(f)
                                                      ' The first print, with no format chosen, asks for
                                                      ' one.
                                                      C(f, "nbImprimir").PerformClick()
                                                      C(f, "slueFormatos").EditValue = "Etiquetas 14100"
                                                      C(f, "nbImprimir").PerformClick()
                                                  End Sub)
        Assert.True(Mensaje("Seleccione un Formato de Etiquetas"), String.Join(" | ", p.Mensajes))
        Dim nuevos = Directory.GetFiles(sDir, "Etiquetas 14100_*.pdf").Except(antes).ToArray()
        Assert.Single(nuevos)
        ' The new file must start with the PDF header.
        Assert.StartsWith("%PDF", File.ReadAllText(nuevos(0)))
    End Sub

    ' Clientes: the fiscal data labels (Población and the others) show their text, with no frame.
    <Fact>
    Public Sub LasEtiquetasDeLaFichaSeLeen()
        Dim nTinta As Integer = -1, nMarco As Integer = -1
        p.EnVentana(Of frmClientes)("btnClientes", Sub(f)
                                                       Dim lbl = f.LabelControl19
                                                       ' The bitmap is cleared to white, so only what the
                                                       ' label draws can make a pixel dark.
                                                       Dim bm As New Bitmap(lbl.Width, lbl.Height)
                                                       Using g = Graphics.FromImage(bm)
                                                           g.Clear(Color.White)
                                                       End Using
                                                       lbl.DrawToBitmap(bm, New Rectangle(0, 0, lbl.Width, lbl.Height))
                                                       nTinta = 0 : nMarco = 0
                                                       For x = 0 To bm.Width - 1
                                                           For y = 0 To bm.Height - 1
                                                               ' Pixels with brightness below 0.5 count as dark;
                                                               ' all others are skipped.
                                                               If bm.GetPixel(x, y).GetBrightness() >= 0.5 Then Continue For
                                                               ' Dark pixels on the outer edge count as frame,
                                                               ' those inside as text.
                                                               If x = 0 OrElse y = 0 OrElse x = bm.Width - 1 OrElse y = bm.Height - 1 Then nMarco += 1 Else nTinta += 1
                                                           Next
                                                       Next
                                                   End Sub)
        ' More than 10 dark pixels inside means text was drawn; fewer than 4 on the edge means
        ' there is no frame.
        Assert.True(nTinta > 10, "tinta " & nTinta)
        Assert.True(nMarco < 4, "marco " & nMarco)
    End Sub
End Class
