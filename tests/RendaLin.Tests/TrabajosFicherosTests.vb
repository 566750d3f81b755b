' Creates, edits and deletes records in the files windows (customers, suppliers, carriers,
' warehouses, the Auxiliares tables and special prices) through the shared Programa fixture and
' reads the outcome back with SQL. Alta is the common path: it registers four Cuando steps (Nuevo,
' filling, Validar, close), each limited to the named window, presses the ribbon item, waits for
' the steps and returns the messages and errors for assert texts. Pulsar picks a maintenance-bar
' element or a visible button found by Opcion; Rellenado and Cerrar turn actions into True so they
' can end step predicates. Other tests use EnVentana or their own Cuando chains.
Imports System.Data.SqlClient
Imports RendaLin.Suite.II

' Jobs of the files items (customers, suppliers, articles, the Auxiliares tables), checked on the database:
' a record made with the window's own bar lands in its table (carriers 10080-10089).
<Collection("Programa")>
Public Class TrabajosFicherosTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' The visible bar option (a button) with that text.
    Private Shared Function Opcion(raiz As Control, sTexto As String) As Button
        ' A depth-first search over the child controls; it returns the first visible Button whose
        ' text matches exactly, or Nothing when none does.
        For Each c As Control In raiz.Controls
            If TypeOf c Is Button AndAlso c.Visible AndAlso c.Text = sTexto Then Return CType(c, Button)
            Dim b = Opcion(c, sTexto)
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    ' Clicks the ribbon item; in its window, one step each: Nuevo, the fields (once the window is in its
    ' new-record mode), Validar, close.
    Private Function Alta(sBoton As String, sVentana As String, sBarra As String, rellenar As Action(Of Form)) As String
        ' Without a bar name, a visible "Validar" button counts as new-record mode; with one, the
        ' bar's ModoBarra must read "ALTAS".
        Dim enAlta = Function(f As Form) If(sBarra = "", Opcion(f, "Validar") IsNot Nothing, CallByName(Programa.Buscar(Of Control)(f, sBarra), "ModoBarra", CallType.Get) = "ALTAS")
        ' The order matters: Nuevo, then filling only once the window reports new-record mode,
        ' then Validar, then closing.
        Dim pasos As New List(Of Func(Of Form, Boolean)) From {
            Function(f) Pulsar(f, sBarra, "Nuevo"),
            Function(f) enAlta(f) AndAlso Rellenado(f, rellenar),
            Function(f) Pulsar(f, sBarra, "Validar"),
            Function(f) Cerrar(f)}
        For Each paso In pasos
            ' Each step acts only on a form whose type name is sVentana, so other windows opened
            ' on the way are ignored.
            p.Cuando(Function(f) f.GetType().Name = sVentana AndAlso paso(f))
        Next
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick())
            Dim bHechos As Boolean = p.EsperarPasos()
            ' Messages and errors are joined into one text that serves as the assert message and
            ' as the return value.
            Dim sInfo As String = String.Join(" | ", p.Mensajes) & vbLf & String.Join(vbLf, p.Errores)
            Assert.True(bHechos, sVentana & " no terminó. " & sInfo)
            Return sInfo
        Finally
            ' Recoger runs even when the assert fails, so the next test starts from the fixture's
            ' cleanup.
            p.Recoger()
        End Try
    End Function

    Private Shared Function Pulsar(f As Form, sBarra As String, sTexto As String) As Boolean
        ' In a maintenance bar the option itself (its element aceAltas/aceValidar), else the button with that text.
        If sBarra <> "" Then
            ' "Nuevo" maps to aceAltas; any other text becomes "ace" plus the text, so "Validar"
            ' reads aceValidar.
            Dim el As Object = CallByName(Programa.Buscar(Of Control)(f, sBarra), If(sTexto = "Nuevo", "aceAltas", "ace" & sTexto), CallType.Get)
            f.BeginInvoke(Sub() el.PerformClick())
        Else
            ' If Opcion finds no such button, the posted call throws NullReferenceException.
            f.BeginInvoke(Sub() Opcion(f, sTexto).PerformClick())
        End If
        Return True
    End Function

    Private Shared Function Rellenado(f As Form, rellenar As Action(Of Form)) As Boolean
        ' Runs the caller's filling action and returns True, so it can end an AndAlso chain inside
        ' a step.
        rellenar(f)
        Return True
    End Function

    Private Shared Function Cerrar(f As Form) As Boolean
        ' Returns True after closing, so "condition AndAlso Cerrar(f)" closes the form only once
        ' the condition holds.
        f.Close()
        Return True
    End Function

    Private Shared Sub Poner(f As Form, sCampo As String, valor As Object)
        ' The CType throws InvalidCastException if the named control is not a BaseEdit.
        CType(Programa.Buscar(Of Control)(f, sCampo), DevExpress.XtraEditors.BaseEdit).EditValue = valor
    End Sub

    <Fact>
    Public Sub UnAlmacenNuevoSeGrabaEnAlmacenes()
        ' A warehouse with no maintenance bar: the empty bar name makes Alta use the Nuevo and
        ' Validar buttons.
        Alta("btnAlmacenes", "frmAuxiliar", "", Sub(f) Poner(f, "txtNombreAlma", "Almacén de pruebas"))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Almacenes WHERE strNomAlmacen=@p0", "Almacén de pruebas")))
    End Sub

    <Fact>
    Public Sub UnClienteNuevoSeGrabaEnClientes()
        ' The fields that the window requires (its validation rules), the lookups with code 1.
        Dim sInfo = Alta("btnClientes", "frmClientes", "CtlBarraMto",
             Sub(f)
                 ' Zip pairs each field name with its value by position.
                 For Each c In {"txtNombre", "txtCif", "txtDomicilio", "txtCodPos", "txtPoblacion", "txtProvincia"}.Zip(
                               {"Cliente de pruebas", "B12345678", "Calle Mayor 1", "28001", "Madrid", "Madrid"}, Function(a, b) {a, b})
                     Poner(f, c(0), c(1))
                 Next
                 ' Every lookup gets code 1, and so does txtTarifa.
                 For Each sCampo In {"slueTipoIva", "slueFormaPago", "slueTransportista", "slueRepresentante", "slueAlmacen", "txtTarifa"}
                     Poner(f, sCampo, 1)
                 Next
             End Sub)
        ' On failure, the message adds the table's row count and its highest name to Alta's
        ' messages.
        Assert.True(1 = CInt(p.Sql("SELECT COUNT(*) FROM Clientes WHERE strNombre=@p0", "Cliente de pruebas")), sInfo & " n=" & CStr(p.Sql("SELECT COUNT(*) FROM Clientes")) & " " & Convert.ToString(p.Sql("SELECT MAX(strNombre) FROM Clientes")))
    End Sub

    <Fact>
    Public Sub UnProveedorNuevoSeGrabaConSuDomicilioSinErrorSql()
        ' n0 limits the check below to messages raised by this test.
        Dim n0 = p.Mensajes.Count
        Dim sInfo = Alta("btnProveedores", "frmProveedores", "CtlBarraMto",
             Sub(f)
                 For Each c In {"txtCodigo", "txtNombre", "txtCif", "txtDomicilio", "txtCodPos", "txtPoblacion", "txtProvincia", "txtFax"}.Zip(
                               {"10010", "Proveedor 10010", "B10010000", "Calle 10010", "28010", "Madrid", "Madrid", "910010010"}, Function(a, b) {a, b})
                     Poner(f, c(0), c(1))
                 Next
                 For Each sCampo In {"slueTipoIva", "slueFormaPago", "slueTransportista", "slueRepresentante"}
                     Poner(f, sCampo, 1)
                 Next
             End Sub)
        ' The fax typed on the card must be saved in DomRecoProv under supplier 10010.
        Assert.True("910010010" = Convert.ToString(p.Sql("SELECT strFax FROM DomRecoProv WHERE numIdProve=10010")), sInfo)
        ' Fails if any new message mentions SQL or a column.
        Assert.DoesNotContain(p.Mensajes.Skip(n0), Function(m) m.Contains("SQL") OrElse m.Contains("column"))
    End Sub

    ' A supplier being added while another window asks for supplier 10020 (a note's Ficha button, or a double-click on a
    ' supplier's code): the card is refused with a message; back in it, the new supplier keeps its own code and is saved.
    <Fact>
    Public Sub UnProveedorEnAltaNoTomaElCodigoDeOtraVentana()
        ' Supplier 10020 exists before the test; the new supplier is 10021.
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (10020, 'Proveedor 10020')")
        Dim sCodigo = ""
        p.EnVentana(Of frmProveedores)("btnProveedores", Sub(f)
                                                             f.CtlBarraMto.aceAltas.PerformClick()
                                                             For Each c In {"txtCodigo", "txtNombre", "txtCif", "txtDomicilio", "txtCodPos", "txtPoblacion", "txtProvincia"}.Zip(
                                                                           {"10021", "Proveedor 10021", "B10021000", "Calle 10021", "28021", "Madrid", "Madrid"}, Function(a, b) {a, b})
                                                                 Poner(f, c(0), c(1))
                                                             Next
                                                             For Each sCampo In {"slueTipoIva", "slueFormaPago", "slueTransportista", "slueRepresentante"}
                                                                 Poner(f, sCampo, 1)
                                                             Next
                                                             ' The customers' window in front; from there supplier 10020 is asked for.
                                                             p.Principal.RibbonControl1.Items("btnClientes").PerformClick()
                                                             ' The requested code 10020 goes in the shared search
                                                             ' field before AbrirProveedores is called with the
                                                             ' supplier window being filled.
                                                             Funciones.clsFunciones.sItemBuscarKeyDown = "10020"
                                                             AbrirProveedores(f, True)
                                                             ' The user goes back to the supplier being added.
                                                             f.Activate()
                                                             ' DoEvents lets the activation messages run before
                                                             ' txtCodigo is read.
                                                             Application.DoEvents()
                                                             ' The code shown after going back is kept only for
                                                             ' the failure text.
                                                             sCodigo = CStr(Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "txtCodigo").EditValue)
                                                             f.CtlBarraMto.aceValidar.PerformClick()
                                                         End Sub)
        ' Supplier 10020 must keep its name, and 10021 must be saved under its own code.
        Assert.Equal("Proveedor 10020", p.Sql("SELECT strNombre FROM Proveedores WHERE numCdProveedor=10020"))
        Assert.True("Proveedor 10021" = Convert.ToString(p.Sql("SELECT strNombre FROM Proveedores WHERE numCdProveedor=10021")), sCodigo & " " & String.Join(" | ", p.Mensajes))
    End Sub

    ' The supplier card with "Cuenta Editable" ticked: its account box takes what the user types; unticked, it does
    ' not.
    <Fact>
    Public Sub LaCuentaEditableDeUnProveedorSeEscribe()
        Dim bEscribe As New List(Of Boolean)
        p.EnVentana(Of frmProveedores)("btnProveedores", Sub(f)
                                                             Dim cta = Programa.Buscar(Of DevExpress.XtraEditors.TextEdit)(f, "txtCtaContable")
                                                             For Each b In {True, False}
                                                                 Programa.Buscar(Of DevExpress.XtraEditors.CheckEdit)(f, "chkCuentaEditable").Checked = b
                                                                 ' A box counts as writable only when it is enabled
                                                                 ' and not read-only; the loop checks ticked first,
                                                                 ' then unticked.
                                                                 bEscribe.Add(cta.Enabled AndAlso Not cta.Properties.ReadOnly)
                                                             Next
                                                         End Sub)
        Assert.Equal({True, False}, bEscribe.ToArray())
    End Sub

    ' The supplier's references (nbReferenciasProv): a quantity cleared in the grid is saved as 0, and one changed
    ' is saved as typed.
    <Fact>
    Public Sub LaCantidadBorradaDeUnaReferenciaDelProveedorSeGuardaACero()
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (10025, 'Proveedor 10025')")
        For Each n In {10025, 10026}
            ' Two references of supplier 10025, each with quantity 4.
            p.Sql("INSERT INTO Proveedores_Ref (numID, numCdProveedor, strRefProve, strDescripcion, numCantidad) VALUES (@p0, 10025, @p1, 'Ref', 4)", n, "P" & n)
        Next
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(frmProveedores) Then Return False
                     Dim b = Programa.Buscar(Of ctlBusquedas)(f, "CtlBusquedas1")
                     ' Focuses the search row whose first column holds 10025 before the
                     ' double-click opens the card.
                     b.grdBuscarView.FocusedRowHandle = b.grdBuscarView.LocateByValue(b.grdBuscarView.Columns(0).FieldName, "10025")
                     Programa.DobleClic(b.grdBuscar)
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     Dim fp = TryCast(f, frmProveedores)
                     ' Declines until the card shows supplier 10025.
                     If fp Is Nothing OrElse CStr(Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "txtCodigo").EditValue) <> "10025" Then Return False
                     fp.nbReferenciasProv.PerformClick()
                     Dim v = fp.grdRefProveView
                     ' DBNull.Value clears the cell, as an emptied quantity would.
                     v.SetRowCellValue(v.LocateByValue("numID", 10025), "numCantidad", DBNull.Value)
                     v.SetRowCellValue(v.LocateByValue("numID", 10026), "numCantidad", 2.5)
                     Return Cerrar(f)
                 End Function)
        p.Pulsar("btnProveedores")
        ' Reads each quantity back by numID; the expected values are 0 and 2.5 in that order.
        Dim valores = {10025, 10026}.Select(Function(n) CDbl(p.Sql("SELECT numCantidad FROM Proveedores_Ref WHERE numID=@p0", n))).ToArray()
        Assert.True({0.0, 2.5}.SequenceEqual(valores), String.Join(", ", valores) & " " & String.Join(" | ", p.Mensajes))
    End Sub

    ' Each table of Auxiliares.frmAuxiliar opened from the ribbon: a cell changed in the grid and the Delete key
    ' reach that row alone (the key that ColClavePrincipal finds). FormasPago and TiposIva are left out: their
    ' branches of frmAuxiliar belong to another job.
    <Fact>
    Public Sub CadaTablaAuxiliarCambiaYBorraSoloSuFila()
        Dim tablas = {({"btnAlmacenes", "Almacenes", "numCdAlmacen", "strNomAlmacen"}), ({"btnCodPostal", "CodPos", "numId", "strPoblaci"}),
            ({"btnClasificacion", "ClasificaCli", "numCdClasifica", "strNombre"}), ({"btnGrupos", "Grupos", "numCdGrupo", "strNombre"}),
            ({"btnSeriesFac", "SeriesCli", "sIdSerie", "strDescripcion"}), ({"btnTiposClientes", "TiposCliPro", "numCdTipoCliPro", "strNombre"}),
            ({"btnTecnicos", "Tecnicos", "numCdTecnico", "strDescripcion"}), ({"btnUndMedida", "UndMedida", "numCodigo", "strNombre"}),
            ({"btnRutas", "Rutas", "numCdRuta", "strNombre"}), ({"btnZonas", "Zonas", "numCdZona", "strNombre"}),
            ({"btnPartEstad", "PartEstad", "strCdPartEstad", "strDescripcion"}), ({"btnCoef", "Coeficientes", "numDia", "numCoef"}),
            ({"btnSubFamilias", "SubFamilias", "strCdSubFamilia", "strDescripcion"}), ({"btnFamilias", "Familias", "strCdFamilia", "strDescripcion"}),
            ({"btnGruposRef", "GrupoRef", "strCdGrupoRef", "strDescripcion"}), ({"btnSubGruposRef", "SubGrupoRef", "strCdSubGrupoRef", "strDescripcion"}),
            ({"btnCtasContables", "SubCuentas", "strCodigo", "strTitulo"}), ({"btnCajas", "Cajas", "numCodigo", "strNombre"}),
            ({"btnCentroAdmin", "FE_CentrosAdmin", "numId", "strNombre"}), ({"btnEventos", "Eventos", "nCdEvento", "sNombreEvento"}),
            ({"btnCategorias", "Categorias", "numCodigo", "strNombre"}), ({"btnConcepVaca", "Asistencias", "nCd", "sNombre"})}
        ' Each array is: ribbon item, table, key column and value column.
        For Each t In tablas
            ' Three rows: the first is changed, the second deleted, the third stays as it was.
            Dim claves As Object() = If(t(1) = "SeriesCli", {"U", "V", "W"}, If(t(2).StartsWith("str"), {"E10001", "E10002", "E10003"}, New Object() {10001, 10002, 10003}))
            ' Coeficientes is the one table here whose value column is numeric, so it takes
            ' numbers where the others take text.
            Dim bNumero = t(3) = "numCoef"
            For i = 0 To 2
                ' Row values are "Fila 0" to "Fila 2", or 1 to 3 for the numeric column.
                p.Sql("INSERT INTO " & t(1) & " (" & t(2) & ", " & t(3) & ") VALUES (@p0, @p1)", claves(i), If(bNumero, CObj(i + 1), "Fila " & i))
            Next
            ' For Almacenes, a table named after the second key, Almacen10002, is created before
            ' that row is deleted.
            If t(1) = "Almacenes" Then p.Sql("CREATE TABLE Almacen10002 (IdArticulo int)")
            Dim vista = Function(f As Form) CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "GridControl").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Returns the row handle whose key, compared as text, equals k, or -1 when no row has
            ' it.
            Dim fila = Function(v As DevExpress.XtraGrid.Views.Grid.GridView, k As Object) Array.IndexOf(Enumerable.Range(0, v.RowCount).Select(Function(h) CStr(v.GetRowCellValue(h, t(2)))).ToArray(), CStr(k))
            p.Cuando(Function(f)
                         If f.GetType().Name <> "frmAuxiliar" Then Return False
                         Dim v = vista(f)
                         ' First key's row changed: 7.5 for the numeric column, "Cambiada" for the
                         ' others.
                         v.SetRowCellValue(fila(v, claves(0)), t(3), If(bNumero, CObj(7.5), "Cambiada"))
                         v.FocusedRowHandle = fila(v, claves(1))
                         ' The Delete key is sent to the DataGridView inside the control named
                         ' GridControl, with the second key's row focused.
                         Programa.Teclear(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "GridControl").Controls.OfType(Of DataGridView)().First(), "", Keys.Delete)
                         Return True
                     End Function)
            ' Closes the window only once the deleted row has left the grid.
            p.Cuando(Function(f) f.GetType().Name = "frmAuxiliar" AndAlso fila(vista(f), claves(1)) < 0 AndAlso Cerrar(f))
            p.Pulsar(t(0))
            ' Each key's value as text; the deleted row yields an empty string.
            Dim valores = claves.Select(Function(k) Convert.ToString(p.Sql("SELECT " & t(3) & " FROM " & t(1) & " WHERE " & t(2) & "=@p0", k))).ToArray()
            ' Expected: the changed value, nothing for the deleted row, and the third row
            ' untouched ("3" or "Fila 2").
            Assert.True({If(bNumero, "7.5", "Cambiada"), "", If(bNumero, "3", "Fila 2")}.SequenceEqual(valores), t(1) & ": " & String.Join(", ", valores) & " " & String.Join(" | ", p.Mensajes))
            ' Removes the two remaining rows so the next pass and later runs start clean.
            p.Sql("DELETE FROM " & t(1) & " WHERE " & t(2) & " IN (@p0, @p1)", claves(0), claves(2))
        Next
    End Sub

    ' Transportistas: two carriers saved and then changed, each with its own account 624... in SubCuentas.
    <Fact>
    Public Sub DosTransportistasCambiadosTienenSuCuenta()
        p.EnVentana(Of frmTransportistas)("btnTransportistas", Sub(f)
                                                                 ' Each carrier is saved, then edited and saved again
                                                                 ' with a new name.
                                                                 For Each n In {10080, 10081}
                                                                     f.CtlBarraMto.aceAltas.PerformClick()
                                                                     For Each c In {"txtNombre", "txtCif", "txtDomicilio", "txtCodPos", "txtPoblacion", "txtProvincia"}.Zip({"Transportes " & n, "B" & n, "Calle " & n, "46001", "Valencia", "Valencia"}, Function(a, b) {a, b})
                                                                         Poner(f, c(0), c(1))
                                                                     Next
                                                                     ' The code is set after the other fields.
                                                                     Poner(f, "txtCodigo", n)
                                                                     f.CtlBarraMto.aceValidar.PerformClick()
                                                                     f.CtlBarraMto.aceEditar.PerformClick()
                                                                     Poner(f, "txtNombre", "Cambiado " & n)
                                                                     f.CtlBarraMto.aceValidar.PerformClick()
                                                                 Next
                                                             End Sub)
        ' Any message raised during the saves or edits fails the test and is listed.
        Assert.True(p.Mensajes.Count = 0, String.Join(" | ", p.Mensajes))
        ' Each carrier's account is 624 followed by its code, so 10080 gives 62410080; its title
        ' must follow the changed name.
        Assert.Equal("Cambiado 10080", p.Sql("SELECT strTitulo FROM SubCuentas WHERE strCodigo='62410080'"))
        Assert.Equal("Cambiado 10081", p.Sql("SELECT strTitulo FROM SubCuentas WHERE strCodigo='62410081'"))
    End Sub

    ' Precios y descuentos especiales (btnCondiEspDto) of a customer's and of a supplier's card: OK with nothing chosen
    ' is refused; a reference added there and then changed in its grid keeps its new price and discount.
    <Fact>
    Public Sub UnPrecioEspecialCambiadoEnLaRejillaSeGraba()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (36201, 'Cliente 36201')")
        p.Sql("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (36202, 'Proveedor 36202')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R36201', 'Artículo 36201')")
        For Each t In {({"btnClientes", "frmClientes", "Cliente", "36201"}), ({"btnProveedores", "frmProveedores", "Proveedor", "36202"})}
            ' Messages are cleared on each pass, so the final assert sees only this card's
            ' messages.
            p.Mensajes.Clear()
            ' The card: its row double-clicked in the search list, then the button once the record is shown.
            p.Cuando(Function(f)
                         If f.GetType().Name <> t(1) Then Return False
                         Dim b = Programa.Buscar(Of ctlBusquedas)(f, "CtlBusquedas1")
                         b.grdBuscarView.FocusedRowHandle = b.grdBuscarView.LocateByValue(b.grdBuscarView.Columns(0).FieldName, t(3))
                         Programa.DobleClic(b.grdBuscar)
                         Return True
                     End Function)
            p.Cuando(Function(f)
                         ' Waits until the card shows its record, which makes btnCondiEspDto
                         ' visible.
                         If f.GetType().Name <> t(1) OrElse Not Programa.Buscar(Of Control)(f, "btnCondiEspDto").Visible Then Return False
                         Programa.Clic(f, "btnCondiEspDto")
                         Return True
                     End Function)
            ' In the window: OK with nothing chosen; the reference at price 5 added; its price and discount changed.
            Dim pasos As New List(Of Func(Of frmDtoPrecioEspecial, Boolean)) From {
                Function(d)
                    Programa.Clic(d, "btnAceptar")
                    Return True
                End Function,
                Function(d)
                    ' Waits for the refusal message before choosing the reference.
                    If p.Mensajes.Count = 0 Then Return False
                    Programa.Elegir(d, "slueRef", "strReferencia", "R36201")
                    d.txtPrecio.EditValue = 5
                    Programa.Clic(d, "btnAceptar")
                    Return True
                End Function,
                Function(d)
                    ' Waits until the added reference is in the grid before changing its price to
                    ' 7.5 and its discount to 12.
                    If d.GridDetallesView.RowCount = 0 Then Return False
                    d.GridDetallesView.SetRowCellValue(0, "numPrecio", 7.5)
                    d.GridDetallesView.SetRowCellValue(0, "numDtoReal", 12.0)
                    Return Cerrar(d)
                End Function}
            For Each paso In pasos
                p.Cuando(Function(f) TypeOf f Is frmDtoPrecioEspecial AndAlso paso(CType(f, frmDtoPrecioEspecial)))
            Next
            p.Pulsar(t(0))
            ' Reads the saved price and discount by the card's code and its type, "Cliente" or
            ' "Proveedor".
            Dim valores = {"numPrecio", "numDtoReal"}.Select(Function(c) CDbl(p.Sql("SELECT " & c & " FROM DtosEspeciales WHERE numCodigo=@p0 AND sTipo=@p1", CInt(t(3)), t(2)))).ToArray()
            Assert.True({7.5, 12.0}.SequenceEqual(valores), t(2) & ": " & String.Join(", ", valores) & " " & String.Join(" | ", p.Mensajes))
            ' The refusal must be the only message of the pass.
            Assert.Equal({"Seleccione una Referencia ó SubFamilia"}, p.Mensajes.ToArray())
        Next
    End Sub
End Class
