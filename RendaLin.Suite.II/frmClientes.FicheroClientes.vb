' Part of the client form. It drives the side bar and the client search grid. The Treasury and
' Articles bar buttons act as toggles: a LimeGreen back colour marks a button as open, and
' clicking switches NavigationUtilidades between that button's page and page 0 while loading that
' page's data. CargarFicheroClientes builds the client SQL, binds the result to the grid in
' CtlBusquedas1 and attaches lookup editors, and the search control's events open a client, reload
' the grid or switch it into edit mode. The document and movement controls are filtered by the
' client code read from txtCodigo, so a client must be loaded before their buttons give meaningful
' rows.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Menu
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.DXperience.Demos
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Base
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports Funciones

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only the "Calmness" and "Sharpness" palettes get explicit colours here, so the other buttons
    ''' are reset to neutral only under those two palettes. nbEvaluacion and nbSaldoPend are not
    ''' touched.
    ''' </summary>
    Private Sub nbTesoreria_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTesoreria.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black

            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black

            nbArticulos.Appearance.BackColor = Color.WhiteSmoke
            nbArticulos.Appearance.ForeColor = Color.Black

            nbContratos.Appearance.BackColor = Color.WhiteSmoke
            nbContratos.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White

            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White

            nbArticulos.Appearance.BackColor = Color.Transparent
            nbArticulos.Appearance.ForeColor = Color.White

            nbContratos.Appearance.BackColor = Color.Transparent
            nbContratos.Appearance.ForeColor = Color.White

        End If

        ' The back colour is the toggle state. Any colour other than LimeGreen means closed, so
        ' open page 2 and mark it green; otherwise return to page 0 and restore the palette's
        ' neutral colours.
        If nbTesoreria.Appearance.BackColor <> Color.LimeGreen Then

            NavigationUtilidades.SelectedPageIndex = 2

            nbTesoreria.Appearance.BackColor = Color.LimeGreen
            ' The transparent fore colour hides the caption text while the button is highlighted.
            nbTesoreria.Appearance.ForeColor = Color.Transparent

            ' TesoreriaCliente runs after the page switch, so it fills the page that has just
            ' become visible.
            TesoreriaCliente()

        Else

            NavigationUtilidades.SelectedPageIndex = 0

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
                nbTesoreria.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbTesoreria.Appearance.BackColor = Color.Transparent
                nbTesoreria.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle pattern as the Treasury button, using page 4. The Articles page is reloaded
    ''' every time it is opened, not only the first time.
    ''' </summary>
    Private Sub nbArticulos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbArticulos.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black

            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black

            nbContratos.Appearance.BackColor = Color.WhiteSmoke
            nbContratos.Appearance.ForeColor = Color.Black

            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White

            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White

            nbContratos.Appearance.BackColor = Color.Transparent
            nbContratos.Appearance.ForeColor = Color.White

            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White

        End If
        If nbArticulos.Appearance.BackColor <> Color.LimeGreen Then

            NavigationUtilidades.SelectedPageIndex = 4

            ' CargarArti loads the page before the two lookup editors are filled. Each objSlueGrid
            ' call is passed a view and its editor: one pair for warehouses and one for
            ' references.
            CargarArti()

            Call objSlueGrid.CargarAlmacen(slueAlmacen_ArtiView, slueAlmacen_Arti)
            Call objSlueGrid.CargarReferencias(slueRef_ArtiView, slueRef_Arti)

            nbArticulos.Appearance.BackColor = Color.LimeGreen
            nbArticulos.Appearance.ForeColor = Color.Transparent

        Else

            NavigationUtilidades.SelectedPageIndex = 0

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbArticulos.Appearance.BackColor = Color.WhiteSmoke
                nbArticulos.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbArticulos.Appearance.BackColor = Color.Transparent
                nbArticulos.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' sFiltro is inserted verbatim between "FROM Clientes" and "ORDER BY", so callers must pass
    ''' either an empty string or a complete clause that starts with WHERE. The user configuration
    ''' can override it entirely, as the branches below show.
    ''' </summary>
    Private Sub CargarFicheroClientes(Optional ByVal sFiltro As String = "")
        Dim strSQL As String
        Dim struDiseñoGrid As New DiseñoGrid
        Dim dtGrid As DataTable
        '************************************************************************************************************************************
        'Nombre de la Tabla
        CtlBusquedas1.sTabla = "Clientes"
        CtlBusquedas1.sTipoDocumento = "Clientes"
        CtlBusquedas1.sCampoCodigo = "numCdCliente"

        '************************************************************************************************************************************
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            Dim iCodigoRepre As Long
            ' When the user is limited to their own documents, the representative code linked to
            ' the current user number is looked up. The list then keeps only that representative's
            ' clients, and sFiltro is ignored in this branch.
            iCodigoRepre = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum)

            strSQL = "SELECT numCdCliente, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail, numTarifa, numCdAlmacen, strNotas, strUltvisita, fecFechaAl, numCdFormaPago, numCdRepresentante, numCdZona, numCdClasifica, numCdTipoCliente, bolDtoFamilia, bolDtoSubFamilia, bolConEspDes, bolConEspPre, strBancoCobro FROM Clientes WHERE numCdRepresentante=" & iCodigoRepre & " ORDER BY numCdCliente"
        Else
            strSQL = "Select numCdCliente, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail, numTarifa, numCdAlmacen, strNotas, strUltvisita, fecFechaAl, numCdFormaPago, numCdRepresentante, numCdZona, numCdClasifica, numCdTipoCliente, bolDtoFamilia, bolDtoSubFamilia, bolConEspDes, bolConEspPre, strBancoCobro FROM Clientes " & sFiltro & " ORDER BY numCdCliente"
        End If


        ' An assigned client replaces either query above with a single-client SELECT *. For
        ' example, ClienteAsignado = 15 gives "Select * FROM Clientes WHERE numCdCliente=15". Zero
        ' means no assignment.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            strSQL = "Select * FROM Clientes WHERE numCdCliente=" & objConfiguracion.struConfiUsuarios.ClienteAsignado
        End If

        '************************************************************************************************************************************
        'Campos
        struDiseñoGrid.sDatosGridView = {{"Código", "numCdCliente", "80", "Entero"},
                                         {"Nombre", "strNombre", "250", "Texto"},
                                         {"Domicilio", "strDomici", "95", "Texto"},
                                         {"C.P.", "strCodPos", "70", "Texto"},
                                         {"Población", "strPoblaci", "95", "Texto"},
                                         {"Provincia", "strProvinc", "95", "Texto"},
                                         {"Teléfono", "strTelefo", "70", "Texto"},
                                         {"Móvil", "strMovil", "70", "Texto"},
                                         {"E-mail", "strEmail", "95", "Texto"},
                                         {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                         {"Representante", "numCdRepresentante", "150", "Entero"},
                                         {"Zona", "numCdZona", "150", "Entero"},
                                         {"Nombre Comercial", "strNomComercial", "160", "Texto"},
                                         {"Contacto", "strContacto", "95", "Texto"},
                                         {"C.I.F.", "strNif", "95", "Texto"},
                                         {"Tarifa", "numTarifa", "70", "Entero"},
                                         {"País", "strPais", "100", "Texto"},
                                         {"Almacen", "numCdAlmacen", "150", "Entero"},
                                         {"F. Alta", "fecFechaAl", "95", "Fecha"},
                                         {"Clasificación", "numCdClasifica", "150", "Entero"},
                                         {"Tipo Cliente", "numCdTipoCliente", "150", "Entero"},
                                         {"Banco Cobro", "strBancoCobro", "150", "Texto"},
                                         {"Dto. Familia", "bolDtoFamilia", "95", "CheckBox"},
                                         {"Dto. SubFamilia", "bolDtoSubFamilia", "120", "CheckBox"},
                                         {"Dto. Especiales", "bolConEspDes", "120", "CheckBox"},
                                         {"Precios Especiales", "bolConEspPre", "130", "CheckBox"}}

        ' Each row of sDatosGridView is caption, field, width and editor type. CrearColumnasGrid
        ' receives these rows together with the SQL and returns the DataTable that is bound as the
        ' grid's data source. bGridSoloconsulta is passed before it is set below, so only the
        ' first load uses its earlier value and every later reload passes True.
        dtGrid = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Clientes", struDiseñoGrid.sDatosGridView, "Listado de Clientes", "Clientes", strSQL, False, bGridSoloconsulta, False, False, False)
        CtlBusquedas1.grdBuscar.DataSource = dtGrid

        bGridSoloconsulta = True

        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' In each lookup call, the first field is the value column, the next name is the display
        ' column, and the last argument is the grid column that receives the editor. These calls
        ' must follow the grid build above, because they target columns it creates.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numCdFormaPago, strNombre FROM FormasPago ORDER BY numCdFormaPago "
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "numCdFormaPago", "Código", 80, "strNombre", "Forma de Pago", 150, "numCdFormaPago")
        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "numCdRepresentante", "Código", 80, "strNombre", "Representantes", 150, "numCdRepresentante")

        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numCdZona, strNombre FROM Zonas ORDER BY numCdZona "
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "numCdZona", "Código", 80, "strNombre", "Zonas", 150, "numCdZona")

        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numCdClasifica, strNombre FROM ClasificaCli ORDER BY numCdClasifica "
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "numCdClasifica", "Código", 80, "strNombre", "Clasificación", 150, "numCdClasifica")

        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numCdTipoCliPro, strNombre FROM TiposCliPro ORDER BY numCdTipoCliPro "
        ' The lookup's value column is numCdTipoCliPro but it is attached to the grid column
        ' numCdTipoCliente, so the two names do not have to match.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "numCdTipoCliPro", "Código", 80, "strNombre", "Tipos Cliente", 150, "numCdTipoCliente")

        '************************************************************************************************************************************
        'Carga los slues del grid si los hubiera.... solocar otro vez con los campos necesarios
        strSQL = "Select numID, strNomBan, strIBAN  FROM BancosRemesas "
        ' Unlike the other lookups, the key passed is strIBAN rather than the table's numID. The
        ' column strBancoCobro is therefore matched against IBAN text and shown with the bank
        ' name.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, CtlBusquedas1.grdBuscarView, "strIBAN", "IBAN", 80, "strNomBan", "Banco", 150, "strBancoCobro")

    End Sub

    ''' <summary>
    ''' The display text of the focused row's code goes through QuitarNuloN. A result of 0, from an
    ''' empty or non-client row, exits before the page changes, so the detail page never opens
    ''' without a client.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick

        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdCliente")) = 0 Then Exit Sub

        NavigationMAIN.SelectedPageIndex = 1

        CargarDocumento()

    End Sub

    ''' <summary>
    ''' Unlike the double-click handler, there is no zero-code check here. The document is also
    ''' loaded before switching to page 1 rather than after.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' The mode is chosen from the button caption text, which must match exactly to turn editing
    ''' on. Any other caption turns editing off. The caption itself is not changed here.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
            Exit Sub
        End If

        EditarColumnas(False)

    End Sub

    ''' <summary>
    ''' Reloads with no extra filter. The representative and assigned-client restrictions inside
    ''' CargarFicheroClientes still apply.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroClientes("")
    End Sub

    ''' <summary>
    ''' Toggles the view-wide Editable flag together with AllowEdit on 15 named columns. Columns not
    ''' listed keep whatever AllowEdit they already had. Columns(name) needs every one of these
    ''' columns to exist, so the grid must have been built by CargarFicheroClientes first.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdAlmacen").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("bolDtoFamilia").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("bolDtoSubFamilia").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("bolConEspDes").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("bolConEspPre").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strBancoCobro").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdTipoCliente").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdClasifica").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdZona").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdRepresentante").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTelefo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMovil").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strNomComercial").OptionsColumn.AllowEdit = bEditar


    End Sub

    ''' <summary>
    ''' Reads txtCodigo with the invariant culture. AllowDecimalPoint lets "15.0" parse as 15, but a
    ''' value with a non-zero fraction such as "15.5", an empty box or Nothing fails and leaves 0.
    ''' The result is a Long, so the filters built from it contain only digits.
    ''' </summary>
    Private Function CodigoClienteActual() As Long
        Dim iCodigo As Long
        Long.TryParse(Convert.ToString(txtCodigo.EditValue, System.Globalization.CultureInfo.InvariantCulture), System.Globalization.NumberStyles.Integer Or System.Globalization.NumberStyles.AllowDecimalPoint, System.Globalization.CultureInfo.InvariantCulture, iCodigo)
        Return iCodigo
    End Function

    ''' <summary>
    ''' Each document handler sets sFiltro, qualified with the table prefix of its own document
    ''' type, before calling that type's loader. The order matters because the loader reads sFiltro.
    ''' With no client loaded the code is 0, and the filter becomes "numCdCliente=0".
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickPreV() Handles CtlDocumentosII1.ClickPreV
        CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdCliente=" & CodigoClienteActual()
        CtlDocumentosII1.InicializaRejillaPresupuestosV()
    End Sub

    Private Sub CtlDocumentosII1_ClickPedV() Handles CtlDocumentosII1.ClickPedV
        CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdCliente=" & CodigoClienteActual()
        CtlDocumentosII1.InicializaRejillaPedidoV()
    End Sub

    Private Sub CtlDocumentosII1_ClickAlbV() Handles CtlDocumentosII1.ClickAlbV
        CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdCliente=" & CodigoClienteActual()
        CtlDocumentosII1.InicializaRejillaAlbaranV()
    End Sub

    Private Sub CtlDocumentosII1_ClickFacV() Handles CtlDocumentosII1.ClickFacV
        CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdCliente=" & CodigoClienteActual()
        CtlDocumentosII1.FacturaV()
    End Sub

    ''' <summary>
    ''' Same pattern as the document handlers: the movement filter for the chosen document type is
    ''' set, then that type's loader is called.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
        CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdCliente=" & CodigoClienteActual()
        CtlMovimientos1.PresupuestoV()
    End Sub

    Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
        CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdCliente=" & CodigoClienteActual()
        CtlMovimientos1.PedidoV()
    End Sub

    Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
        CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdCliente=" & CodigoClienteActual()
        CtlMovimientos1.AlbaranV()
    End Sub

    Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
        CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdCliente=" & CodigoClienteActual()
        CtlMovimientos1.FacturaV()
    End Sub

    ''' <summary>
    ''' Picks the filter from whichever of the four type buttons in CtlMovimientos1 is highlighted
    ''' LimeGreen. The checks run in order, so if several were green the invoice filter would win.
    ''' If none is green, sFiltro keeps its previous value when CargarMovimientos runs.
    ''' </summary>
    Private Sub ControlCargaMovimientos()

        CtlMovimientos1.GridControl.Enabled = True

        If CtlMovimientos1.nbPreV.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdCliente=" & CodigoClienteActual()

        End If
        If CtlMovimientos1.nbPedV.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdCliente=" & CodigoClienteActual()

        End If

        If CtlMovimientos1.nbAlbV.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdCliente=" & CodigoClienteActual()

        End If

        If CtlMovimientos1.nbFacV.Appearance.BackColor = Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdCliente=" & CodigoClienteActual()

        End If

        CtlMovimientos1.CargarMovimientos()

    End Sub

    ''' <summary>
    ''' Shows or hides the nine lookup shortcut buttons as a group.
    ''' </summary>
    Private Sub EnciendeBotones(ByVal bMostrar As Boolean)
        btnFormaPago.Visible = bMostrar
        btnTransporte.Visible = bMostrar
        btnRepre.Visible = bMostrar
        btnZona.Visible = bMostrar
        btnRuta.Visible = bMostrar
        btnGrupo.Visible = bMostrar
        btnTipo.Visible = bMostrar
        btnClasificacion.Visible = bMostrar
        btnAlma.Visible = bMostrar

    End Sub

    ''' <summary>
    ''' Shows or hides the bar navigation elements and the client extra buttons together. The
    ''' profitability element is hidden whatever bMostrar says.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)
        nbDocumentos.Visible = bMostrar
        nbMovimientos.Visible = bMostrar
        nbTesoreria.Visible = bMostrar
        nbEvaluacion.Visible = bMostrar
        nbContratos.Visible = bMostrar
        nbSaldoPend.Visible = bMostrar
        nbArticulos.Visible = bMostrar

        btnCondiEspDto.Visible = bMostrar
        btnContactos.Visible = bMostrar
        cmdEtiquetasTrasnporte.Visible = bMostrar
        cmdDomicilios.Visible = bMostrar
        cmdBanco.Visible = bMostrar

        CtlBarraMto.aceRentabilidad.Visible = False

    End Sub

End Class
