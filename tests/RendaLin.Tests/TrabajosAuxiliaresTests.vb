' Drives the auxiliary windows of the main ribbon through their own controls and checks, on the
' database, what each job leaves behind: lots, commercial strategy, banks, EAN units, imported
' tariffs, VAT types, payment methods, transport labels and reference recoding. Every test first
' inserts its own rows with codes in the 17000 range, then opens a window and acts on it inside a
' handler or an action that runs on the UI thread. For a modal window a handler is registered with
' Cuando before the button that opens it is pressed, and the handler queues its work with
' BeginInvoke so that it runs once the window's message loop is going. The M helper reaches
' controls declared Friend in the other project by reflection, and the results read through Sql
' and Mensajes are asserted only after the window has closed.
Imports System.Reflection
Imports RendaLin.Suite.II

' Jobs of the lots, strategy, bank, VAT type, payment method, tariff, report and EAN windows, checked on the
' database (codes 17000-17999).
<Collection("Programa")>
Public Class TrabajosAuxiliaresTests
    ''' <summary>
    ''' Holds the Programa passed to the constructor; every test reaches the application, its
    ''' messages and the database through it.
    ''' </summary>
    Private ReadOnly p As Programa

    ''' <summary>
    ''' Receives the Programa instance that the tests of this class work on.
    ''' </summary>
    Public Sub New(programa As Programa)
        p = programa
        ' Calls Entrar only while Principal is still Nothing, so a Programa whose main window
        ' already exists is reused as it is.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A member of a window of another part (Friend there), as the user reaches it on screen.
    Private Shared Function M(f As Object, sNombre As String) As Object
        ' Designer controls declared WithEvents are properties in VB, so GetProperty finds them
        ' whether Friend or Public; the result is typed Object, and callers reach its members
        ' late-bound. If no property has that name, GetProperty returns Nothing and GetValue
        ' throws, which fails the test.
        Return f.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Runs the action on frmAuxiliar, opened modal by the ribbon item, and closes it.
    Private Sub EnAuxiliar(sBoton As String, accion As Action(Of Form))
        ' The handler must be registered before Pulsar, because the window opens modal and the
        ' code after the click does not go on until it has closed.
        p.Cuando(Function(f)
                     ' Returning False leaves any other form to other handlers; only frmAuxiliar
                     ' is claimed.
                     If f.GetType().Name <> "frmAuxiliar" Then Return False
                     ' BeginInvoke defers the action until the modal window is running its own
                     ' loop; Close then ends that loop so Pulsar can return.
                     f.BeginInvoke(Sub()
                                       accion(f)
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar(sBoton)
    End Sub

    ' Lotes: a line with no reference chosen is not added; a lot gets two lines and lists them.
    <Fact>
    Public Sub UnLoteConDosLineasSeCreaYSeLista()
        ' bolLote = 1 marks L17010 as a lot; R17011 and R17012 are plain articles to be used as
        ' its lines.
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, bolLote) VALUES ('L17010', 'Lote 17010', 1)")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R17011', 'Pieza 17011')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R17012', 'Pieza 17012')")
        ' nLineas stays 0 unless the action runs, so a window that never opens fails the assertion
        ' on two lines.
        Dim lotes As List(Of String) = Nothing, nLineas As Integer
        p.EnVentana(Of frmLotes)("btnLotes", Sub(f)
                                               ' The lot list is read before any change, so that it
                                               ' proves the new lot is listed when the window
                                               ' opens.
                                               lotes = Programa.Tabla(f, "GridLotes").AsEnumerable().Select(Function(r) CStr(r("strReferencia"))).ToList()
                                               f.GridLotesView.FocusedRowHandle = f.GridLotesView.LocateByValue("strReferencia", "L17010")
                                               ' Modificar is pressed on the focused lot L17010 so
                                               ' that lines can be added to it.
                                               f.aceModificar.PerformClick()
                                               ' The empty reference comes first: with its quantity
                                               ' 2, price 10 and amount 20 it must still be
                                               ' refused, leaving two lines for the two real
                                               ' references.
                                               For Each sRef In {"", "R17011", "R17012"}
                                                   ' The value is set between ShowPopup and ClosePopup,
                                                   ' as a choice made in the lookup would be.
                                                   f.slueRef.ShowPopup()
                                                   f.slueRef.EditValue = sRef
                                                   f.slueRef.ClosePopup()
                                                   f.txtCantidad.EditValue = 2
                                                   f.txtPrecio.EditValue = 10
                                                   f.txtImporte.EditValue = 20
                                                   f.cmdAceptar.PerformClick()
                                               Next
                                               ' The detail grid's row count is taken inside the
                                               ' window, before it closes.
                                               nLineas = CType(f.grdDetalles.DataSource, DataTable).Rows.Count
                                           End Sub)
        Assert.Contains("L17010", lotes)
        Assert.Equal(2, nLineas)
        ' Both lines carry amount 20 (2 × 10), so the count of 2 also checks that the amount typed
        ' was stored.
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM Lotes WHERE strLote='L17010' AND numImporte=20")))
    End Sub

    ' Estrategia comercial: the window lists the groups; a concept with no group chosen is refused.
    <Fact>
    Public Sub LaEstrategiaComercialMuestraSusGrupos()
        ' The group is inserted first so that the group lookup must list it.
        p.Sql("INSERT INTO EstrategiaComercial_Grupos (numCdGrupo, strDescripcion) VALUES (17020, 'Grupo 17020')")
        ' A year whose strategy line has no sales (zero targets) and a quote confirmed in March: sales 80, margin 50.
        p.Sql("INSERT INTO EstrategiaComercial (numID, numAño, numCdGrupo, strConcepto, numNumeroVentas, numCoste, numVenta, numBene, numTotalBene, numTotalVenta) VALUES (17020, 2041, 17020, 'Concepto 17020', 0, 0, 0, 0, 0, 0)")
        ' The quote is confirmed on 15 March 2041, the same year as the strategy line; its total
        ' 80 and margin 50 are the values expected in the March column below.
        p.Sql("INSERT INTO PreClientes (strNumPresupuesto, fecFechaConfirmado, strEstado, numTotalImporte, numBenefMB) VALUES ('P17020', @p0, 'Confirmado', 80, 50)", New Date(2041, 3, 15))
        Dim grupos As List(Of String) = Nothing
        p.EnVentana(Of frmEstrategiaComercial)("btnEstrategiaComercial", Sub(f)
                                                                             Dim c = f.CtlEstrategiaComercial1
                                                                             grupos = CType(c.slueGrupos.Properties.DataSource, DataTable).AsEnumerable().Select(Function(r) CStr(r("strDescripcion"))).ToList()
                                                                             ' No group is chosen in slueGrupos, so this click
                                                                             ' must raise the "Seleccione un Grupo" message
                                                                             ' asserted below.
                                                                             c.cmdOKConcepto.PerformClick()
                                                                             ' The annual page is selected before the year is
                                                                             ' set; the assertions then read the rows for 2041
                                                                             ' that this leaves in EstrategiaComercial_Anual.
                                                                             c.TabPane.SelectedPageIndex = 1
                                                                             f.seAño.EditValue = 2041
                                                                         End Sub)
        ' grupos is filled inside the window, from the lookup's own DataTable.
        Assert.Contains("Grupo 17020", grupos)
        Assert.Contains("Seleccione un Grupo", p.Mensajes)
        ' The sales and margin exceeded in March are stored, though their targets are zero.
        Assert.Equal(80, CInt(p.Sql("SELECT numMar FROM EstrategiaComercial_Anual WHERE numAño=2041 AND strTipo='OBJETIVOS FACTURACIÓN SUPERADOS'")))
        Assert.Equal(50, CInt(p.Sql("SELECT numMar FROM EstrategiaComercial_Anual WHERE numAño=2041 AND strTipo='OBJETIVOS MARGEN BRUTO SUPERADOS'")))
    End Sub

    ' Bancos: in a carrier's and a representative's window the bank button asks for edit mode; there it opens frmBancos,
    ' where an account of 9 digits is refused and one of 10 is saved for that code and chosen back in the window.
    <Theory>
    <InlineData("btnTransportistas", "Transportistas", "numCdTransportista", 17030)>
    <InlineData("btnRepresentantes", "Representantes", "numCdRepresentante", 17031)>
    Public Sub LaCuentaDelBancoSeGuarda(sBoton As String, sTabla As String, sClave As String, nCodigo As Integer)
        ' With the fields that edit mode requires filled, so that Validar saves and the window closes.
        p.Sql("INSERT INTO " & sTabla & " (" & sClave & ", strNombre, strNif, fecFechaAlta, strDomici, strCodPos, strPoblaci, strProvinc) VALUES (@p0, 'Nombre " & nCodigo & "', 'B" & nCodigo & "', '2026-01-01', 'Calle 1', '46001', 'Valencia', 'Valencia')", nCodigo)
        ' One handler is registered for each step, in the order the steps must happen on
        ' frmBancos: new, a 9-digit account, the same account with 10 digits, and closing.
        For Each paso As Action(Of Form) In {
            Sub(f) M(f, "CtlBarraMto").aceAltas.PerformClick(),
            Sub(f)
                ' Zip pairs each control name with its value as a two-element array, so c(0) is
                ' the control and c(1) the text typed; "020005133" has 9 digits and must be
                ' refused.
                For Each c In {"txtNombre", "txtEntidad", "txtSucursal", "txtDc", "txtCuenta"}.Zip({"Banco " & nCodigo, "2100", "0418", "45", "020005133"}, Function(a, b) {a, b})
                    M(f, c(0)).EditValue = c(1)
                Next
                ' After this refusal the window stays open for the next step, which only retypes
                ' the account.
                M(f, "CtlBarraMto").aceValidar.PerformClick()
            End Sub,
            Sub(f)
                ' Ten digits now, so Validar saves the bank for the carrier or representative
                ' whose code is on screen.
                M(f, "txtCuenta").EditValue = "0200051332"
                M(f, "CtlBarraMto").aceValidar.PerformClick()
            End Sub,
            Sub(f) f.DialogResult = DialogResult.Cancel}  ' closed as the user does (after a message box, Mono loses this modal window's Close)
            p.Cuando(Function(f)
                         If f.GetType().Name <> "frmBancos" Then Return False
                         f.BeginInvoke(Sub() paso(f))
                         Return True
                     End Function)
        Next
        ' bCerrada is set only when Close disposes the window, which holds for a window shown
        ' without ShowDialog.
        Dim nBanco As Object = Nothing, bCerrada As Boolean
        ' Cleared so that the message assertion counts only what this test raises.
        p.Mensajes.Clear()
        Try
            ' Recoger sits in the Finally so that it runs even when an action inside Ejecutar
            ' throws.
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items(sBoton).PerformClick()
                           ' The window is found by type name, "frm" plus the table name, for
                           ' example frmTransportistas for the first case.
                           Dim f = Application.OpenForms.Cast(Of Form).First(Function(x) x.GetType().Name = "frm" & sTabla)
                           ' Page 1 is the record page; txtCodigo is set to the code inserted
                           ' above so that the record's data is the one edited.
                           M(f, "NavigationMAIN").SelectedPageIndex = 1
                           M(f, "txtCodigo").EditValue = nCodigo
                           ' This first press is made before edit mode and must only raise the
                           ' edit-mode message, the first of the two asserted.
                           M(f, "cmdBanco").PerformClick()
                           M(f, "CtlBarraMto").aceEditar.PerformClick()
                           ' Now in edit mode the same button opens frmBancos modal; the
                           ' registered steps run there before this call returns.
                           M(f, "cmdBanco").PerformClick()
                           ' The bank chosen back in the lookup, to be compared with the saved
                           ' row's numID.
                           nBanco = M(f, "slueIdBanco").EditValue
                           ' Validar saves the record; the fields that edit mode requires were
                           ' filled in the INSERT above.
                           M(f, "CtlBarraMto").aceValidar.PerformClick()
                           f.Close()
                           bCerrada = f.IsDisposed
                       End Sub)
        Finally
            p.Recoger()
        End Try
        ' Exactly two messages, in this order: the 10-digit refusal appears once, so the 10-digit
        ' account passed without one.
        Assert.Equal({"Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", "Introduzca 10 Dígitos para la Cuenta"}, p.Mensajes.ToArray())
        ' Spaces are stripped before comparing; the expected IBAN ends with the entity 2100,
        ' branch 0418, check digits 45 and the 10-digit account, in that order.
        Assert.Equal("ES9121000418450200051332", Replace(CStr(p.Sql("SELECT strIban FROM Bancos" & sTabla & " WHERE numCPRTA=@p0", nCodigo)), " ", ""))
        ' Matching numID proves the window chose back the bank that was just saved for this code.
        Assert.Equal(CInt(p.Sql("SELECT numID FROM Bancos" & sTabla & " WHERE numCPRTA=@p0", nCodigo)), CInt(nBanco))
        Assert.True(bCerrada)
    End Sub

    ' Nuestros bancos, with a delivery note open (it has a bank lookup of its own): an account of 9 digits is refused;
    ' two accounts added in turn are each saved and listed; after Nuevo and Cancelar the emptied window closes.
    <Fact>
    Public Sub DosBancosSeListanYElBancoSeCierraTrasCancelar()
        ' A new delivery note is left open first, so that its own bank lookup is present while
        ' frmBancos works.
        p.Nuevo(Of frmAlbaranesClientes)("btnAlbaranesV")
        Dim bCerrado As Boolean, listas As New List(Of String())
        ' Each call appends a snapshot of the bank names in grdAuxiliar, so listas(0) and
        ' listas(1) hold the list after the first and the second save.
        Dim listar As Action(Of Form) = Sub(f) listas.Add(Programa.Tabla(f, "grdAuxiliar").AsEnumerable().Select(Function(r) CStr(r("strNomBan"))).ToArray())
        ' The CType gives each filled-in step the type Action(Of Form), so that it can sit in the
        ' array of steps beside the plain lambdas.
        Dim rellenar = Function(sNombre As String, sDc As String, sCuenta As String) CType(Sub(f As Form)
                                                                                              For Each c In {"txtNombre", "txtEntidad", "txtSucursal", "txtDc", "txtCuenta"}.Zip({sNombre, "2100", "0418", sDc, sCuenta}, Function(a, b) {a, b})
                                                                                                  M(f, c(0)).EditValue = c(1)
                                                                                              Next
                                                                                              M(f, "CtlBarraMto").aceValidar.PerformClick()
                                                                                          End Sub, Action(Of Form))
        ' Step order: new; 9 digits refused; same bank with 10 digits saved; list and new; a
        ' second bank saved; list and new; Cancelar; close.
        For Each paso As Action(Of Form) In {Sub(f) M(f, "CtlBarraMto").aceAltas.PerformClick(),
                                             rellenar("Banco 17060", "45", "020005133"),
                                             rellenar("Banco 17060", "45", "0200051332"),
                                             Sub(f)
                                                 listar(f)
                                                 M(f, "CtlBarraMto").aceAltas.PerformClick()
                                             End Sub,
                                             rellenar("Banco 17061", "41", "0200051333"),
                                             Sub(f)
                                                 listar(f)
                                                 M(f, "CtlBarraMto").aceAltas.PerformClick()
                                             End Sub,
                                             Sub(f) M(f, "CtlBarraMto").aceCancelar.PerformClick(),
                                             Sub(f)
                                                 f.Close()
                                                 ' A window shown modal is hidden rather than
                                                 ' disposed by Close, so either condition counts as
                                                 ' closed.
                                                 bCerrado = f.IsDisposed OrElse Not f.Visible
                                             End Sub}
            p.Cuando(Function(f)
                         If f.GetType().Name <> "frmBancos" Then Return False
                         f.BeginInvoke(Sub() paso(f))
                         Return True
                     End Function)
        Next
        p.Mensajes.Clear()
        p.Pulsar("btnNuestrosBancos")
        ' A single message means the two 10-digit accounts were saved with none.
        Assert.Equal({"Introduzca 10 Dígitos para la Cuenta"}, p.Mensajes.ToArray())
        Assert.Contains("Banco 17060", listas(0))
        ' The second snapshot must hold both banks, so the first is still listed after the second
        ' is added.
        Assert.Contains("Banco 17060", listas(1)) : Assert.Contains("Banco 17061", listas(1))
        Assert.True(bCerrado)
    End Sub

    ' Códigos de barras: with no reference chosen none is made; two EAN units of the chosen article are made and
    ' counted in its warehouse's stock.
    <Fact>
    Public Sub SeCreanDosUnidadesEan()
        ' Family and subfamily are set on the article so that it has them when the EAN window uses
        ' it.
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia) VALUES ('R17040', 'Artículo 17040', 'F17040', 'S17040')")
        ' Stock and available EANs start at 0 in warehouse 1, so the 2.0 asserted below comes only
        ' from the two units made here.
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock, nDisponibleEans) VALUES ('R17040', 1, 0, 0)")
        p.EnVentana(Of frmAlmacenEAN2)("btnEan", Sub(f)
                                                   f.aceCrear.Expanded = True
                                                   ' No reference is chosen yet, so this click must
                                                   ' make nothing and raise the "Seleccione una
                                                   ' Referencia" message.
                                                   f.cmdCrearEan.PerformClick()
                                                   f.grdArtiView.FocusedRowHandle = f.grdArtiView.LocateByValue("strReferencia", "R17040")
                                                   ' OnClick is protected, so it is called by
                                                   ' reflection on the DataGridView inside grdEan, as a
                                                   ' user's click on the focused row R17040 would do.
                                                   GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.grdEan.Controls.OfType(Of DataGridView)().First(), {EventArgs.Empty})
                                                   f.txtCantidad.EditValue = 2
                                                   f.cmdCrearEan.PerformClick()
                                               End Sub)
        Assert.StartsWith("Seleccione una Referencia", p.Mensajes.First())
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM Articulos_Ean WHERE strReferencia='R17040' AND numCdAlmacen=1")))
        ' Stock goes from 0 to 2, one for each EAN unit made.
        Assert.Equal(2.0, CDbl(p.Sql("SELECT numStock FROM Almacen1 WHERE IdArticulo='R17040'")))
    End Sub

    ' Importador de tarifas: a new reference made from the supplier's one needs its start; then the new article is
    ' made with its stock row under the new reference.
    <Fact>
    Public Sub LaTarifaImportadaCreaElArticuloConSuAlmacen()
        ' The supplier and VAT type are inserted so that their lookups can take the values set in
        ' the window.
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (17050, 'Proveedor 17050')")
        p.Sql("INSERT INTO TiposIva (numCodigo, strDescripcion, numTpcIva) VALUES (17051, 'IVA 17051', 21)")
        p.EnVentana(Of frmImportadorTarifas)("btnImportarTarifas", Sub(f)
                                                                     Dim hoja = f.SpreadsheetControl1.ActiveWorksheet
                                                                     ' Cells are zero-based: row 1 is the first data row
                                                                     ' under the header, column 1 the supplier's
                                                                     ' reference and column 2 the description.
                                                                     hoja.Cells(1, 1).Value = "P17050"
                                                                     hoja.Cells(1, 2).Value = "Tarifa 17050"
                                                                     M(f, "slueAlmacen").EditValue = 1
                                                                     M(f, "slueProveedor").EditValue = 17050
                                                                     M(f, "slueTipoIva").EditValue = 17051
                                                                     M(f, "chkUsarFam").Checked = False
                                                                     M(f, "chkNoUsarComposicion").Checked = True
                                                                     ' Without a start in txtInicio this import is
                                                                     ' refused with the message asserted below.
                                                                     M(f, "cmdImportar").PerformClick()
                                                                     ' With "T17" the new reference is the start, a
                                                                     ' hyphen and the supplier's reference: "T17-P17050".
                                                                     M(f, "txtInicio").EditValue = "T17"
                                                                     M(f, "cmdImportar").PerformClick()
                                                                 End Sub)
        Assert.Contains("Introduzca un Inicio en la Composición de la Nueva Referencia", p.Mensajes)
        Assert.Equal("T17-P17050", p.Sql("SELECT strReferencia FROM Articulos WHERE strRefProve='P17050'"))
        ' The stock row must use the new reference, not the supplier's.
        Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM Almacen1 WHERE IdArticulo='T17-P17050'")))
    End Sub

    ' A start with an apostrophe is kept in the new reference; then, with the own reference taken from the sheet, an
    ' apostrophe there is dropped as the update of that article drops it, so the article and its stock row share it.
    <Fact>
    Public Sub LaTarifaImportadaGuardaLaReferenciaConApostrofo()
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (17052, 'Proveedor 17052')")
        p.Sql("INSERT INTO TiposIva (numCodigo, strDescripcion, numTpcIva) VALUES (17054, 'IVA 17054', 21)")
        ' True composes the reference from txtInicio; False takes it from column 0 of the sheet,
        ' both with the apostrophe in them.
        For Each bComposicion In {True, False}
            p.EnVentana(Of frmImportadorTarifas)("btnImportarTarifas", Sub(f)
                                                                         Dim hoja = f.SpreadsheetControl1.ActiveWorksheet
                                                                         ' Column 0 holds the own reference, which only the
                                                                         ' second pass (chkNoUsarComposicion cleared) uses.
                                                                         hoja.Cells(1, 0).Value = "L'ORE17"
                                                                         hoja.Cells(1, 1).Value = If(bComposicion, "P17052", "P17053")
                                                                         M(f, "slueAlmacen").EditValue = 1
                                                                         M(f, "slueProveedor").EditValue = 17052
                                                                         M(f, "slueTipoIva").EditValue = 17054
                                                                         M(f, "chkUsarFam").Checked = False
                                                                         ' With the box checked the start "D'17" composes the
                                                                         ' reference; with it cleared, column 0 gives it.
                                                                         M(f, "chkNoUsarComposicion").Checked = bComposicion
                                                                         M(f, "txtInicio").EditValue = "D'17"
                                                                         M(f, "cmdImportar").PerformClick()
                                                                     End Sub)
        Next
        Assert.Equal("D'17-P17052", p.Sql("SELECT strReferencia FROM Articulos WHERE strRefProve='P17052'"))
        ' The apostrophe is doubled only to write it in the SQL literal; the stock row key is
        ' D'17-P17052 as on the article.
        Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM Almacen1 WHERE IdArticulo='D''17-P17052'")))
        ' From the sheet the apostrophe is dropped, giving "LORE17" on both the article and its
        ' stock row.
        Assert.Equal("LORE17", p.Sql("SELECT strReferencia FROM Articulos WHERE strRefProve='P17053'"))
        Assert.Equal(1L, CLng(p.Sql("SELECT COUNT(*) FROM Almacen1 WHERE IdArticulo='LORE17'")))
    End Sub

    ' Text in a numeric column counts as 0 and the rows after it are still imported: an article updated, a new one and
    ' another with its PVP.
    <Fact>
    Public Sub LaTarifaConTextoEnUnaColumnaNumericaSigueImportando()
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (17055, 'Proveedor 17055')")
        p.Sql("INSERT INTO TiposIva (numCodigo, strDescripcion, numTpcIva) VALUES (17056, 'IVA 17056', 21)")
        ' The existing article with numTarifaCoste 5 is the one row 1 must update to 0.
        p.Sql("INSERT INTO Articulos (strReferencia, strRefProve, numTarifaCoste) VALUES ('N17-P17055', 'P17055', 5)")
        p.EnVentana(Of frmImportadorTarifas)("btnImportarTarifas", Sub(f)
                                                                     Dim hoja = f.SpreadsheetControl1.ActiveWorksheet
                                                                     ' Column 11 feeds numTarifaCoste: "consultar" in it
                                                                     ' must turn 5 into 0 for the existing article.
                                                                     hoja.Cells(1, 1).Value = "P17055" : hoja.Cells(1, 11).Value = "consultar"
                                                                     ' Column 14 feeds numTarifa1: text here must give 0
                                                                     ' for the new article made from P17056.
                                                                     hoja.Cells(2, 1).Value = "P17056" : hoja.Cells(2, 14).Value = "consultar"
                                                                     ' The third row, after the rows with text, must
                                                                     ' still import: its article N17-P17057 gets
                                                                     ' numTarifa1 12.5.
                                                                     hoja.Cells(3, 1).Value = "P17057" : hoja.Cells(3, 14).Value = 12.5
                                                                     M(f, "slueAlmacen").EditValue = 1
                                                                     M(f, "slueProveedor").EditValue = 17055
                                                                     M(f, "slueTipoIva").EditValue = 17056
                                                                     M(f, "chkUsarFam").Checked = False
                                                                     M(f, "chkNoUsarComposicion").Checked = True
                                                                     M(f, "txtInicio").EditValue = "N17"
                                                                     M(f, "cmdImportar").PerformClick()
                                                                 End Sub)
        Assert.Equal(0.0, CDbl(p.Sql("SELECT numTarifaCoste FROM Articulos WHERE strRefProve='P17055'")))
        Assert.Equal(0.0, CDbl(p.Sql("SELECT numTarifa1 FROM Articulos WHERE strRefProve='P17056'")))
        Assert.Equal(12.5, CDbl(p.Sql("SELECT numTarifa1 FROM Articulos WHERE strReferencia='N17-P17057'")))
    End Sub

    ' With the own reference taken from the sheet, a row with none is neither added nor logged as updated; the next row
    ' is added under its own reference.
    <Fact>
    Public Sub LaTarifaSinReferenciaPropiaNoSeImporta()
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (17058, 'Proveedor 17058')")
        p.Sql("INSERT INTO TiposIva (numCodigo, strDescripcion, numTpcIva) VALUES (17059, 'IVA 17059', 21)")
        ' The existing article that row 2 must not update, since that row has no own reference in
        ' column 0.
        p.Sql("INSERT INTO Articulos (strReferencia, strRefProve, strDescripcion) VALUES ('R17058', 'P17058C', 'Antes 17058')")
        p.EnVentana(Of frmImportadorTarifas)("btnImportarTarifas", Sub(f)
                                                                     Dim hoja = f.SpreadsheetControl1.ActiveWorksheet
                                                                     hoja.Cells(1, 1).Value = "P17058A"
                                                                     ' If row 2 had been taken as an update, "Nueva
                                                                     ' 17058" would appear in an Inciden record, which
                                                                     ' the test requires not to exist.
                                                                     hoja.Cells(2, 1).Value = "P17058C" : hoja.Cells(2, 2).Value = "Nueva 17058"
                                                                     ' Row 3 has its own reference R17059 and must be
                                                                     ' added under it.
                                                                     hoja.Cells(3, 0).Value = "R17059" : hoja.Cells(3, 1).Value = "P17058B"
                                                                     M(f, "slueAlmacen").EditValue = 1
                                                                     M(f, "slueProveedor").EditValue = 17058
                                                                     M(f, "slueTipoIva").EditValue = 17059
                                                                     M(f, "chkUsarFam").Checked = False
                                                                     ' Cleared, so the own reference comes from column 0,
                                                                     ' as the test's name requires.
                                                                     M(f, "chkNoUsarComposicion").Checked = False
                                                                     M(f, "cmdImportar").PerformClick()
                                                                 End Sub)
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strRefProve='P17058A'")))
        Assert.Equal(0L, CLng(p.Sql("SELECT COUNT(*) FROM Inciden WHERE strDatos LIKE '%Nueva 17058%'")))
        Assert.Equal("R17059", p.Sql("SELECT strReferencia FROM Articulos WHERE strRefProve='P17058B'"))
    End Sub

    ' Tipos de I.V.A.: two types with decimal rates keep their rates and each account in its own column.
    <Fact>
    Public Sub DosTiposDeIvaConDecimalesSeGuardan()
        EnAuxiliar("btnTiposIva", Sub(f)
                                      For Each n In {17001, 17002}
                                          ' Each type is begun with Nuevo and saved with Validar
                                          ' before the next, so two separate rows are created.
                                          CType(M(f, "aceNuevo"), Object).PerformClick()
                                          M(f, "txtCodigoTI").EditValue = n
                                          M(f, "strDescripcionTI").Text = "IVA " & n
                                          ' The rates are typed with a comma as decimal separator;
                                          ' 17001 gets 5,2 and 17002 gets 10,5.
                                          M(f, "txtTpcIva").EditValue = If(n = 17001, "5,2", "10,5")
                                          M(f, "txtTpcRe").EditValue = "0,6"
                                          ' Each account field gets its own name as text, so a
                                          ' value found in the wrong strCta column shows which
                                          ' field it came from.
                                          For Each s In {"CtaCompras", "CtaIvaCompras", "CtaReCompras", "CtaVentas", "CtaIvaVentas", "CtaReVentas", "CtaIvaReVentas", "CtaIvaReCompras"}
                                              M(f, "txt" & s).Text = s
                                          Next
                                          CType(M(f, "aceValidar"), Object).PerformClick()
                                      Next
                                  End Sub)
        Assert.Equal(10.5, CDbl(p.Sql("SELECT numTpcIva FROM TiposIva WHERE numCodigo=17002")))
        ' The last argument compares the double to 3 decimal places rather than exactly.
        Assert.Equal(5.2, CDbl(p.Sql("SELECT numTpcIva FROM TiposIva WHERE numCodigo=17001")), 3)
        Assert.Equal("CtaIvaCompras", p.Sql("SELECT strCtaIvaCompras FROM TiposIva WHERE numCodigo=17001"))
        Assert.Equal("CtaVentas", p.Sql("SELECT strCtaVentas FROM TiposIva WHERE numCodigo=17002"))
        Assert.Equal("CtaIvaReCompras", p.Sql("SELECT strCtaIvaReCompras FROM TiposIva WHERE numCodigo=17002"))
    End Sub

    ' Formas de pago: the first new one after the window opens is saved with no collection costs typed; two more keep
    ' their decimal costs, and a change in the grid reaches its row.
    <Fact>
    Public Sub TresFormasDePagoSeGuardanYUnaSeCambia()
        EnAuxiliar("btnFormasPago", Sub(f)
                                        For Each n In {17003, 17004, 17005}
                                            ' Every payment method gets 2 due dates, the first at
                                            ' 30 days and 30 days between them.
                                            CType(M(f, "aceNuevo"), Object).PerformClick()
                                            M(f, "txtCodigoFP").EditValue = n
                                            M(f, "txtNomFp").Text = "Pago " & n
                                            M(f, "txtNVto").EditValue = 2
                                            M(f, "txt1Vto").EditValue = 30
                                            M(f, "txtInterVto").EditValue = 30
                                            ' 17003 gets no collection costs, so its row must hold
                                            ' 0 in numPorGC and numMaxGC.
                                            If n <> 17003 Then
                                                ' 17004 takes 1,5 and 17005 takes 2,25, each with
                                                ' minimum 0,75 and maximum 12,5, typed with a
                                                ' decimal comma.
                                                M(f, "txtPorGC").EditValue = If(n = 17004, "1,5", "2,25")
                                                M(f, "txtMinGC").EditValue = "0,75"
                                                M(f, "txtMaxGC").EditValue = "12,5"
                                            End If
                                            CType(M(f, "aceValidar"), Object).PerformClick()
                                        Next
                                        ' The grid is found by its name "GridControl"; its main
                                        ' view is cast to GridView to reach its rows.
                                        Dim v = CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "GridControl").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                        ' The change is made in the grid itself on the 17005 row;
                                        ' the assertion later reads 45 from the table.
                                        v.SetRowCellValue(v.LocateByValue("numCdFormaPago", 17005), "numInterVtos", 45)
                                    End Sub)
        ' All conditions sit in the WHERE, so the row is returned only if the due-date count and
        ' the zero costs were all stored.
        Assert.Equal("Pago 17003", p.Sql("SELECT strNombre FROM FormasPago WHERE numCdFormaPago=17003 AND numVtos=2 AND numPorGC=0 AND numMaxGC=0"))
        Assert.Equal(1.5, CDbl(p.Sql("SELECT numPorGC FROM FormasPago WHERE numCdFormaPago=17004 AND numMinGC=0.75 AND numMaxGC=12.5")))
        Assert.Equal(2.25, CDbl(p.Sql("SELECT numPorGC FROM FormasPago WHERE numCdFormaPago=17005")))
        Assert.Equal(45, CInt(p.Sql("SELECT numInterVtos FROM FormasPago WHERE numCdFormaPago=17005")))
    End Sub

    ' Impresora de etiquetas (Auxiliares): the label from the customer card asks for a format, then is printed (to a file,
    ' as no printer is here) and closes; the groupings window saves a grouping, lists it and loads its label formats.
    <Fact>
    Public Sub LaEtiquetaDeTransporteSeImprimeYLaAgrupacionSeGuarda()
        ' The customer points to shipping address 1, the row inserted next.
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdDomiEnvio) VALUES (17062, 'Cliente 17062', 1)")
        ' Its shipping address has no NIF, phone or town: the label still opens with it.
        p.Sql("INSERT INTO DomEnvioClien (numIdDomEnvio, numIdCliente, strNombre, strDomici) VALUES (1, 17062, 'Envío 17062', 'Calle 17062')")
        ' The report is in group "Etiquetas de Transporte" with bFormato = 1, and its SQL reads
        ' EtiTranspo, the table the label fills.
        p.Sql("INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sSql, sDescripcion) VALUES ('Etiqueta 17062', 'Etiquetas de Transporte', 1, 'SELECT nBulto, strNombre FROM EtiTranspo', 'Prueba')")
        ' The printed file is written under the temporary folder's Impresiones directory.
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "Impresiones")
        ' Files already there are noted, so that the test counts only the one this run creates.
        Dim antes = If(IO.Directory.Exists(sDir), IO.Directory.GetFiles(sDir, "Etiqueta 17062_*"), {})
        Dim bCerrada As Boolean, agrupaciones As String() = Nothing, formatos As Integer, bListado As Boolean
        ' First step: print with no format chosen, which must raise a message; second step: choose
        ' the report and print.
        For Each paso As Action(Of Form) In {Sub(f) M(f, "cmdImprimir").PerformClick(),
                                             Sub(f)
                                                 M(f, "slueFormatos").EditValue = "Etiqueta 17062"
                                                 M(f, "cmdImprimir").PerformClick()
                                             End Sub}
            p.Cuando(Function(f)
                         If f.GetType().Name <> "frmEtiquetaTrans" Then Return False
                         f.BeginInvoke(Sub() paso(f))
                         Return True
                     End Function)
        Next
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnClientes").PerformClick()
                           Dim f = Application.OpenForms.OfType(Of frmClientes)().First()
                           ' The customer found, as the search leaves it.
                           Funciones.clsFunciones.sItemBuscarKeyDown = "17062"
                           ' CargarDocumento is private, so it is invoked by reflection after the
                           ' searched code is set.
                           f.GetType().GetMethod("CargarDocumento", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                           M(f, "NavigationMAIN").SelectedPageIndex = 1
                           ' The button's name is used as declared; it opens frmEtiquetaTrans
                           ' modal, where the two steps run.
                           M(f, "cmdEtiquetasTrasnporte").PerformClick()
                           bCerrada = True  ' the label window was shown modal: it has closed
                       End Sub, 60)
            ' EsperarPasos must return True; if not, the failure shows the errors collected in
            ' Errores.
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Errores))
        Finally
            p.Recoger()
        End Try
        ' Agrupaciones: its option opens frmAuxiliar on the groupings.
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmAgrupaciones) Then Return False
                     f.BeginInvoke(Sub() CType(f, frmAgrupaciones).aceAgrupaciones.PerformClick())
                     Return True
                 End Function)
        EnAuxiliar("btnAgrupaciones", Sub(f)
                                          CType(M(f, "aceNuevo"), Object).PerformClick()
                                          M(f, "txtDescriAgrupaCodBarras").Text = "Agrupación 17063"
                                          CType(M(f, "aceValidar"), Object).PerformClick()
                                          ' Nuevo being visible again after Validar shows that the
                                          ' window went back to the list.
                                          bListado = CType(M(f, "aceNuevo"), Object).Visible
                                          agrupaciones = Programa.Tabla(f, "GridControl").AsEnumerable().Select(Function(r) CStr(r("strDescripcion"))).ToArray()
                                          formatos = CType(M(f, "slueFormatos").Properties.DataSource, DataTable).Rows.Count
                                      End Sub)
        ' The one message is the refusal of the first print; the second print, with a format
        ' chosen, raised none.
        Assert.Equal({"Seleccione un Informe antes de imprimir"}, p.Mensajes.ToArray())
        Assert.True(bCerrada, "cerrada")
        ' Exactly one new PDF named after the report must have appeared since the snapshot.
        Assert.Single(IO.Directory.GetFiles(sDir, "Etiqueta 17062_*.pdf").Except(antes))
        ' The label's row in EtiTranspo carries the street of the shipping address, though NIF,
        ' phone and town are missing.
        Assert.Equal("Calle 17062", p.Sql("SELECT strDomici FROM EtiTranspo WHERE numCdCliente=17062"))
        Assert.True(bListado, "listado")
        Assert.Contains("Agrupación 17063", agrupaciones)
        Assert.Equal(1, formatos)  ' the schema's grouping label
    End Sub

    ' Recodificar referencias: three rows of the sheet. The first's new code still has a stock row of a deleted article,
    ' so its stock cannot take it: none of its tables is renamed and the row says so. The second is renamed; the third's
    ' old code does not exist.
    <Fact>
    Public Sub UnaReferenciaQueNoSePuedeRecodificarQuedaEntera()
        ' Articles exist only for R17090 and R17092; R17091 has just a stock row, which is the
        ' deleted article's row that blocks the first recoding.
        For Each n In {17090, 17092}
            p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES (@p0, 'Artículo')", "R" & n)
        Next
        For Each n In {17090, 17091, 17092}
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, 1)", "R" & n)
        Next
        ' An order line on R17090, used to check that nothing of a failed recoding is renamed.
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, numCantidad) VALUES (17090, 'P17090', 'R17090', 1)")
        Dim estados As String() = Nothing
        p.Cuando(Function(f)
                     ' This handler checks the form's Name, not its type name.
                     If f.Name <> "frmRecodificarRef" Then Return False
                     Dim hoja = M(f, "SpreadsheetControl1").ActiveWorksheet
                     ' The sheet rows i = 1 to 3 give old→new codes: R17090→R17091, R17092→R17093,
                     ' R17094→R17095.
                     For i = 1 To 3
                         ' The sheet is filled before the click is queued, so it is ready when
                         ' Recodificar runs.
                         hoja.Cells(i, 0).Value = "R" & (17088 + 2 * i)
                         hoja.Cells(i, 1).Value = "R" & (17089 + 2 * i)
                     Next
                     f.BeginInvoke(Sub()
                                       M(f, "aceRecodificar").PerformClick()
                                       ' Column 5 of each row holds the status text that the
                                       ' recoding writes.
                                       estados = {1, 2, 3}.Select(Function(i) CStr(hoja.Cells(i, 5).DisplayText)).ToArray()
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar("btnRecodificarRef")
        ' SequenceEqual checks the statuses in sheet order; on failure the message lists what was
        ' read.
        Assert.True({"No se puede Recodificar, error al actualizar la Referencia", "Referencia Recodificada", "No Existe la Referencia"}.SequenceEqual(estados), String.Join(", ", estados))
        ' R17090 is still on the article and on the order line, so a refused recoding left every
        ' table as it was.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strReferencia='R17090'")))
        Assert.Equal("R17090", p.Sql("SELECT strReferencia FROM ConPedClientes WHERE nIdConPedCliente=17090"))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Almacen1 WHERE IdArticulo='R17093'")))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strReferencia='R17093'")))
    End Sub

    ' Renombrar referencia, the same for one reference: the first new code's stock row is taken, so nothing is renamed;
    ' the second is renamed everywhere.
    <Fact>
    Public Sub UnaReferenciaQueNoSePuedeRenombrarQuedaEntera()
        ' Only R17095 has an article; R17096 has just a stock row, so renaming to R17096 must
        ' fail.
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R17095', 'Artículo 17095')")
        For Each n In {17095, 17096}
            p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES (@p0, 1, 1)", "R" & n)
        Next
        p.Sql("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, numCantidad) VALUES (17095, 'P17095', 'R17095', 1)")
        Dim nueva = ""
        p.Cuando(Function(f)
                     If f.Name <> "frmRenomRef" Then Return False
                     f.BeginInvoke(Sub()
                                       ' The first pass tries R17096 and must fail; the second
                                       ' tries R17097 and must succeed.
                                       For Each s In {"R17096", "R17097"}
                                           ' R17095 is chosen again on each pass; after a failed
                                           ' rename it still exists.
                                           Programa.Elegir(f, "slueReferencia", "strReferencia", "R17095")
                                           M(f, "txtNuevaRef").Text = s
                                           M(f, "cmdComprobarCod").PerformClick()
                                           M(f, "nbRenombrar").PerformClick()
                                           ' Each result is put in front of the earlier ones, so
                                           ' after both passes the text reads second result then
                                           ' first.
                                           nueva = CStr(p.Sql("SELECT strReferencia FROM ConPedClientes WHERE nIdConPedCliente=17095")) & nueva
                                       Next
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar("btnRenombrarRef")
        ' "R17097R17095": the first pass left the order line on R17095, the second renamed it to
        ' R17097.
        Assert.Equal("R17097R17095", nueva)
        ' The stock row and the article both moved to R17097, so the rename reached every table.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Almacen1 WHERE IdArticulo='R17097'")))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Articulos WHERE strReferencia='R17097'")))
    End Sub
End Class
