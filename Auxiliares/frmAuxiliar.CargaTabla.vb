' Builds the editable grid of the auxiliary-table form for whichever table the form-level sTabla
' names, by choosing one branch of a single Select Case. Each branch writes a SELECT into lSql and
' a column description table into objDiseñoGrid.sDatosGridView. It passes both to
' objDesignerGridBand.CrearColumnasGrid, whose result becomes the grid's data source, and then
' opens chosen columns for editing, hides keys and attaches editors and lookups to
' BandedGridView1. After the branch, the window caption is taken from the first band, and the
' table's primary-key column from objFunciones.ColClavePrincipal is locked. The first non-key
' column's field name is kept in sValorColumnaDos.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Configures GridControl and BandedGridView1 for the current sTabla. The grid must be built
    ''' first in each branch, because every later line looks columns up by field name in
    ''' BandedGridView1.Columns. Besides the grid, it sets lSql, lblNombreVentana, Me.Text and
    ''' sValorColumnaDos, and for some tables also bCampoCodigoTexto, lblInfoGrupos, aceImprimir,
    ''' aceSeries and slueFormatos.
    ''' </summary>
    Private Sub CargarTabla()
        ' Counts non-key columns in the closing loop. A Visual Basic Integer local starts at 0, so
        ' the first non-key column makes it 1.
        Dim i As Integer
        ' Declared without New; only its sDatosGridView field is assigned, through the With block.
        ' In the ArticulosAgrupacionEan branch the whole value is passed on to
        ' EnviarDiseñorComboSearch.
        Dim objDiseñoGrid As Funciones.DiseñoGrid
        ' The With block lets each branch write .sDatosGridView without repeating the variable
        ' name. It stays open around the closing key-column loop as well.
        With objDiseñoGrid
            ' There is no Case Else, so a table name that matches no branch leaves the grid, lSql
            ' and the labels as they were, and still runs the caption and key-column code after
            ' End Select.
            Select Case sTabla
                ' Payment groups: a two-column list in which only the description can be edited
                ' and the numeric group code is hidden.
                Case "GruposPagosHR"

                    ' lSql is a form-level string built by plain concatenation of the table name,
                    ' so sTabla must hold an exact table name for the query to run.
                    lSql = "SELECT numCdGrupo, strDescripcion FROM " + sTabla
                    ' Each row of the description table is {caption, field name, width as text,
                    ' kind}. The second item is the name later used in
                    ' BandedGridView1.Columns(...), so a renamed field must be changed in both
                    ' places.
                    .sDatosGridView = {{"ID", "numCdGrupo", "300", "Texto"}, {"Descripción", "strDescripcion", "750", "Texto"}}

                    ' The arguments are the grid, the view, the band caption, the column
                    ' descriptions, a listing title, the table name and the query. Every branch
                    ' passes the same five False values and Nothing, and assigns the returned
                    ' source to GridControl.DataSource.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "GruposPagosHR", .sDatosGridView, "Listado de Grupos de Pagos", sTabla, lSql, False, False, False, False, False, Nothing)
                    ' Editing is opened column by column after the grid is built. Columns not
                    ' named here keep whatever edit setting CrearColumnasGrid gave them.
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    ' The ID stays in the data source but is hidden, so rows remain tied to their
                    ' key while the user sees only the description.
                    BandedGridView1.Columns("numCdGrupo").Visible = False
                    lblNombreVentana.Text = "     GRUPOS DE PAGOS OPERARIOS "

                ' Product groups: sTipo is read and shown but not opened for editing here, while
                ' the group code is hidden.
                Case "Paquetes_Grupos"

                    lSql = "SELECT numCdGrupoPaquete, strDescripcion, sTipo FROM " + sTabla
                    .sDatosGridView = {{"ID", "numCdGrupoPaquete", "300", "Texto"}, {"Descripción", "strDescripcion", "750", "Texto"}, {"Tipo", "sTipo", "100", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Paquetes_Grupos", .sDatosGridView, "Listado de Grupos de Productos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCdGrupoPaquete").Visible = False
                    lblNombreVentana.Text = "     GRUPOS DE PRODUCTOS "

                ' Product packages: same pattern as the groups above, with numCdPaquete as the
                ' hidden code.
                Case "Paquetes_Cab"
                    lSql = "SELECT numCdPaquete, strDescripcion FROM " + sTabla
                    .sDatosGridView = {{"ID", "numCdPaquete", "300", "Texto"}, {"Descripción", "strDescripcion", "750", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Paquetes_Cab", .sDatosGridView, "Listado de Paquetes de Productos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCdPaquete").Visible = False
                    lblNombreVentana.Text = "     PAQUETES DE PRODUCTOS "

                ' Commercial strategy groups: same two-column pattern. The window title is the
                ' generic "GRUPOS", which is shared with the monthly expense groups below.
                Case "EstrategiaComercial_Grupos"
                    lSql = "SELECT numCdGrupo, strDescripcion FROM " + sTabla
                    .sDatosGridView = {{"ID", "numCdGrupo", "300", "Texto"}, {"Descripción", "strDescripcion", "750", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "EstrategiaComercial_Grupos", .sDatosGridView, "Listado de Grupos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCdGrupo").Visible = False
                    lblNombreVentana.Text = "     GRUPOS  "
                ' Monthly expense closing groups: identical shape to the previous branch,
                ' differing only in table and band caption.
                Case "CierreGastosMensuales_Grupos"
                    lSql = "SELECT numCdGrupo, strDescripcion FROM " + sTabla
                    .sDatosGridView = {{"ID", "numCdGrupo", "300", "Texto"}, {"Descripción", "strDescripcion", "750", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "CierreGastosMensuales_Grupos", .sDatosGridView, "Listado de Grupos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCdGrupo").Visible = False
                    lblNombreVentana.Text = "     GRUPOS  "
                ' Revisions: the description table lists strRevision before numId, unlike the
                ' other two-column tables, so the visible text column comes first.
                Case "Revisiones"
                    lSql = "SELECT numId, strRevision FROM " + sTabla
                    .sDatosGridView = {{"Revisión", "strRevision", "750", "Texto"}, {"ID", "numId", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Revisiones", .sDatosGridView, "Listado de Revisiones", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strRevision").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numId").Visible = False
                    lblNombreVentana.Text = "     REVISIONES "

                ' City category details: the band caption is "Categorías" rather than the table
                ' name, and the customer code numCdCliente stays read-only.
                Case "CategoriasAyto_Detall"

                    lSql = "SELECT numId, numCdCliente, strCategoria FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdCliente", "100", "Entero"}, {"Nombre", "strCategoria", "750", "Texto"}, {"ID", "numId", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Categorías", .sDatosGridView, "Listado de Categorías", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strCategoria").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numId").Visible = False
                    lblNombreVentana.Text = "     CATEGORÍAS "

                ' CRM stages: richer than the other tables, with colour pickers, images, check
                ' boxes and a calendar link.
                Case "CRM"
                    ' The table name is written literally in the SQL here, while sTabla is still
                    ' passed to CrearColumnasGrid and used for the key lookup after the Select.
                    lSql = "SELECT ID, IdEtapa, sNombreEtapa, nColor1, nColorTexto, sTamaño, imgFoto,  strCalendarioAsociado, bNoMostrarTexto, nProgreso, bMostrarCalendario, nPosicion FROM CRM "
                    ' Color1 and ColorFuente are not in the SELECT. They are described with kind
                    ' Objeto and later receive a colour editor, while the stored integer colours
                    ' nColor1 and nColorTexto are hidden. IdEtapa is described twice.
                    .sDatosGridView = {{"id", "ID", "100", "Entero"}, {"Código", "IdEtapa", "100", "Entero"}, {"Posición", "nPosicion", "100", "Entero"}, {"Etapa", "sNombreEtapa", "100", "Texto"}, {"Código", "IdEtapa", "100", "Entero"}, {"Color Fondo", "nColor1", "100", "Entero"}, {"Color Fuente", "nColorTexto", "100", "Entero"}, {"Color Fondo", "Color1", "100", "Objeto"}, {"Color Fuente", "ColorFuente", "100", "Objeto"}, {"Imagen", "imgFoto", "100", "Imagen"}, {"Calendario Google", "strCalendarioAsociado", "240", "Texto"}, {"Mostrar en Calendario", "bMostrarCalendario", "150", "CheckBox"}, {"No Mostrar Texto", "bNoMostrarTexto", "150", "CheckBox"}}


                    ' The band caption "Etapas C.R.M." later becomes the window text through
                    ' Bands(0).Caption.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Etapas C.R.M.", .sDatosGridView, "Etapas C.R.M.", sTabla, lSql, False, False, False, False, False, Nothing)
                    'Se ocultan las columnas que almacenan los colores, que son de tipo Int32
                    BandedGridView1.Columns("nColor1").Visible = False
                    BandedGridView1.Columns("nColorTexto").Visible = False
                    ' The row ID is hidden together with the integer colour columns; the stage
                    ' code is handled by the loop below.
                    BandedGridView1.Columns("ID").Visible = False
                    ' Because IdEtapa appears twice in the description table, the loop checks
                    ' every column's FieldName instead of looking one up by name, so each column
                    ' bound to IdEtapa is hidden.
                    For Each colEtapa As BandedGridColumn In BandedGridView1.Columns
                        If colEtapa.FieldName = "IdEtapa" Then colEtapa.Visible = False
                    Next
                    ' The calendar flag and the image are opened for editing explicitly, while the
                    ' colour columns get their editor below.
                    BandedGridView1.Columns("bMostrarCalendario").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("imgFoto").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("Color1").OptionsColumn.AllowEdit = True 'Se ve la columna Color1, donde se alojará la Selección de color
                    BandedGridView1.Columns("ColorFuente").OptionsColumn.AllowEdit = True 'Se ve la columna ColorFuente, donde se alojará la Selección de color
                    ' One RepositoryItemColorEdit instance serves both colour columns.
                    ' ShowCustomColors = False limits the picker to its predefined palettes, and
                    ' any later change to this item affects both columns at once.
                    Dim repoColorEdit As New RepositoryItemColorEdit
                    repoColorEdit.ShowCustomColors = False
                    ' Assigning ColumnEdit swaps the default editor of the Objeto columns for the
                    ' colour picker, so cells show and edit a colour rather than raw text.
                    BandedGridView1.Columns("Color1").ColumnEdit = repoColorEdit
                    BandedGridView1.Columns("ColorFuente").ColumnEdit = repoColorEdit
                    'Se abren los demás campos para poderlos editar o rellenar
                    BandedGridView1.Columns("sNombreEtapa").OptionsColumn.AllowEdit = True
                    ' The position column is editable, so the user can change the stage order
                    ' directly in the grid.
                    BandedGridView1.Columns("nPosicion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCalendarioAsociado").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoMostrarTexto").OptionsColumn.AllowEdit = True

                    ' The CalGoogleTipoEvento setting decides where the calendar link is entered.
                    ' When it is True, the stage's calendar column is hidden here, and the Eventos
                    ' branch shows its own calendar column; when it is False, the reverse holds.
                    ' Exactly one of the two columns is visible.
                    If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                        BandedGridView1.Columns("strCalendarioAsociado").Visible = False
                    End If

                    ' Only the label is set here. The window title comes from the band caption
                    ' after End Select.
                    lblNombreVentana.Text = "     ETAPAS C.R.M. "





                ' Calendar concepts: each row carries a name, two stored colours, their colour
                ' pickers and a flag that blocks the day.
                Case "Asistencias"
                    ' The nCd>0 filter leaves out rows whose code is zero or negative, so they
                    ' can't be seen or edited from this form.
                    lSql = "SELECT nCd, sNombre, nColor,nColorF, bBloquearDia FROM " + sTabla + " WHERE nCd>0"
                    ' nColor and nColorF are described as Texto but are hidden below. ColorFondo
                    ' and ColorTexto are not in the SELECT and are the columns the user actually
                    ' edits.
                    .sDatosGridView = {{"Código", "nCd", "100", "Entero"}, {"Nombre", "sNombre", "300", "Texto"}, {"Color", "nColor", "100", "Texto"}, {"ColorF", "nColorF", "100", "Texto"}, {"Fondo", "ColorFondo", "100", "Objeto"}, {"Texto", "ColorTexto", "100", "Objeto"}, {"Bloquear Día Evento", "bBloquearDia", "100", "Entero"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Asistencias", .sDatosGridView, "Listado de Asistencias", sTabla, lSql, False, False, False, False, False, Nothing)
                    ' The stored colour values are hidden, leaving only the picker columns visible
                    ' for the two colours.
                    BandedGridView1.Columns("nColor").Visible = False
                    BandedGridView1.Columns("nColorF").Visible = False
                    BandedGridView1.Columns("sNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("ColorFondo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("ColorTexto").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bBloquearDia").OptionsColumn.AllowEdit = True 'Se abre la columna Bloquear Día Evento para poderla editar
                    ' As in the CRM branch, one colour editor with custom colours turned off is
                    ' shared by the background and text columns.
                    Dim repositoryItemColorEdit2 As New RepositoryItemColorEdit
                    repositoryItemColorEdit2.ShowCustomColors = False
                    BandedGridView1.Columns("ColorFondo").ColumnEdit = repositoryItemColorEdit2
                    BandedGridView1.Columns("ColorTexto").ColumnEdit = repositoryItemColorEdit2
                    ' The label reads "CONCEPTOS CALENDARIO" even though the table is Asistencias;
                    ' the window text will come from the band caption "Asistencias".
                    lblNombreVentana.Text = "     CONCEPTOS CALENDARIO "

                ' Barcode groupings: editable grid plus a label-printing setup with a report
                ' selector and print button.
                Case "ArticulosAgrupacionEan"

                    ' SELECT * returns every column of the table, but only the five fields in the
                    ' description table below are given captions and widths.
                    lSql = "SELECT * FROM " + sTabla
                    ' The grouping barcode is described as Entero yet stays read-only; the
                    ' description, notes, family and location are opened for editing.
                    .sDatosGridView = {{"Código", "strCodBarrasAgrupacion", "100", "Entero"}, {"Descripción", "strDescripcion", "250", "Texto"}, {"Familia", "strFamilia", "100", "Texto"}, {"Ubicación", "strUbicacion", "100", "Texto"}, {"Nombre Agrupación", "strNotas", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Agrupaciones Códigos de Barras", .sDatosGridView, "Listado de Agrupaciones de Códigos de Barras", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strNotas").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strFamilia").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strUbicacion").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     AGRUPACIONES DE CÓDIGOS DE BARRAS "

                    ' Switches the default printer to the label printer held in the user
                    ' configuration before any label is printed from this form.
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

                    ' lSql is reused for the label format lookup. This is safe only because
                    ' CrearColumnasGrid has already consumed the grid query, so this step must
                    ' stay after it.
                    lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas Agrupación'"
                    ' sDatosGridView is overwritten after the grid has been built, now describing
                    ' the two columns of the format selector that receives objDiseñoGrid on the
                    ' next line.
                    .sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
                    ' Fills the slueFormatos search lookup from InformesNew rows in the 'Etiquetas
                    ' Agrupación' group, showing report name and description in a 600 by 300
                    ' popup.
                    objDesignerGridBand.EnviarDiseñorComboSearch(objDiseñoGrid, slueFormatosView, slueFormatos, lSql, "InformesNew", "Diseños de Etiquetas", 600, 300)
                    ' Both display and value are the report name, so the selected value is the
                    ' name string itself, which must match sNombreReport exactly.
                    slueFormatos.Properties.DisplayMember = "sNombreReport"
                    slueFormatos.Properties.ValueMember = "sNombreReport"
                    ' The print button is made visible only in this branch.
                    aceImprimir.Visible = True
                    ' A printer icon is placed on the barcode column.
                    BandedGridView1.Columns("strCodBarrasAgrupacion").ImageOptions.Image = My.Resources.Printer_16x16

                ' Vehicle control: fleet data with dates, photo and a fixed list of vehicle types.
                Case "ControlVehiculos" 'Control Vehículos
                    ' Rows come ordered by brand. The literal table name is used in the query and
                    ' in the CrearColumnasGrid call instead of sTabla.
                    lSql = "SELECT * FROM ControlVehiculos ORDER BY strMarca "
                    .sDatosGridView = {{"ID", "numId", "50", "Entero"}, {"Matricula", "strMatricula", "100", "Texto"}, {"Marca", "strMarca", "120", "Texto"}, {"Modelo", "strModelo", "150", "Texto"}, {"Tipo", "strTipoCV", "100", "Texto"}, {"F. ITV", "fecFechaITV", "100", "Fecha"}, {"F. Ult.Rev.", "fecFechaUltRev", "100", "Fecha"}, {"F. Inicio Seguro", "fecFechaDesSeg", "100", "Fecha"}, {"F. Fin Seguro", "fecFechaHasSeg", "100", "Fecha"}, {"Foto", "imgFoto", "250", "Imagen"}, {"PMA", "strPMA", "150", "Texto"}, {"Encargado", "strEncargado", "150", "Texto"}, {"Bastidor", "strBastidor", "150", "Texto"}, {"Datos GPS", "strDatosGPS", "350", "Texto"}, {"Notas", "strNotas", "350", "Texto"}}

                    ' Dates use kind Fecha and the photo kind Imagen; only the hidden numId is
                    ' left out of the editable set that follows.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Control Vehículos", .sDatosGridView, "Listado de Control Vehiculos", "ControlVehiculos", lSql, False, False, False, False, False, Nothing)
                    ' The ID is hidden; every other data column except the photo is opened for
                    ' editing below.
                    BandedGridView1.Columns("numId").Visible = False
                    BandedGridView1.Columns("strMarca").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strModelo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTipoCV").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strMatricula").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strBastidor").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("fecFechaITV").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("fecFechaUltRev").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("fecFechaDesSeg").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("fecFechaHasSeg").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strPMA").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strEncargado").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strDatosGPS").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strNotas").OptionsColumn.AllowEdit = True

                    ' Only the label is set here; the window title comes from the band caption
                    ' "Control Vehículos".
                    lblNombreVentana.Text = "     CONTROL DE VEHÍCULOS "
                    'PONER LISTADO EN LA COLUMNA


                    Dim combo5 As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
                    ' The type list is fixed to Turismo, Furgoneta and Camión. Values stored in
                    ' strTipoCV outside this list still display but can't be picked again.
                    combo5.Items.AddRange(New String() {"Turismo", "Furgoneta", "Camión"})
                    ' DisableTextEditor stops free typing, so a new value can come only from the
                    ' three listed items.
                    combo5.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                    ' The combo is registered in the grid's repository items before being assigned
                    ' as the column editor.
                    Me.GridControl.RepositoryItems.Add(combo5)
                    BandedGridView1.Columns("strTipoCV").ColumnEdit = combo5
                    ' View-level Editable must be True for any column-level AllowEdit to take
                    ' effect in a DevExpress grid view, so it is set here next to the combo
                    ' assignment.
                    BandedGridView1.OptionsBehavior.Editable = True
                    BandedGridView1.Columns("strTipoCV").OptionsColumn.AllowEdit = True

                ' Administrative centres: either the full list grouped by customer name, or a
                ' filtered subset depending on bTodosCentrosAdmin.
                Case "FE_CentrosAdmin"

                    ' With bTodosCentrosAdmin True, every row is read ordered by strNombre then
                    ' strTipoRol, which matches the grouping applied at the end of this branch.
                    If bTodosCentrosAdmin = True Then
                        lSql = "SELECT * FROM FE_CentrosAdmin ORDER BY strNombre, strTipoRol " 'Prioritario ORDENAR POR strNombre 
                    Else
                        ' sFiltro is inserted between the table name and ORDER BY, with spaces
                        ' around it, so it must hold a complete WHERE clause for the query to stay
                        ' valid.
                        lSql = "SELECT * FROM FE_CentrosAdmin " + sFiltro + " ORDER BY strTipoRol "
                    End If
                    ' The description table covers thirteen fields. The customer name strNombre is
                    ' described but hidden below and never opened for editing.
                    .sDatosGridView = {{"ID", "numId", "50", "Entero"}, {"Cliente", "strNombre", "350", "Texto"}, {"Número", "strNumero", "120", "Texto"}, {"Tipo Rol", "strTipoRol", "100", "Texto"}, {"Contacto", "strContacto", "250", "Texto"}, {"Email", "strEmail", "50", "Texto"}, {"Teléfono", "strTel", "150", "Texto"}, {"Observaciones", "strNotas", "150", "Texto"}, {"Domicilio", "strDomici", "250", "Texto"}, {"C.P.", "strCodPos", "50", "Texto"}, {"Población", "strPoblaci", "150", "Texto"}, {"Provincia", "strProvinc", "150", "Texto"}, {"País", "strPais", "150", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Centros Administrativos", .sDatosGridView, "Listado de Centros Administrativos", "FE_CentrosAdmin", lSql, False, False, False, False, False, Nothing)
                    ' strNombre is hidden in both modes. In the full-list mode the name still
                    ' shows through the grouping created below.
                    BandedGridView1.Columns("strNombre").Visible = False
                    BandedGridView1.Columns("numId").Visible = False
                    BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTipoRol").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strContacto").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strEmail").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTel").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strDomici").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCodPos").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strPoblaci").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strProvinc").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strPais").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strNotas").OptionsColumn.AllowEdit = True

                    lblNombreVentana.Text = "     CENTROS ADMINISTRATIVOS "

                    ' Role types are restricted to Contable, Tramitadora and Gestor, with text
                    ' entry disabled, following the same steps as the vehicle type combo.
                    Dim combo As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
                    combo.Items.AddRange(New String() {"Contable", "Tramitadora", "Gestor"})
                    combo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                    Me.GridControl.RepositoryItems.Add(combo)
                    BandedGridView1.Columns("strTipoRol").ColumnEdit = combo
                    ' Editable on the view is required for the strTipoRol combo and the other
                    ' AllowEdit columns to be usable.
                    BandedGridView1.OptionsBehavior.Editable = True
                    BandedGridView1.Columns("strTipoRol").OptionsColumn.AllowEdit = True

                    ' Grouping by strNombre is applied only in the full-list mode; a filtered list
                    ' stays flat.
                    If bTodosCentrosAdmin = True Then
                        Call objFunciones.CrearGrupoGRID(GridControl, BandedGridView1, "strNombre", False, 1)
                    End If


                ' Categories: numeric code plus editable name.
                Case "Categorias"
                    lSql = "SELECT numCodigo, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCodigo", "100", "Entero"}, {"Nombre", "strNombre", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Categorias", .sDatosGridView, "Listado de Categorías", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CATEGORÍAS "
                ' Rental coefficients: both the day count and the coefficient are editable, the
                ' coefficient using kind Cantidad. SELECT * reads every column but only these two
                ' are described.
                Case "Coeficientes"
                    lSql = "SELECT * FROM " + sTabla
                    .sDatosGridView = {{"Días", "numDia", "100", "Entero"}, {"Coeficiente", "numCoef", "100", "Cantidad"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Coeficientes", .sDatosGridView, "Listado de Coeficientes", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("numDia").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCoef").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     COEFICIENTES DE ALQUILER "

                ' Cash boxes: name and accounting account are editable, the numeric code is not.
                Case "Cajas"

                    lSql = "SELECT numCodigo, strNombre,strCtaContable FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCodigo", "100", "Entero"}, {"Nombre", "strNombre", "300", "Texto"}, {"Cuenta", "strCtaContable", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Cajas", .sDatosGridView, "Listado de Cajas", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaContable").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CAJAS "

                ' Technicians: description and price editable, price shown with kind Precio.
                Case "Tecnicos"
                    lSql = "SELECT numCdTecnico, strDescripcion, numPrecio FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdTecnico", "100", "Entero"}, {"Decricpión", "strDescripcion", "300", "Texto"}, {"Precio", "numPrecio", "110", "Precio"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Técnicos", .sDatosGridView, "Listado de Técnicos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numPrecio").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     TECNICOS "

                    ' The technician code is hidden after the label is set; its position after the
                    ' label has no effect on the result.
                    BandedGridView1.Columns("numCdTecnico").Visible = False

                ' Customer and supplier types: code plus editable name.
                Case "TiposCliPro"
                    lSql = "SELECT numCdTipoCliPro, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdTipoCliPro", "100", "Entero"}, {"Tipo", "strNombre", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Tipos", .sDatosGridView, "Listado de Tipos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     TIPOS DE CLIENTES y PROVEEDORES "

                ' Zones: code plus editable name.
                Case "Zonas"
                    lSql = "SELECT numCdZona, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdZona", "100", "Entero"}, {"Zona", "strNombre", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Zonas", .sDatosGridView, "Listado de Zonas", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     ZONAS "

                ' Routes: same as zones, with a wider name column of 500.
                Case "Rutas"
                    lSql = "SELECT numCdRuta, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdRuta", "100", "Entero"}, {"Ruta", "strNombre", "500", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Rutas", .sDatosGridView, "Listado de Rutas", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     RUTAS "

                ' Units of measure: code plus editable name.
                Case "UndMedida"
                    lSql = "SELECT numCodigo, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCodigo", "100", "Entero"}, {"Unidad Medida", "strNombre", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Unidades Medida", .sDatosGridView, "Listado de Unidades Medida", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     UNIDADES DE MEDIDA "
                ' Document groups: code plus editable name; the label reads "GRUPOS DOCUMENTOS".
                Case "Grupos"
                    lSql = "SELECT numCdGrupo, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdGrupo", "100", "Entero"}, {"Grupo", "strNombre", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Grupos", .sDatosGridView, "Listado de Grupos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     GRUPOS DOCUMENTOS "

                ' Event types: many columns with four lookups, two colour pickers and the calendar
                ' column toggled by configuration.
                Case "Eventos"
                    ' Loads the user list into slueUsuarioEvento before the grid is built; the
                    ' grid's own sUsuario column stays a plain text column here.
                    Call objSlueGrid.CargarUsuarios(slueUsuarioEventoView, slueUsuarioEvento, "", False)
                    ' The help label tells the user to double-click an event code to create its
                    ' checklist; the code column nCdEvento itself stays read-only.
                    lblInfoGrupos.Visible = True
                    lblInfoGrupos.Text = "Haga Doble Click sobre el Código de un Tipo de Evento para Crear el CheckList"
                    ' The query reads seventeen fields. ColorEvento and ColorTextoEvento are not
                    ' among them and are described below with kind Objeto for the colour pickers.
                    lSql = "SELECT nCdEvento, sNombreEvento, numGastosFijos, sNombre, bNoGenerarHR,  sLugar, sUsuario, bMostrar, bolObligados, strCalendarioGoogle, sSeriePreTipoEvento, strFormatoPresu, strFormatoFactu, nCdCliente, IdEtapa, nColorEvento, nColorTextoEvento FROM " + sTabla

                    ' Nineteen columns are described. Both integer colours and both Objeto colour
                    ' columns are listed, and the integer ones are hidden further down.
                    .sDatosGridView = {{"Código", "nCdEvento", "80", "Entero"}, {"Evento", "sNombreEvento", "220", "Texto"}, {"Gastos Fijos", "numGastosFijos", "100", "Importe"}, {"Nombre", "sNombre", "100", "Texto"}, {"No Generar Hojas de Ruta", "bNoGenerarHR", "150", "CheckBox"}, {"Lugar", "sLugar", "100", "Texto"}, {"Usuario", "sUsuario", "100", "Texto"}, {"Cliente", "nCdCliente", "90", "Entero"}, {"Etapa", "IdEtapa", "90", "Entero"}, {"Mostrar en Calendario", "bMostrar", "150", "CheckBox"}, {"Color Fondo", "nColorEvento", "100", "Entero"},
                        {"Color Fuente", "nColorTextoEvento", "100", "Entero"},
                        {"Color Fondo", "ColorEvento", "100", "Objeto"},
                        {"Color Fuente", "ColorTextoEvento", "100", "Objeto"},
                        {"Calendario Google", "strCalendarioGoogle", "100", "Texto"},
                        {"Campos Obligados Nº PAX, Día ó Noche", "bolObligados", "150", "CheckBox"},
                        {"Serie Preterminada Presupuestos", "sSeriePreTipoEvento", "120", "Texto"},
                        {"Formato Impresión Presupuestos", "strFormatoPresu", "200", "Texto"},
                        {"Formato Impresión Facturas", "strFormatoFactu", "200", "Texto"}}


                    ' The grid has to exist before the LlenarSlueEnGrid calls below, since each
                    ' one names a column of BandedGridView1 to receive its lookup editor.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Eventos", .sDatosGridView, "Listado de Eventos", sTabla, lSql, False, False, False, False, False, Nothing)

                    'Formatos Impresión Facturación
                    lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
                    ' Attaches a lookup to strFormatoFactu, listing invoice formats (bFormato=1,
                    ' group 'Factura de Ventas'). The report name is both the value and the shown
                    ' text.
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "sNombreReport", "Informe", 80, "sNombreReport", "Descripción", 150, "strFormatoFactu", True, True, False, "", "", 0, False, Nothing)

                    'Formatos Impresión Presupuestos
                    lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"
                    ' Same lookup for strFormatoPresu, restricted to the 'Presupuesto de Ventas'
                    ' group.
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "sNombreReport", "Informe", 80, "sNombreReport", "Descripción", 150, "strFormatoPresu", True, True, False, "", "", 0, False, Nothing)

                    'ETAPAS C.R.M.
                    lSql = "SELECT IdEtapa, sNombreEtapa FROM CRM"
                    ' Attaches a stage lookup to IdEtapa: the stored value is the stage ID, and
                    ' the shown text is the stage name read from CRM.
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

                    'Cliente 
                    lSql = "SELECT numCdCliente, strNombre FROM Clientes"
                    ' Attaches a customer lookup to nCdCliente: it stores numCdCliente and shows
                    ' the customer name. The source field names differ from the target column
                    ' name.
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "numCdCliente", "Código", 80, "strNombre", "Cliente", 150, "nCdCliente", False, False, False, "", "", 0, False, Nothing)

                    ' The editable set covers every described column except the code, the integer
                    ' colours and the Objeto colours; the colour columns are opened after their
                    ' editor is attached.
                    BandedGridView1.Columns("sNombreEvento").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numGastosFijos").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("sNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("sLugar").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("sUsuario").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bMostrar").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoGenerarHR").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bolObligados").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCalendarioGoogle").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("sSeriePreTipoEvento").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strFormatoFactu").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strFormatoPresu").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("nCdCliente").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("IdEtapa").OptionsColumn.AllowEdit = True

                    ' Mirror of the CRM branch: with CalGoogleTipoEvento False, the event's
                    ' calendar column is hidden, so calendar linking then belongs to the CRM
                    ' stages.
                    If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                        BandedGridView1.Columns("strCalendarioGoogle").Visible = False
                    End If

                    ' The stored integer colours are hidden so only the picker columns remain
                    ' visible.
                    BandedGridView1.Columns("nColorEvento").Visible = False
                    BandedGridView1.Columns("nColorTextoEvento").Visible = False
                    ' A new colour editor, separate from the one in the CRM branch, shared by the
                    ' two event colour columns.
                    Dim repoColorEdit As New RepositoryItemColorEdit
                    repoColorEdit.ShowCustomColors = False
                    BandedGridView1.Columns("ColorEvento").ColumnEdit = repoColorEdit
                    BandedGridView1.Columns("ColorTextoEvento").ColumnEdit = repoColorEdit
                    BandedGridView1.Columns("ColorEvento").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("ColorTextoEvento").OptionsColumn.AllowEdit = True


                    lblNombreVentana.Text = "     EVENTOS "

                ' Postal codes: the hidden ID is given width 10, and code, town, province and
                ' country are editable.
                Case "CodPos"
                    lSql = "SELECT numId, strCodigo, strPoblaci, strProvinc, strPais FROM " + sTabla
                    .sDatosGridView = {{"ID", "numId", "10", "Entero"}, {"Código", "strCodigo", "100", "Texto"}, {"Población", "strPoblaci", "300", "Texto"}, {"Provincia", "strProvinc", "300", "Texto"}, {"País", "strPais", "300", "Texto"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Códigos Postales", .sDatosGridView, "Listado de Códigos Postales", sTabla, lSql, False, False, False, False, False, Nothing)

                    ' Hiding numId keeps the row key in the data while leaving the visible columns
                    ' to the postal data.
                    BandedGridView1.Columns("numId").Visible = False
                    BandedGridView1.Columns("strCodigo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strPoblaci").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strProvinc").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strPais").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CÓDIGOS POSTALES "

                ' Customer classification: code plus editable name.
                Case "ClasificaCli"
                    lSql = "SELECT numCdClasifica, strNombre FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCdClasifica", "100", "Entero"}, {"Clasificación", "strNombre", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Clasificación", .sDatosGridView, "Listado de Clasificación de Clientes", sTabla, lSql, False, False, False, False, False, Nothing)

                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CLASIFICACIÓN CLIENTES "


                ' Payment methods: the due-date settings are editable.
                Case "FormasPago"

                    ' The query also reads numPorGC, numMinGC, numMaxGC and strNotas, which have
                    ' no entry in the description table below.
                    lSql = "SELECT numCdFormaPago, strNombre, numVtos, num1erVto, numInterVtos, numPorGC, numMinGC, numMaxGC, bolNoGenVto, strNotas FROM " + sTabla
                    ' The name uses kind Memo for longer text and the no-due-date flag uses kind
                    ' Logico; the four number columns are Entero.
                    .sDatosGridView = {{"Código", "numCdFormaPago", "80", "Entero"}, {"Descripción", "strNombre", "340", "Memo"}, {"No Generar Vencimientos", "bolNoGenVto", "120", "Logico"}, {"Nº Vencimientos", "numVtos", "120", "Entero"}, {"1 º Vencimiento", "num1erVto", "120", "Entero"}, {"Intérvalo", "numInterVtos", "100", "Entero"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Formas Pago", .sDatosGridView, "Listado de Formas Pago", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numVtos").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("num1erVto").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numInterVtos").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bolNoGenVto").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     FORMAS DE PAGO "


                ' Statistical headings: the code is a text field, recorded by setting
                ' bCampoCodigoTexto.
                Case "PartEstad"
                    ' Form-level flag marking that this table's code is a string. This routine
                    ' only ever sets it to True, never back to False, so a value set before the
                    ' call carries over for tables whose branch leaves it alone.
                    bCampoCodigoTexto = True
                    lSql = "SELECT strCdPartEstad, strDescripcion FROM " + sTabla
                    .sDatosGridView = {{"Código", "strCdPartEstad", "100", "Entero"}, {"Descripción", "strDescripcion", "400", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Partídas Estadísticas", .sDatosGridView, "Listado de Partídas Estadísticas", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     PARTÍDAS ESTADÍSTICAS "

                ' Customer and supplier invoice series share one branch, since both tables have
                ' the same three fields.
                Case "SeriesCli", "SeriesPro"
                    bCampoCodigoTexto = True
                    lSql = "SELECT sIdSerie, strDescripcion, bolAlquiler FROM " + sTabla
                    .sDatosGridView = {{"Serie", "sIdSerie", "100", "Texto"}, {"Descripción", "strDescripcion", "300", "Texto"}, {"Serie Alquiler", "bolAlquiler", "120", "Option"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Series Facturacíon", .sDatosGridView, "Listado de Series Facturacíon", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bolAlquiler").OptionsColumn.AllowEdit = True
                    ' The series button is made visible only for the two series tables.
                    aceSeries.Visible = True
                    ' The label is the only thing that tells the customer and supplier series
                    ' apart in this branch.
                    If sTabla = "SeriesCli" Then
                        lblNombreVentana.Text = "     SERIES FACTURACIÓN CLIENTES"
                    Else
                        lblNombreVentana.Text = "     SERIES FACTURACIÓN PROVEEDORES"
                    End If

                ' Accounting accounts: text account code, editable title, plus a group lookup.
                Case "SubCuentas"
                    bCampoCodigoTexto = True
                    lSql = "SELECT strCodigo, strTitulo, numCdGrupo, strDescriGrupo, bolControlGastos FROM " + sTabla
                    ' Only Cuenta and Título are described, although the query also reads the
                    ' group code, group description and expense control flag.
                    .sDatosGridView = {{"Cuenta", "strCodigo", "100", "Texto"}, {"Título", "strTitulo", "400", "Texto"}}
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Cuentas Contables", .sDatosGridView, "Listado de Cuentas Contables", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strTitulo").OptionsColumn.AllowEdit = True
                    ' Group list for the lookup, ordered by group code; lSql is reused after the
                    ' grid query has been used.
                    lSql = "SELECT numCdGrupo, strNombre FROM GruposCuentas ORDER BY numCdGrupo "
                    ' Binds the group lookup on numCdGrupo, storing the group code and showing
                    ' strNombre.
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "numCdGrupo", "Código", 80, "strNombre", "GruposCuentas", 150, "numCdGrupo", False, False, False, "", "", 0, False, Nothing)
                    lblNombreVentana.Text = "     CUENTAS CONTABLES "

                ' VAT types: rates and the eight purchase and sales account codes are editable.
                Case "TiposIva"
                    ' Twelve fields are selected and all twelve are described, with the two
                    ' percentage rates using kind Porcentaje.
                    lSql = "SELECT  numCodigo, strDescripcion, numTpcIva, numTpcRe, strCtaCompras, strCtaIvaCompras, strCtaReCompras, strCtaVentas, strCtaIvaVentas, strCtaReVentas, strCtaIvaReVentas, strCtaIvaReCompras FROM " + sTabla
                    .sDatosGridView = {{"Código", "numCodigo", "100", "Entero"}, {"Descripción", "strDescripcion", "400", "Texto"}, {"% I.V.A.", "numTpcIva", "95", "Porcentaje"}, {"% R.E.", "numTpcRe", "95", "Porcentaje"}, {"Cuenta Compras", "strCtaCompras", "100", "Texto"}, {"Cuenta I.V.A. Compras", "strCtaIvaCompras", "100", "Texto"}, {"Cuenta R.E. Compras", "strCtaReCompras", "100", "Texto"}, {"Cuenta I.V.A. con R.E. Compras", "strCtaIvaReCompras", "140", "Texto"}, {"Cuenta Ventas", "strCtaVentas", "100", "Texto"}, {"Cuenta I.V.A. Ventas", "strCtaIvaVentas", "100", "Texto"}, {"Cuenta R.E. Ventas", "strCtaReVentas", "100", "Texto"}, {"Cuenta I.V.A. con R.E. Ventas", "strCtaIvaReVentas", "140", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Tipos de IVA y RE", .sDatosGridView, "Listado de Tipos de IVA y RE", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numTpcIva").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numTpcRe").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaCompras").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaIvaCompras").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaReCompras").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaIvaReCompras").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaVentas").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaIvaVentas").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaReVentas").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCtaIvaReVentas").OptionsColumn.AllowEdit = True


                    lblNombreVentana.Text = "     TIPOS DE I.V.A. "

                ' Item families: code, description, discounts, discount override and two
                ' clause-report lookups.
                Case "Familias"
                    ' The family code is text, so the flag is raised before the grid is built.
                    bCampoCodigoTexto = True
                    lSql = "SELECT strCdFamilia, strDescripcion, numDtoCompras, numDtoVentas, bolNoDtoPP, strRutaImagen, bolImagenSi, strClausula, strClausulaProve FROM " + sTabla
                    .sDatosGridView = {{"Código Familia", "strCdFamilia", "100", "Texto"}, {"Descripción", "strDescripcion", "300", "Texto"}, {"% Dto. Compras", "numDtoCompras", "95", "Porcentaje"}, {"% Dto. Ventas", "numDtoVentas", "95", "Porcentaje"}, {"Anular Descuento Comercial", "bolNoDtoPP", "100", "CheckBox"}, {"Cláusulas (Clientes)", "strClausula", "200", "Memo"}, {"Cláusulas (Proveedores)", "strClausulaProve", "200", "Memo"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Familias", .sDatosGridView, "Listado de Familias", sTabla, lSql, False, False, False, False, False, Nothing)
                    ' The family code is opened for editing here, but the closing loop locks the
                    ' column that ColClavePrincipal reports as the key, whatever was set here.
                    BandedGridView1.Columns("strCdFamilia").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numDtoCompras").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numDtoVentas").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bolNoDtoPP").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strClausula").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strClausulaProve").OptionsColumn.AllowEdit = True

                    ' Lists clause reports (bFormato=1, group 'Cláusulas') for the customer clause
                    ' column.
                    lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Cláusulas'"
                    ' Unlike the Eventos format lookups, this one shows sDescripcion and stores
                    ' sNombreReport, so the cell keeps the report name while the user picks by
                    ' description.
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "sNombreReport", "Informe", 80, "sDescripcion", "Descripción", 150, "strClausula", True, True, False, "", "", 0, False, Nothing)

                    ' Same lookup for supplier clauses, from the 'Cláusulas Proveedores' group,
                    ' bound to strClausulaProve.
                    lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Cláusulas Proveedores'"
                    objDesignerGridBand.LlenarSlueEnGrid(lSql, BandedGridView1, "sNombreReport", "Informe", 80, "sDescripcion", "Descripción", 150, "strClausulaProve", True, True, False, "", "", 0, False, Nothing)

                    lblNombreVentana.Text = "     FAMILIAS ARTICULOS "

                ' Sub-families: same layout as families without the image and clause fields.
                Case "SubFamilias"

                    bCampoCodigoTexto = True
                    lSql = "SELECT  strCdSubFamilia, strDescripcion, numDtoCompras, numDtoVentas, bolNoDtoPP FROM " + sTabla
                    .sDatosGridView = {{"Código SubFamilia", "strCdSubFamilia", "100", "Texto"}, {"Descripcion", "strDescripcion", "400", "Texto"}, {"% Dto. Compras", "numDtoCompras", "95", "Porcentaje"}, {"% Dto. Ventas", "numDtoVentas", "95", "Porcentaje"}, {"Anular Descuento Comercial", "bolNoDtoPP", "100", "CheckBox"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "SubFamilias", .sDatosGridView, "Listado de SubFamilias", sTabla, lSql, False, False, False, False, False, Nothing)
                    ' As with families, an editable code column is locked again by the closing
                    ' loop if it is the table's key.
                    BandedGridView1.Columns("strCdSubFamilia").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numDtoCompras").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numDtoVentas").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bolNoDtoPP").OptionsColumn.AllowEdit = True

                    lblNombreVentana.Text = "     SUBFAMILIAS ARTICULOS "


                ' Reference groups: one check box per document type (quotes, orders, delivery
                ' notes, invoices) controls whether the group is printed.
                Case "GrupoRef"

                    bCampoCodigoTexto = True
                    ' bCampoCodigoTexto is raised because strCdGrupoRef is a text code.
                    lSql = "SELECT strCdGrupoRef, strDescripcion, bNoImprimirGrupoPre, bNoImprimirGrupoPed, bNoImprimirGrupoAlb, bNoImprimirGrupoFac FROM " + sTabla
                    .sDatosGridView = {{"Código", "strCdGrupoRef", "100", "Texto"}, {"Descripción", "strDescripcion", "360", "Texto"}, {"No Imprimir Grupo en Presupuestos", "bNoImprimirGrupoPre", "110", "CheckBox"}, {"No Imprimir Grupo en Pedidos", "bNoImprimirGrupoPed", "100", "CheckBox"}, {"No Imprimir Grupo en Albaranes", "bNoImprimirGrupoAlb", "100", "CheckBox"}, {"No Imprimir Grupo en Facturas", "bNoImprimirGrupoFac", "100", "CheckBox"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Grupos Referencias", .sDatosGridView, "Listado de Grupos Referencias", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirGrupoPre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirGrupoPed").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirGrupoAlb").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirGrupoFac").OptionsColumn.AllowEdit = True

                    lblNombreVentana.Text = "     GRUPOS REFERENCIAS "
                    ' The help label is made visible without new text here, so it shows whatever
                    ' text it already holds.
                    lblInfoGrupos.Visible = True
                ' Reference subgroups: same shape as reference groups, with the subgroup flag
                ' names.
                Case "SubGrupoRef"

                    bCampoCodigoTexto = True
                    lSql = "SELECT strCdSubGrupoRef, strDescripcion, bNoImprimirSubGrupoPre, bNoImprimirSubGrupoPed, bNoImprimirSubGrupoAlb, bNoImprimirSubGrupoFac FROM " + sTabla
                    .sDatosGridView = {{"Código", "strCdSubGrupoRef", "100", "Texto"}, {"Descripción", "strDescripcion", "360", "Texto"}, {"No Imprimir Grupo en Presupuestos", "bNoImprimirSubGrupoPre", "110", "CheckBox"}, {"No Imprimir Grupo en Pedidos", "bNoImprimirSubGrupoPed", "100", "CheckBox"}, {"No Imprimir Grupo en Albaranes", "bNoImprimirSubGrupoAlb", "100", "CheckBox"}, {"No Imprimir Grupo en Facturas", "bNoImprimirSubGrupoFac", "100", "CheckBox"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "SubGrupos Referencias", .sDatosGridView, "Listado de SubGrupos Referencias", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirSubGrupoPre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirSubGrupoPed").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirSubGrupoAlb").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("bNoImprimirSubGrupoFac").OptionsColumn.AllowEdit = True

                    lblNombreVentana.Text = "     SUBGRUPOS REFERENCIAS "
                    ' As above, the help label is shown with its existing text.
                    lblInfoGrupos.Visible = True

                ' Reference aliases: only the alias text is editable.
                Case "AliasRef"
                    ' sFiltro is appended right after the table name with no space in between, so
                    ' it must carry its own leading space and clause.
                    lSql = "SELECT numId, sAliasRefe, sReferencia FROM " + sTabla + sFiltro
                    .sDatosGridView = {{"ID", "numId", "10", "Entero"}, {"Alias", "sAliasRefe", "100", "Texto"}, {"Referencia", "sReferencia", "200", "Texto"}}


                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Alias", .sDatosGridView, "Listado de Alias de la Referencias", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("sAliasRefe").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     Alias DE LA REFERENCIA "
                ' Payment methods allowed by amount range for one customer or supplier; the band
                ' caption is built from sTipo, nCodigo and sDescriNombre.
                Case "FP_NoAceptadas" 'Formas de pago por importe

                    lSql = "SELECT numId, numCdFormaPago, strNombre, numCodigo, strTipo, numDeImporte, numAImporte FROM " + sTabla + sFiltro
                    ' The caption of numCodigo adds sTipo, so with sTipo "Cliente" it reads
                    ' "Código Cliente".
                    .sDatosGridView = {{"ID", "numId", "10", "Entero"}, {"Código " + sTipo, "numCodigo", "90", "Entero"}, {"Código F.P.", "numCdFormaPago", "150", "Entero"}, {"Descripción", "strNombre", "150", "Texto"}, {"Tipo", "strTipo", "20", "Texto"}, {"Desde", "numDeImporte", "90", "Importe"}, {"Hasta", "numAImporte", "90", "Importe"}}

                    ' The band caption is sTipo + ": " + code + " - " + name. For example,
                    ' "Cliente", 25 and "Bar Sol" give "Cliente: 25 - Bar Sol", which then becomes
                    ' the window text.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, sTipo + ": " + CStr(nCodigo) + " - " + sDescriNombre, .sDatosGridView, "Listado de Formas de Pago por Importe", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCodigo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numDeImporte").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numAImporte").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("numCdFormaPago").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     FORMAS DE PAGO POR IMPORTE  "

                ' Suppliers linked to one item: only the net cost can be edited.
                Case "Arti_Prove"
                    ' Entry date, cost price and discount are read but not described, so only the
                    ' five listed fields get captions and widths.
                    lSql = "SELECT numCodigo, strReferencia, fecEntrada, numCdProve, strNomProve, numPreCoste, numDto, numNetoCoste FROM " + sTabla + sFiltro
                    .sDatosGridView = {{"ID", "numCodigo", "30", "Entero"}, {"Referencia", "strReferencia", "120", "Texto"}, {"Codigo", "numCdProve", "90", "Entero"}, {"Proveedor", "strNomProve", "400", "Texto"}, {"Coste", "numNetoCoste", "100", "Precio"}}

                    ' The caption uses the string sCodigo, not nCodigo, since item references are
                    ' text, giving e.g. "Referencia: " + reference + " - " + description.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Referencia: " + sCodigo + " - " + sDescriNombre, .sDatosGridView, "Listado de Proveedores Vinculados", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("numNetoCoste").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     PROVEEDORES VINCULADOS  "

                ' Customer contacts: number, name, position and type are editable; the ID and
                ' customer code are not.
                Case "ConCliente"

                    lSql = "SELECT numIdContacto, numCdCliente, strNumero, strNombre, strCargo, strTipo FROM " + sTabla + sFiltro
                    .sDatosGridView = {{"ID", "numIdContacto", "30", "Entero"}, {"Codigo", "numCdCliente", "90", "Entero"}, {"Tel. / Fax / Móvil / E-mail / WEB", "strNumero", "200", "Texto"}, {"Nombre", "strNombre", "100", "Texto"}, {"Cargo", "strCargo", "100", "Texto"}, {"Tipo", "strTipo", "100", "Texto"}}

                    ' CStr converts the numeric nCodigo for the caption, e.g. 140 becomes
                    ' "Cliente: 140 - " followed by the name.
                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Cliente: " + CStr(nCodigo) + " - " + sDescriNombre, .sDatosGridView, "Listado de Contactos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCargo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CONTACTOS DEL CLIENTE  "

                ' Supplier contacts: same columns as customer contacts, keyed by numCdProve.
                Case "ConProve"

                    lSql = "SELECT numIdContacto, numCdProve, strNumero, strNombre, strCargo, strTipo FROM " + sTabla + sFiltro
                    .sDatosGridView = {{"ID", "numIdContacto", "30", "Entero"}, {"Codigo", "numCdProve", "90", "Entero"}, {"Tel. / Fax / Móvil / E-mail / WEB", "strNumero", "200", "Texto"}, {"Nombre", "strNombre", "100", "Texto"}, {"Cargo", "strCargo", "100", "Texto"}, {"Tipo", "strTipo", "100", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Proveedor: " + CStr(nCodigo) + " - " + sDescriNombre, .sDatosGridView, "Listado de Contactos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCargo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CONTACTOS DEL PROVEEDOR  "

                ' Carrier contacts: the carrier code is read from a field named numCdCliente, and
                ' the caption uses "Transportista".
                Case "ConTranspo"

                    lSql = "SELECT numIdContacto, numCdCliente, strNumero, strNombre, strCargo, strTipo FROM " + sTabla + sFiltro
                    .sDatosGridView = {{"ID", "numIdContacto", "90", "Entero"}, {"Codigo", "numCdCliente", "90", "Entero"}, {"Tel. / Fax / Móvil / E-mail / WEB", "strNumero", "200", "Texto"}, {"Nombre", "strNombre", "100", "Texto"}, {"Cargo", "strCargo", "100", "Texto"}, {"Tipo", "strTipo", "100", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Transportista: " + CStr(nCodigo) + " - " + sDescriNombre, .sDatosGridView, "Listado de Contactos", sTabla, lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCargo").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     CONTACTOS DEL TRANSPORTISTA  "

                ' Warehouses: address and contact data editable, code read-only.
                Case "Almacenes"
                    ' The query also reads country and fax, which are not described; the literal
                    ' table name is used here instead of sTabla.
                    lSql = "SELECT numCdAlmacen, strNomAlmacen, strDomiciAlma, strCodPosAlma, strPoblaciAlma, strProviAlma, strPaisAlma, strTelefonoAlma, strFaxAlma, strEncargadoAlma, strEmailAlma FROM Almacenes "
                    .sDatosGridView = {{"Código", "numCdAlmacen", "95", "Entero"}, {"Nombre", "strNomAlmacen", "300", "Texto"}, {"Domicilio", "strDomiciAlma", "95", "Texto"}, {"C. Postal", "strCodPosAlma", "95", "Texto"}, {"Población", "strPoblaciAlma", "95", "Texto"}, {"Provincia", "strProviAlma", "95", "Texto"}, {"Tel.", "strTelefonoAlma", "95", "Texto"}, {"E-mail", "strEmailAlma", "200", "Texto"}, {"Encargado", "strEncargadoAlma", "300", "Texto"}}

                    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Almacenes", .sDatosGridView, "Listado de Almacenes", "Almacenes", lSql, False, False, False, False, False, Nothing)
                    BandedGridView1.Columns("strNomAlmacen").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strDomiciAlma").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strCodPosAlma").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strPoblaciAlma").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strProviAlma").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strTelefonoAlma").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strEmailAlma").OptionsColumn.AllowEdit = True
                    BandedGridView1.Columns("strEncargadoAlma").OptionsColumn.AllowEdit = True
                    lblNombreVentana.Text = "     ALMACENES  "
            End Select
            ' The window caption is copied from the first band, whose caption each branch passes
            ' to CrearColumnasGrid. For example, the Zonas branch leaves "Zonas" as the window
            ' text.
            Me.Text = BandedGridView1.Bands(0).Caption
            ' Looks up the table's primary-key column by table name. The check below guards
            ' against a Nothing result, in which case no column is locked and sValorColumnaDos is
            ' left unchanged.
            Dim ColPrincipal As System.Data.DataColumn = objFunciones.ColClavePrincipal(sTabla)
            If Not IsNothing(ColPrincipal) Then
                ' This runs after every branch-specific AllowEdit, so the key column ends up
                ' read-only even where a branch opened it, such as the family and sub-family
                ' codes.
                For Each column As BandedGridColumn In BandedGridView1.Columns
                    ' Columns are compared by FieldName, so a column whose field equals the key's
                    ' ColumnName, including a hidden one, is the one that gets locked.
                    If column.FieldName <> ColPrincipal.ColumnName Then
                        i = i + 1
                        column.OptionsColumn.AllowEdit = column.OptionsColumn.AllowEdit
                        ' Stores the first non-key column in collection order. For Zonas with key
                        ' numCdZona, the counter reaches 1 at strNombre, so sValorColumnaDos
                        ' becomes "strNombre".
                        If i = 1 Then sValorColumnaDos = column.FieldName
                    Else
                        ' The key column is made read-only, so existing codes can't be changed
                        ' from the grid.
                        column.OptionsColumn.AllowEdit = False
                    End If
                Next
            End If
        End With
    End Sub

End Class
