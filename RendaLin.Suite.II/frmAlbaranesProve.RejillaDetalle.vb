' Builds the line grid of the supplier delivery-note form and keeps the database consistent when
' lines are removed. MostrarDetallesDOCUMENTOS defines the grid's columns, gets the bound table
' from objDesignerGridBand and attaches lookup editors. It then shows or hides columns according
' to the rental checkbox, availability control and user settings. CalcularIva re-runs tax
' calculation for a document with a code, then reloads lines and totals, and PanelAltaArticulos
' prepares and opens the article-entry panel. EliminarLineasSeleccionadas validates and confirms
' the selection and calls EliminarLinea per row, which undoes order quantities, stock and
' availability and deletes the stored line; grid rows are removed only after that.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTab
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports System.Data.OleDb
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGauges

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each row of sDatosGridView describes one grid column: entry 0 is the header caption, 1 the
    ''' data field name, 2 the width written as text, and 3 a type keyword handed to
    ''' CrearColumnasGrid. lSql supplies the rows. sIdLineaDoc names the line-id field (row 21) and
    ''' sNomCaptionServ labels the served-quantity column (row 8), so the caller decides both.
    ''' </summary>
    Public Sub MostrarDetallesDOCUMENTOS(lSql As String, ByRef sTipoCliProRef As String, sTablaCon As String, sIdLineaDoc As String, sNomCaptionServ As String, sNombreDocVin As String, sNombreIdLinVin As String, sTipoDoc As String, sNombrePrecio As String)
        Dim dTable As DataTable
        Dim objData As Funciones.DiseñoGrid
        objData = New Funciones.DiseñoGrid
        Dim objDatSet As DataSet

        objDatSet = New DataSet
        ' ReDim to (43, 3) gives 44 column rows of four entries each, and every index from 0 to 43
        ' is filled below. Adding a column means raising the first bound and filling all four
        ' entries of the new row.
        ReDim objData.sDatosGridView(43, 3)
        objData.sDatosGridView(0, 0) = "Nº"
        ' The ordering column is created here but hidden further down; EliminarLineasSeleccionadas
        ' shows it again, sorted ascending, when line moving is active.
        objData.sDatosGridView(0, 1) = OrderFieldName
        objData.sDatosGridView(0, 2) = "70"
        objData.sDatosGridView(0, 3) = "Entero"
        ' Image columns are typed Object, have a blank caption and a width of 25.
        objData.sDatosGridView(1, 0) = " "
        objData.sDatosGridView(1, 1) = "imgImagenes"
        objData.sDatosGridView(1, 2) = "25"
        objData.sDatosGridView(1, 3) = "Object"
        objData.sDatosGridView(2, 0) = "DISPONIBLES"
        objData.sDatosGridView(2, 1) = "sDispo"
        objData.sDatosGridView(2, 2) = "90"
        objData.sDatosGridView(2, 3) = "Texto"
        objData.sDatosGridView(3, 0) = "Referencia"
        objData.sDatosGridView(3, 1) = "strReferencia"
        objData.sDatosGridView(3, 2) = "100"
        objData.sDatosGridView(3, 3) = "Texto"
        objData.sDatosGridView(4, 0) = " "
        objData.sDatosGridView(4, 1) = "imgNoDisponibles"
        objData.sDatosGridView(4, 2) = "25"
        objData.sDatosGridView(4, 3) = "Object"
        objData.sDatosGridView(5, 0) = "Descripción"
        objData.sDatosGridView(5, 1) = "strDescripcion"
        objData.sDatosGridView(5, 2) = "200"
        objData.sDatosGridView(5, 3) = "Memo"
        objData.sDatosGridView(6, 0) = "Cantidad"
        objData.sDatosGridView(6, 1) = "numCantidad"
        objData.sDatosGridView(6, 2) = "90"
        objData.sDatosGridView(6, 3) = "Cantidad"
        objData.sDatosGridView(7, 0) = " "
        objData.sDatosGridView(7, 1) = "imgImagen"
        objData.sDatosGridView(7, 2) = "25"
        objData.sDatosGridView(7, 3) = "Object"
        objData.sDatosGridView(8, 0) = sNomCaptionServ
        objData.sDatosGridView(8, 1) = "numServidas"
        objData.sDatosGridView(8, 2) = "100"
        objData.sDatosGridView(8, 3) = "Cantidad"
        objData.sDatosGridView(9, 0) = "Devueltas"
        objData.sDatosGridView(9, 1) = "numDevAlq"
        objData.sDatosGridView(9, 2) = "90"
        objData.sDatosGridView(9, 3) = "Cantidad"
        objData.sDatosGridView(10, 0) = " "
        objData.sDatosGridView(10, 1) = "imgDevAlq"
        objData.sDatosGridView(10, 2) = "25"
        objData.sDatosGridView(10, 3) = "Object"
        objData.sDatosGridView(11, 0) = " "
        objData.sDatosGridView(11, 1) = "imgDevAlq"
        objData.sDatosGridView(11, 2) = "25"
        objData.sDatosGridView(11, 3) = "Object"
        objData.sDatosGridView(12, 0) = "Precio"
        objData.sDatosGridView(12, 1) = "numCoste"
        objData.sDatosGridView(12, 2) = "70"
        objData.sDatosGridView(12, 3) = "Precio"
        objData.sDatosGridView(13, 0) = "% Dto."
        objData.sDatosGridView(13, 1) = "numDto"
        objData.sDatosGridView(13, 2) = "80"
        objData.sDatosGridView(13, 3) = "Porcentaje"
        objData.sDatosGridView(14, 0) = "Importe"
        objData.sDatosGridView(14, 1) = "numImporte"
        objData.sDatosGridView(14, 2) = "90"
        objData.sDatosGridView(14, 3) = "Importe"
        objData.sDatosGridView(15, 0) = "Días"
        objData.sDatosGridView(15, 1) = "numDiasAlq"
        objData.sDatosGridView(15, 2) = "70"
        objData.sDatosGridView(15, 3) = "Entero"
        objData.sDatosGridView(16, 0) = "Coef."
        objData.sDatosGridView(16, 1) = "numCoeficiente"
        objData.sDatosGridView(16, 2) = "70"
        objData.sDatosGridView(16, 3) = "Cantidad"
        objData.sDatosGridView(17, 0) = "F. Inicio"
        objData.sDatosGridView(17, 1) = "fecFechaInicio"
        objData.sDatosGridView(17, 2) = "80"
        objData.sDatosGridView(17, 3) = "Fecha"
        objData.sDatosGridView(18, 0) = "F. Fin"
        objData.sDatosGridView(18, 1) = "fecFechaFin"
        objData.sDatosGridView(18, 2) = "80"
        objData.sDatosGridView(18, 3) = "Fecha"
        objData.sDatosGridView(19, 0) = "L"
        objData.sDatosGridView(19, 1) = "bolLote"
        objData.sDatosGridView(19, 2) = "30"
        objData.sDatosGridView(19, 3) = "CheckBox"
        objData.sDatosGridView(20, 0) = "ID Lote"
        objData.sDatosGridView(20, 1) = "nIdLoteCon"
        objData.sDatosGridView(20, 2) = "70"
        objData.sDatosGridView(20, 3) = "Entero"
        objData.sDatosGridView(21, 0) = "ID Línea"
        objData.sDatosGridView(21, 1) = sIdLineaDoc
        objData.sDatosGridView(21, 2) = "30"
        objData.sDatosGridView(21, 3) = "Entero"

        objData.sDatosGridView(22, 0) = " "
        objData.sDatosGridView(22, 1) = "bNoImprimirLinea"
        objData.sDatosGridView(22, 2) = "40"
        objData.sDatosGridView(22, 3) = "CheckBox"

        ' GrupoRef and SubGrupoRef, with an arrow caption and width 20, are the columns that
        ' receive the group and subgroup lookup editors added after the grid is built; the
        ' strGrupoRef and strSubGrupoRef columns are separate text columns.
        objData.sDatosGridView(23, 0) = "ↆ"
        objData.sDatosGridView(23, 1) = "GrupoRef"
        objData.sDatosGridView(23, 2) = "20"
        objData.sDatosGridView(23, 3) = "Memo"
        objData.sDatosGridView(24, 0) = "Grupo Referencia"
        objData.sDatosGridView(24, 1) = "strGrupoRef"
        objData.sDatosGridView(24, 2) = "150"
        objData.sDatosGridView(24, 3) = "Memo"
        objData.sDatosGridView(25, 0) = " "
        objData.sDatosGridView(25, 1) = "imgGrupoRef"
        objData.sDatosGridView(25, 2) = "25"
        objData.sDatosGridView(25, 3) = "Object"
        objData.sDatosGridView(26, 0) = "ↆ"
        objData.sDatosGridView(26, 1) = "SubGrupoRef"
        objData.sDatosGridView(26, 2) = "20"
        objData.sDatosGridView(26, 3) = "Memo"
        objData.sDatosGridView(27, 0) = "Nº Pedido"
        objData.sDatosGridView(27, 1) = "sNumPedido"
        objData.sDatosGridView(27, 2) = "95"
        objData.sDatosGridView(27, 3) = "Texto"

        objData.sDatosGridView(28, 0) = "SubGrupo Referencia"
        objData.sDatosGridView(28, 1) = "strSubGrupoRef"
        objData.sDatosGridView(28, 2) = "150"
        objData.sDatosGridView(28, 3) = "Memo"

        objData.sDatosGridView(29, 0) = "Nº Serie/s"
        objData.sDatosGridView(29, 1) = "strNumSeries"
        objData.sDatosGridView(29, 2) = "150"
        objData.sDatosGridView(29, 3) = "Memo"

        objData.sDatosGridView(30, 0) = "Lote"
        objData.sDatosGridView(30, 1) = "strLote"
        objData.sDatosGridView(30, 2) = "80"
        objData.sDatosGridView(30, 3) = "Texto"
        objData.sDatosGridView(31, 0) = "Almacen"
        ' The warehouse column is declared Entero and holds numCdAlmacen; the lookup attached
        ' below displays strNomAlmacen for that code.
        objData.sDatosGridView(31, 1) = "numCdAlmacen"
        objData.sDatosGridView(31, 2) = "120"
        objData.sDatosGridView(31, 3) = "Entero"

        objData.sDatosGridView(32, 0) = "Nº Albarán"
        objData.sDatosGridView(32, 1) = "strNumAlbaran"
        objData.sDatosGridView(32, 2) = "90"
        objData.sDatosGridView(32, 3) = "Texto"

        objData.sDatosGridView(33, 0) = "nIdConPedProve"
        objData.sDatosGridView(33, 1) = "nIdConPedProve"
        objData.sDatosGridView(33, 2) = "70"
        objData.sDatosGridView(33, 3) = "Entero"

        'CONTROL DE ESTILOS DE FUENTE
        objData.sDatosGridView(34, 0) = "N"
        ' The font style columns (bold, underline, italic, strikeout, font, size, text and back
        ' colour) are created so their values are part of the bound rows, but all of them are
        ' hidden further down.
        objData.sDatosGridView(34, 1) = "bolNegrita"
        objData.sDatosGridView(34, 2) = "30"
        objData.sDatosGridView(34, 3) = "CheckBox"

        objData.sDatosGridView(35, 0) = "S"
        objData.sDatosGridView(35, 1) = "bolSubRayado"
        objData.sDatosGridView(35, 2) = "30"
        objData.sDatosGridView(35, 3) = "CheckBox"

        objData.sDatosGridView(36, 0) = "I"
        objData.sDatosGridView(36, 1) = "bolItalica"
        objData.sDatosGridView(36, 2) = "30"
        objData.sDatosGridView(36, 3) = "CheckBox"

        objData.sDatosGridView(37, 0) = "T"
        objData.sDatosGridView(37, 1) = "bolTachado"
        objData.sDatosGridView(37, 2) = "30"
        objData.sDatosGridView(37, 3) = "CheckBox"

        objData.sDatosGridView(38, 0) = "Fuente"
        objData.sDatosGridView(38, 1) = "strFuenteDescri"
        objData.sDatosGridView(38, 2) = "90"
        objData.sDatosGridView(38, 3) = "Texto"

        objData.sDatosGridView(39, 0) = "FuenteSize"
        objData.sDatosGridView(39, 1) = "numFuenteSize"
        objData.sDatosGridView(39, 2) = "70"
        objData.sDatosGridView(39, 3) = "Cantidad"

        objData.sDatosGridView(40, 0) = "ColorFuente"
        objData.sDatosGridView(40, 1) = "numColorFuente"
        objData.sDatosGridView(40, 2) = "70"
        objData.sDatosGridView(40, 3) = "Entero"

        objData.sDatosGridView(41, 0) = "ColorFondo"
        objData.sDatosGridView(41, 1) = "numColorFondo"
        objData.sDatosGridView(41, 2) = "70"
        objData.sDatosGridView(41, 3) = "Entero"
        objData.sDatosGridView(42, 0) = "Ref. Proveedor"
        objData.sDatosGridView(42, 1) = "strRefFabricante"
        objData.sDatosGridView(42, 2) = "120"
        objData.sDatosGridView(42, 3) = "Texto"

        objData.sDatosGridView(43, 0) = "Formula Dto."
        objData.sDatosGridView(43, 1) = "strFormulaDto"
        objData.sDatosGridView(43, 2) = "120"
        objData.sDatosGridView(43, 3) = "Texto"

        ' CrearColumnasGrid receives the column array, lSql and the table name ConAlbProveedores
        ' and returns the DataTable that becomes the grid's data source. bPrimeraVez is passed
        ' with the value it has before this method sets it to True at the end.
        dTable = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", objData.sDatosGridView, "", "ConAlbProveedores", lSql, True, bPrimeraVez, False, False, False, Nothing)

        GridDetalles.DataSource = dTable


        ' lSql is reused for the lookup queries once the grid is bound. Group and subgroup
        ' descriptions are matched on strDescripcion, while the warehouse lookup stores
        ' numCdAlmacen and shows strNomAlmacen.
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)


        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Helper fields stay in the bound table but are hidden. Each name must match a column of
        ' the view: Columns(name) yields Nothing for an unknown field, and setting Visible on
        ' Nothing fails.
        GridDetallesView.Columns("bolLote").Visible = False
        GridDetallesView.Columns("nIdConPedProve").Visible = False
        GridDetallesView.Columns("nIdLoteCon").Visible = False

        GridDetallesView.Columns("bolNegrita").Visible = False
        GridDetallesView.Columns("bolSubRayado").Visible = False
        GridDetallesView.Columns("bolItalica").Visible = False
        GridDetallesView.Columns("bolTachado").Visible = False
        GridDetallesView.Columns("strFuenteDescri").Visible = False
        GridDetallesView.Columns("numFuenteSize").Visible = False
        GridDetallesView.Columns("numColorFuente").Visible = False
        GridDetallesView.Columns("numColorFondo").Visible = False

        GridDetallesView.Columns(OrderFieldName).Visible = False


        ' The no-print check column has a blank caption, so its header shows a print icon instead,
        ' aligned to the far side.
        CType(GridDetallesView.Columns("bNoImprimirLinea"), DevExpress.XtraGrid.Columns.GridColumn).ImageOptions.Image = My.Resources.PrintDialog_16x16
        CType(GridDetallesView.Columns("bNoImprimirLinea"), DevExpress.XtraGrid.Columns.GridColumn).AppearanceHeader.Options.UseImage = True
        CType(GridDetallesView.Columns("bNoImprimirLinea"), DevExpress.XtraGrid.Columns.GridColumn).ImageOptions.Alignment = StringAlignment.Far

        If chkAlquiler.Checked = False Then
            GridDetallesView.Columns("numDevAlq").Visible = False
            GridDetallesView.Columns("imgDevAlq").Visible = False
        Else
            GridDetallesView.Columns("numDevAlq").Visible = True
            GridDetallesView.Columns("imgDevAlq").Visible = True
        End If

        ' These two lines run after the rental branch above in every case, so the
        ' returned-quantity columns always end up hidden, whatever the checkbox state.
        GridDetallesView.Columns("numDevAlq").Visible = False
        GridDetallesView.Columns("imgDevAlq").Visible = False


        ' The coefficient, days, start date and end date columns are shown only on rental
        ' documents.
        If chkAlquiler.Checked = False Then
            GridDetallesView.Columns("numCoeficiente").Visible = False
            GridDetallesView.Columns("numDiasAlq").Visible = False
            GridDetallesView.Columns("fecFechaFin").Visible = False
            GridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            GridDetallesView.Columns("numCoeficiente").Visible = True
            GridDetallesView.Columns("numDiasAlq").Visible = True
            GridDetallesView.Columns("fecFechaFin").Visible = True
            GridDetallesView.Columns("fecFechaInicio").Visible = True
        End If

        GridDetallesView.Columns("sDispo").Visible = False
        ' The not-available image column appears only when availability control is on in the
        ' general configuration and the document is a rental one. The sDispo text column above is
        ' hidden in every case.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            GridDetallesView.Columns("imgNoDisponibles").Visible = True
        Else
            GridDetallesView.Columns("imgNoDisponibles").Visible = False
        End If

        '18/04/2014
        GridDetallesView.Columns("strNumAlbaran").Visible = False
        GridDetallesView.Columns("nIdConAlbProve").Visible = False


        GridDetallesView.OptionsView.ShowFooter = False
        GridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True

        GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        '11/07/2012
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            ' Users whose configuration sets bNoVerPrecios get the price columns switched off and
            ' the footer frame hidden; this check runs on every call.
            Call objDesignerGridBand.ApagarColumnasPrecios(GridDetalles)
            NavigationFramePie.Visible = False
        End If
        '18/09/2012
        If bPrimeraVez = False Then
            ' The saved column positions and the editable-column marks are applied only while
            ' bPrimeraVez is False. Because the flag is set to True just below, later calls skip
            ' this block unless the flag is reset to False.
            Call objBuscarGrid.CargaConfiguracionPosicionColGrid(GridDetalles, GridDetallesView)

            'Control de Campos Libres
            MarcarColumnasEditables()

        End If

        bPrimeraVez = True

        GridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

    End Sub

    ''' <summary>
    ''' Acts only when a tax type is selected and a tax regime is chosen. RecalcularIva runs only
    ''' for a nonzero txtCodigo. It receives the delivery-note line table with its number and
    ''' line-id fields, the supplier table and key, and numCoste as the price field. With code 0 no
    ''' recalculation is made, but lines and totals are still reloaded.
    ''' </summary>
    Private Sub CalcularIva()

        If Not slueTipoIva.EditValue Is Nothing And cboRegiIva.Text <> "" Then
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(CLng(txtCodigo.EditValue), cboRegiIva.Text, CBool(chkMonoIva.EditValue), txtNumeroDoc.Text, chkAlquiler.Checked, "ConAlbProveedores", "strNumAlbaran", "nIdConAlbProve", CInt(slueTipoIva.EditValue), "Proveedores", "numCdProveedor", "numCoste")
            End If
            ' Lines are reloaded before totals, so the totals are computed after any recalculated
            ' line values are in place.
            MostrarDetalles()
            MostrarTotales()
        End If

    End Sub


    ''' <summary>
    ''' Does nothing in query mode (ModoBarra "CONSULTAS"). The warehouse defaults to the user's
    ''' preferred warehouse, or to 1 when that setting is 0. The panel's start and end dates are
    ''' copied from the document's start and return dates.
    ''' </summary>
    Private Sub PanelAltaArticulos()

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        GridDetalles.Visible = True

        ' Page 1 of NavigationAltasRef is opened, and DoEvents processes pending window messages
        ' before the open and close buttons are swapped.
        NavigationAltasRef.SelectedPageIndex = 1
        Application.DoEvents()

        'PONGO EL BOTON DE CERRAR PANEL
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True

    End Sub


    ''' <summary>
    ''' Undoes what one delivery-note line caused and deletes it from ConAlbProveedores, reading
    ''' every value from grid row nRow, so that row must still be in the view; the caller removes
    ''' the grid row afterwards. The steps run in a fixed order: order served quantities first, then
    ''' stock, then the delete, then availability. The last step re-reads the order line and so
    ''' depends on the first.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)
        Dim sSql As String
        Dim bArticuloAlmacenable As Boolean
        Dim dTable As DataTable
        Dim reg As DataRow
        Dim sNumDocVin As String
        ' With an empty document number, UsuarioNum is used as the linked document number, the
        ' same choice EliminarLineasSeleccionadas makes for statistics.
        If txtNumeroDoc.Text <> "" Then
            sNumDocVin = txtNumeroDoc.Text
        Else
            sNumDocVin = objFunciones.UsuarioNum
        End If
        '5/11/2014 Albaranamos

        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) > 0 Then
            sSql = "UPDATE ConPedProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")), False) & ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND nIdConPedProve=" & GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve") & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
        End If


        ' For a lot line, the order's component lines are those whose strLote equals this line's
        ' reference and whose nIdLoteCon matches. One UPDATE per component subtracts that
        ' component's own numCantidad from its numServidas.
        If GridDetallesView.GetRowCellValue(nRow, "bolLote") Then
            sSql = "SELECT nIdConPedProve, strNumPedido, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPedProveedores WHERE strNumPedido='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "' AND strLote='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND nIdLoteCon=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))
            dTable = objFunciones.LlenarDataTable(sSql)
            For Each reg In dTable.Rows
                sSql = "UPDATE ConPedProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(reg("numCantidad")), False) & ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(reg("strReferencia")), "'", "''") & "' AND nIdConPedProve=" & objFunciones.QuitarNulo(reg("nIdConPedProve")) & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(reg("strNumPedido")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If


        'UN ALBARAN DE PROVEEDOR SUMA STOK
        bArticuloAlmacenable = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.TipoTexto, Funciones.NumTipoDato.TipoBooleano, "")
        ' Stock moves only for articles flagged bolCompraVenta in Articulos. Removing the line
        ' books a SALIDA of the line's quantity from its warehouse, reversing the entry the
        ' delivery note made.
        If bArticuloAlmacenable = True Then
            objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))), CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))), 0)
        End If

        'Canceladas las Disponibilidades sumamos
        Dim sReferencia As String, sDescripcion As String, dFechaInicio As Date, dFechaFin As Date, nCdAlmacen As Integer, fCantidad As Single, fImporte As Single, nIdAlbCon As Long
        Dim sNumPedido As String, nIdPedCon As Long, fPorcenDto As Single, fImporteDto As Single
        ' Values needed after the DELETE are copied from the grid row first. A date stays at the
        ' default Date value when its cell does not hold a date.
        sReferencia = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        sDescripcion = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then dFechaInicio = GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dFechaFin = GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        nCdAlmacen = CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))
        fCantidad = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")))
        fImporte = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCoste")))
        nIdAlbCon = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve"))
        sNumPedido = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido"))
        nIdPedCon = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))
        fPorcenDto = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numDto")))
        fImporteDto = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numImporte")))

        ' The stored line is matched by its line id together with its reference.
        sSql = "DELETE FROM ConAlbProveedores WHERE nIdConAlbProve=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) & " AND strReferencia='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

        'Si tenemos control de disponibilidades 
        'Si es Compra miramos si estaba siendo Reservado o no
        'Si Estaba siendo reservado devolvemos disponibilidades y si estaba Disponible no hacemos nada
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If sReferencia <> "." Then 'No es mensaje
                ' Availability created for this delivery-note line is removed with the ELIMINAR
                ' action and a quantity of 0.
                objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumDocVin, sReferencia, nIdAlbCon, nCdAlmacen, dFechaInicio, dFechaFin, 0, "ELIMINAR", lstProcesos)

                'Sumamos Disponibilidades en caso de Pedidos Asociados
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve FROM ConPedProveedores WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedProve=" & nIdPedCon
                dTable = objFunciones.LlenarDataTable(sSql)
                If dTable.Rows.Count = 1 Then
                    reg = dTable.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", reg("strNumPedido"), reg("strReferencia"), reg("nIdConPedProve"), reg("numCdAlmacen"), reg("fecFechaInicio"), reg("fecFechaFin"), (reg("numCantidad") - reg("numServidas")), "CREAR", lstProcesos)
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Deletes the selected lines as one batch. It checks the user's permission and asks for
    ''' confirmation. It then refuses the whole batch if any non-message line has served quantity,
    ''' deletes each row through EliminarLinea, and only after that removes the rows from the grid
    ''' and refreshes totals and statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim i As Integer
        Dim msEliminarDato As MsgBoxResult
        Dim grdVistaDetalle As BandedGridView

        Dim sNumDocVin As String

        grdVistaDetalle = GridDetallesView
        ' Focus moves to txtReferencia and pending messages are processed before the selection is
        ' read.
        txtReferencia.Focus()
        Application.DoEvents()

        'Control de Configuracion de Usuario
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            ' The NoElimDocNiDetal restriction applies only outside ALTAS mode; in ALTAS mode
            ' lines can always be deleted here.
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If grdVistaDetalle.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        ' A single selection is confirmed with the focused row's reference and description;
        ' several rows get a generic question. Any answer other than Yes cancels.
        If grdVistaDetalle.SelectedRowsCount = 1 Then
            msEliminarDato = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(grdVistaDetalle.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(grdVistaDetalle.GetFocusedRowCellValue("strDescripcion")) & ".?", "")
            If Not msEliminarDato = vbYes Then
                Exit Sub
            End If
        Else
            msEliminarDato = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
            If Not msEliminarDato = vbYes Then
                Exit Sub
            End If
        End If


        ' Validation pass over every selected row before anything is changed, so a refused batch
        ' deletes nothing. Negative handles, which are group rows, are skipped. AndAlso keeps CDbl
        ' from running on numServidas for message lines (reference ".").
        For i = 0 To grdVistaDetalle.SelectedRowsCount - 1
            If grdVistaDetalle.GetSelectedRows(i) >= 0 Then
                If objFunciones.QuitarNulo(grdVistaDetalle.GetRowCellValue(grdVistaDetalle.GetSelectedRows(i), "strReferencia")) <> "." AndAlso CDbl(grdVistaDetalle.GetRowCellValue(grdVistaDetalle.GetSelectedRows(i), "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Facturadas.", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        Next

        ' RenumerarLineas runs while the rows to delete are still in the grid.
        If bMoverLineasActivado Then
            Call RenumerarLineas(True)
        End If

        ' Database pass: message lines go straight to EliminarLinea, while other lines are checked
        ' again first. Handles from GetSelectedRows stay valid because no grid row is removed
        ' until after this loop.
        For i = 0 To grdVistaDetalle.SelectedRowsCount - 1

            If grdVistaDetalle.GetSelectedRows(i) >= 0 Then 'Esto si es valido

                Dim NRow = grdVistaDetalle.GetSelectedRows(i)


                If objFunciones.QuitarNulo(grdVistaDetalle.GetRowCellValue(NRow, "strReferencia")) = "." Then
                    EliminarLinea(NRow)
                Else
                    ' A line with any quantity in numServidas cannot be deleted. Such lines were
                    ' refused above, before any line was deleted.
                    If CDbl(grdVistaDetalle.GetRowCellValue(NRow, "numServidas")) > 0 Then
                        objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Facturadas.", False, False, False, "", "")
                        Exit Sub

                    Else
                        EliminarLinea(NRow)
                    End If


                End If

            End If

        Next

        ' The same selection is removed from the view only now, after every stored line has been
        ' deleted. UpdateCurrentRow then commits the view's current row before totals are
        ' recalculated.
        grdVistaDetalle.DeleteSelectedRows()
        grdVistaDetalle.UpdateCurrentRow()

        MostrarTotales()

        If bMoverLineasActivado Then
            ' In line-moving mode the ordering column, hidden when the grid was built, is sorted
            ' ascending and shown again.
            grdVistaDetalle.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            grdVistaDetalle.Columns(OrderFieldName).Visible = True

        End If

        Application.DoEvents()
        ' slueNombre is enabled again only when no rows remain. The DoEvents just before lets
        ' pending messages run before RowCount is read.
        If grdVistaDetalle.RowCount = 0 Then
            slueNombre.Enabled = True
        End If


        ' Statistics are recalculated for the document number, or for UsuarioNum when the number
        ' is empty, the same choice EliminarLinea makes.
        If txtNumeroDoc.Text = "" Then
            sNumDocVin = objFunciones.UsuarioNum
        Else
            sNumDocVin = txtNumeroDoc.Text
        End If

        Call CalcularPartidasEstadisticas(sNumDocVin)

    End Sub

End Class
