' Manages the supplier form's search grid, the side buttons that switch utility pages, the
' per-supplier filters for documents and movements, and adding or removing brands and supplier
' references. The supplier code in txtCodigo is the shared key. Every document and movement
' filter, the brand query and every insert read it, so a supplier must be loaded before those
' handlers run. Toggle buttons record their "on" state only as a LimeGreen back colour, and other
' routines read that colour back to decide which page or filter is active. Grids are built by
' objDesignerGridBand from a column design array and a SQL string.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Toggles the treasury page, index 2 of NavigationUtilidades. It first resets the sibling
    ''' buttons to the active palette's colours. If this button is not already LimeGreen, it selects
    ''' page 2, marks the button and loads the data through TesoreriaProveedor. Otherwise it returns
    ''' to page 0 and restores the palette colours. Only the "Calmness" and "Sharpness" palettes get
    ''' explicit colours; under any other palette the buttons keep their current colours.
    ''' </summary>
    Private Sub nbTesoreria_ElementClick(ByVal sender As Object, ByVal e As NavElementEventArgs) Handles nbTesoreria.ElementClick
        ' Runs on every click, whether the page is being opened or closed, so nbRemesados and
        ' nbEstado inside CtlVencimientosII1 stay hidden while this form uses that control.
        CtlVencimientosII1.nbRemesados.Visible = False
        CtlVencimientosII1.nbEstado.Visible = False

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbReferenciasProv.Appearance.BackColor = Color.WhiteSmoke
            nbReferenciasProv.Appearance.ForeColor = Color.Black
        End If

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbReferenciasProv.Appearance.BackColor = Color.Transparent
            nbReferenciasProv.Appearance.ForeColor = Color.White
        End If

        ' The LimeGreen back colour is the only record of the toggle state, so changing the
        ' highlight colour anywhere would make this test always take the "open" branch.
        If nbTesoreria.Appearance.BackColor <> Color.LimeGreen Then
            NavigationUtilidades.SelectedPageIndex = 2
            nbTesoreria.Appearance.BackColor = Color.LimeGreen
            nbTesoreria.Appearance.ForeColor = Color.Transparent
            TesoreriaProveedor()

        Else
            NavigationUtilidades.SelectedPageIndex = 0
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
                nbTesoreria.Appearance.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbTesoreria.Appearance.BackColor = Color.Transparent
                nbTesoreria.Appearance.ForeColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern for the references page, index 4. Unlike the treasury handler, the data
    ''' is loaded with CargarRefProve before the page is switched.
    ''' </summary>
    Private Sub nbReferenciasProv_ElementClick(ByVal sender As Object, ByVal e As NavElementEventArgs) Handles nbReferenciasProv.ElementClick

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
        End If

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
        End If

        If nbReferenciasProv.Appearance.BackColor <> Color.LimeGreen Then
            CargarRefProve()
            NavigationUtilidades.SelectedPageIndex = 4
            nbReferenciasProv.Appearance.BackColor = Color.LimeGreen
            nbReferenciasProv.Appearance.ForeColor = Color.Transparent
        Else
            ' Closing the page always goes back to page 0, not to the page that was open before.
            NavigationUtilidades.SelectedPageIndex = 0
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbReferenciasProv.Appearance.BackColor = Color.WhiteSmoke
                nbReferenciasProv.Appearance.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbReferenciasProv.Appearance.BackColor = Color.Transparent
                nbReferenciasProv.Appearance.ForeColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds the supplier search grid inside CtlBusquedas1. sFiltro is placed directly after the
    ''' FROM clause, so it must be empty or a complete clause that starts with WHERE. For example, "
    ''' WHERE strPais='X'" gives "... FROM  Proveedores  WHERE strPais='X' ORDER BY numCdProveedor".
    ''' </summary>
    Private Sub CargarFicheroProveedores(Optional ByVal sFiltro As String = "")
        Dim sSQL As String

        Dim DiseñoGridPro As Funciones.DiseñoGrid = Nothing

        ' Tells the shared search control which table and key field its rows come from. The
        ' double-click handler below reads the same numCdProveedor column from the focused row.
        CtlBusquedas1.sTabla = "Proveedores"
        CtlBusquedas1.sCampoCodigo = "numCdProveedor"
        CtlBusquedas1.sTipoDocumento = "Proveedores"

        sSQL = "SELECT numCdProveedor, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais," & _
            " strTelefo, strEmail, strMovil, strNotas, numCdFormaPago, strBancoPago" & _
            " FROM  Proveedores " & sFiltro & _
            " ORDER BY numCdProveedor"

        ' Each row gives a caption, a source field, a width written as text, and a data type.
        ' strNomComercial, strPais and strNotas are selected but have no row here.
        DiseñoGridPro.sDatosGridView = {{"Código", "numCdProveedor", "80", "Entero"},
                                        {"Nombre", "strNombre", "280", "Texto"},
                                        {"Domicilio", "strDomici", "150", "Texto"},
                                        {"C.P.", "strCodPos", "70", "Texto"},
                                        {"Población", "strPoblaci", "150", "Texto"},
                                        {"Provincia", "strProvinc", "100", "Texto"},
                                        {"Teléfono", "strTelefo", "90", "Texto"},
                                        {"Móvil", "strMovil", "70", "Texto"},
                                        {"E-mail", "strEmail", "150", "Texto"},
                                        {"Forma Pago", "numCdFormaPago", "200", "Entero"},
                                        {"Contacto", "strContacto", "120", "Texto"},
                                        {"Banco Pago", "strBancoPago", "95", "Texto"},
                                        {"C.I.F.", "strNif", "95", "Texto"}}
        ' bGridSoloconsulta is passed first and only then set to True. Only the first load uses
        ' whatever value the field held before; every later reload passes True.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Proveedores", DiseñoGridPro.sDatosGridView, "Listado de Proveedores", "Proveedores", sSQL, False, bGridSoloconsulta)
        bGridSoloconsulta = True


        ' Attaches lookup editors to the numCdFormaPago and strBancoPago columns; the last
        ' argument names the grid column. For banks the stored value is strIBAN and the shown text
        ' is strNomBan. These are the same two columns that EditarColumnas unlocks.
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago ORDER BY numCdFormaPago "
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, CtlBusquedas1.grdBuscarView, "numCdFormaPago", "Código", 80, "strNombre", "Forma de Pago", 150, "numCdFormaPago")
        sSQL = "SELECT numID, strNomBan, strIBAN  FROM BancosRemesas "
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, CtlBusquedas1.grdBuscarView, "strIBAN", "IBAN", 80, "strNomBan", "Banco", 150, "strBancoPago")

    End Sub

    ''' <summary>
    ''' Ignores the double click when QuitarNuloN gives 0 for the focused row's numCdProveedor
    ''' display text. Otherwise it switches to main page 1 and loads the record.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdProveedor")) = 0 Then
            Exit Sub
        End If
        NavigationMAIN.SelectedPageIndex = 1

        CargarDocumento()

    End Sub

    ''' <summary>
    ''' Unlike the double-click path, there is no zero-code check here, and the record is loaded
    ''' before the page switch.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The button caption is the only state. The exact text "Activar Modo Edición Rejilla"
        ' means editing is off and is about to be turned on; any other caption turns it off.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)

        Else
            EditarColumnas(False)

        End If
    End Sub

    ''' <summary>
    ''' Reloads with an empty filter, which drops any filter used by an earlier load.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroProveedores("")
    End Sub

    ''' <summary>
    ''' Switches editing on the whole view and on the two lookup columns only. Other columns keep
    ''' whatever AllowEdit value they were built with.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)

        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        ' Columns("...") looks the columns up by field name, so both columns must exist, which
        ' CargarFicheroProveedores ensures.
        CtlBusquedas1.grdBuscarView.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strBancoPago").OptionsColumn.AllowEdit = bEditar

    End Sub

    ''' <summary>
    ''' Each CtlDocumentosII1 handler assigns sFiltro before calling its loader, filtering the
    ''' matching header table on numCdProvedor. For supplier 25 this gives " WHERE
    ''' PreProveedores.numCdProvedor=25".
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickPreC() Handles CtlDocumentosII1.ClickPreC
        CtlDocumentosII1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaPresupuestosC()
    End Sub

    Private Sub CtlDocumentosII1_ClickPedC() Handles CtlDocumentosII1.ClickPedC
        CtlDocumentosII1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaPedidoC()
    End Sub

    Private Sub CtlDocumentosII1_ClickAlbC() Handles CtlDocumentosII1.ClickAlbC
        CtlDocumentosII1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaAlbaranC()
    End Sub

    ''' <summary>
    ''' The invoice loader is FacturaC, while the other three document types call
    ''' InicializaRejilla... methods.
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickFacC() Handles CtlDocumentosII1.ClickFacC
        CtlDocumentosII1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.FacturaC()
    End Sub

    ''' <summary>
    ''' Same pattern for CtlMovimientos1. ControlCargaMovimientos rebuilds the same four filters
    ''' when the loaded supplier changes.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreC() Handles CtlMovimientos1.ClickPreC
        CtlMovimientos1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.PresupuestoC()
    End Sub

    Private Sub CtlMovimientos1_ClickPedC() Handles CtlMovimientos1.ClickPedC
        CtlMovimientos1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.PedidoC()
    End Sub

    Private Sub CtlMovimientos1_ClickAlbC() Handles CtlMovimientos1.ClickAlbC
        CtlMovimientos1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.AlbaranC()
    End Sub

    Private Sub CtlMovimientos1_ClickFacC() Handles CtlMovimientos1.ClickFacC
        CtlMovimientos1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.FacturaC()
    End Sub

    ''' <summary>
    ''' Reapplies the current supplier's filter for whichever movement button is LimeGreen, then
    ''' reloads. If several are green, the last test wins, in the order Fac, Alb, Ped, Pre. If none
    ''' is green, sFiltro keeps whatever it held before.
    ''' </summary>
    Private Sub ControlCargaMovimientos()


        If CtlMovimientos1.nbPreC.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If

        If CtlMovimientos1.nbPedC.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If

        If CtlMovimientos1.nbAlbC.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If

        If CtlMovimientos1.nbFacC.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If

        CtlMovimientos1.CargarMovimientos()
    End Sub

    ''' <summary>
    ''' Shows or hides all six lookup buttons beside the editors as one group.
    ''' </summary>
    Private Sub EnciendeBotones(ByVal bMostrar As Boolean)
        btnFormaPago.Visible = bMostrar
        btnTransporte.Visible = bMostrar
        btnRepre.Visible = bMostrar
        btnZona.Visible = bMostrar
        btnRuta.Visible = bMostrar
        btnGrupo.Visible = bMostrar
    End Sub

    ''' <summary>
    ''' aceRentabilidad is hidden whatever bMostrar is, so this form never shows it through this
    ''' routine.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)
        nbDocumentos.Visible = bMostrar
        nbMovimientos.Visible = bMostrar
        nbTesoreria.Visible = bMostrar
        btnCondiEspDto.Visible = bMostrar
        btnContactos.Visible = bMostrar
        cmdEtiquetasTrasnporte.Visible = bMostrar
        cmdDomicilios.Visible = bMostrar
        cmdBanco.Visible = bMostrar

        CtlBarraMto.aceRentabilidad.Visible = False
    End Sub

    ''' <summary>
    ''' Adds a brand for the loaded supplier. It checks in order for a non-empty brand, then a
    ''' non-zero supplier code, and focuses the failing control. The new ID comes from
    ''' objFunciones.Contador("Marcas", "A"). After the insert, Marcas reloads the grid and clears
    ''' the entry boxes.
    ''' </summary>
    Private Sub cmdAceptarMarca_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptarMarca.Click
        Dim sInsert As String
        Dim sCampos As String
        Dim sValores As String
        Dim lID As Long

        If txtMarca.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Marca", 0, 0, 0, "", "")
            txtMarca.Focus()
            Exit Sub
        End If
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", 0, 0, 0, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If
        ' With lID 12, brand "ACME", an empty sector and supplier 25, and CaracterNoValido leaving
        ' the texts unchanged, the statement is INSERT INTO Marcas
        ' (numID,strMarca,strSector,numCdProveedor) VALUES (12,'ACME','',25).
        lID = objFunciones.Contador("Marcas", "A")
        sCampos = "numID"
        sValores = lID

        sCampos = sCampos & ",strMarca"
        ' Text values pass through CaracterNoValido and are wrapped in quotes, while the supplier
        ' code is placed unquoted as a number.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtMarca.Text) & "'"

        sCampos = sCampos & ",strSector"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtSector.Text) & "'"

        sCampos = sCampos & ",numCdProveedor"
        sValores = sValores & "," & CInt(txtCodigo.EditValue)


        sInsert = "INSERT INTO Marcas (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sInsert)

        'Cargamos la Grid de Marcas
        Marcas()
    End Sub

    ''' <summary>
    ''' Lists the loaded supplier's brands sorted by name, then resets the entry boxes and hides the
    ''' grid when the supplier has none.
    ''' </summary>
    Private Sub Marcas()
        Dim sSQL As String
        Dim DiseñoGridMarcas As Funciones.DiseñoGrid = Nothing

        sSQL = "SELECT numID, strMarca, strSector" & _
                " FROM Marcas" & _
                " WHERE numCdProveedor=" & CInt(txtCodigo.EditValue) & _
                " ORDER BY strMarca"

        DiseñoGridMarcas.sDatosGridView = {{"numID", "numID", "100", "Memo"},
                                        {"Marca", "strMarca", "100", "Memo"},
                                        {"Sector", "strSector", "100", "Memo"}}
        grdMarcas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMarcas, grdMarcasView, "Marcas", DiseñoGridMarcas.sDatosGridView, "Listado de Marcas", "Marcas", sSQL)
        ' numID stays in the data but is hidden, because grdMarcasView_KeyDown deletes brands by
        ' that value.
        grdMarcasView.Columns("numID").Visible = False

        txtMarca.Text = ""
        txtSector.Text = ""

        ' An empty result hides the whole grid rather than showing an empty one.
        If grdMarcasView.RowCount = 0 Then
            grdMarcas.Visible = False
        Else
            grdMarcas.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' On Delete, removes the focused brand after confirmation. The row is deleted in the database
    ''' by numID, and then removed from the grid locally without a reload.
    ''' </summary>
    Private Sub grdMarcasView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMarcasView.KeyDown
        If e.KeyCode = Keys.Delete Then

            If grdMarcasView.RowCount = 0 Then
                Exit Sub
            End If

            ' Only a Yes result acts; any other answer leaves both the database and the grid
            ' untouched.
            Select Case objMsgBoxVoz.Show("¿Desea Eliminar la Marca Seleccionada " & vbCrLf & grdMarcasView.GetFocusedRowCellValue("strMarca") & "?", 0, 1, 0, "", "")
                Case MsgBoxResult.Yes
                    objFunciones.ExecuteSql("DELETE FROM Marcas WHERE numID=" & CInt(grdMarcasView.GetFocusedRowCellValue("numID")))
                    grdMarcasView.DeleteSelectedRows()
                    grdMarcasView.UpdateCurrentRow()
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Opens the brand maintenance through objAuxiliares.MarcasProve; the brand grid here is not
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub cmdMarcas_Click(sender As System.Object, e As System.EventArgs) Handles cmdMarcas.Click
        objAuxiliares.MarcasProve()
    End Sub

    ''' <summary>
    ''' Adds a supplier reference after four checks in order: supplier, reference, description and a
    ''' non-zero quantity. Each failing check focuses its control and stops. A reference already
    ''' present in Proveedores_Ref is refused.
    ''' </summary>
    Private Sub cmdAceptarRefProv_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptarRefProv.Click
        Dim sInsert As String
        Dim sCampos As String
        Dim sValores As String
        Dim lID As Long
        Dim sSQL As String
        Dim Rs As DataTable

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", 0, 0, 0, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        If txtRefProv.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia de Proveedor", 0, 0, 0, "", "")
            txtRefProv.Focus()
            Exit Sub
        End If

        If txtDescriRefProv.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción", 0, 0, 0, "", "")
            txtDescriRefProv.Focus()
            Exit Sub
        End If

        If txtCantidadRefProv.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Referencias del Proveedor", 0, 0, 0, "", "")
            txtCantidadRefProv.Focus()
            Exit Sub
        End If

        ' Single quotes are doubled, so O'Brien is searched as 'O''Brien'. The lookup has no
        ' supplier condition, so a reference must be unique across all suppliers, not just this
        ' one.
        sSQL = "SELECT strRefProve FROM Proveedores_Ref WHERE strRefProve='" & Replace(txtRefProv.Text, "'", "''") & "'"
        Rs = objFunciones.LlenarDataTable(sSQL)

        If Rs.Rows.Count > 0 Then
            objMsgBoxVoz.Show("La Referencia ya Existe", 0, 0, 0, "", "")
            txtRefProv.Focus()
            Exit Sub
        End If

        lID = objFunciones.Contador("Proveedores_Ref", "A")

        sCampos = "numID"
        sValores = lID

        sCampos = sCampos & ",numCdProveedor"
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)

        sCampos = sCampos & ",strReferenciaVin"
        ' slueRef is not validated, so an empty linked reference is stored as ''.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueRef.Text), "'", "''") & "'"

        sCampos = sCampos & ",strRefProve"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtRefProv.Text), "'", "''") & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtDescriRefProv.Text), "'", "''") & "'"

        sCampos = sCampos & ",numCantidad"
        ' The quantity is converted to Single and passed through PuntosXComas before being written
        ' as an unquoted numeric literal.
        sValores = sValores & "," & objFunciones.PuntosXComas(CSng(txtCantidadRefProv.EditValue))

        sInsert = "INSERT INTO Proveedores_Ref (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sInsert)
        ' The grid is reloaded first and then the entry fields are cleared through BorrarRefProv.
        CargarRefProve()
        BorrarRefProv()
    End Sub
End Class
