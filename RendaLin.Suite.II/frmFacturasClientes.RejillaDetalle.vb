' Sets up the customer-invoice detail grid, refreshes VAT and totals, opens the article-entry
' panel, and registers a new barcode (EAN) record for an article. MostrarDetallesDOCUMENTOS passes
' a column spec and a query to objDesignerGridBand, which builds the columns and the data table;
' the result is bound to GridDetalles, lookups are attached, and columns are shown or hidden from
' form checkboxes and the user's price setting. The form-level flag bPrimeraVez limits
' saved-layout loading to the first call. CrearEan builds one INSERT into Articulos_Ean and then
' raises stock in that warehouse's own table.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "MOSTRAR REFERENCIAS"
    ''' <summary>
    ''' lSql is the query whose rows fill the grid. sIdLineaDoc, sNombreDocVin and sNombreIdLinVin
    ''' supply field names for columns whose names depend on the linked document.
    ''' </summary>
    Public Sub MostrarDetallesDOCUMENTOS(ByVal lSql As String, ByRef sTipoCliProRef As String, ByVal sTablaCon As String, ByVal sIdLineaDoc As String, ByVal sNomCaptionServ As String, ByVal sNombreDocVin As String, ByVal sNombreIdLinVin As String, ByVal sTipoDoc As String, ByVal sNombrePrecio As String)
        Dim objGrid As Funciones.DiseñoGrid
        objGrid = New Funciones.DiseñoGrid
        Dim dtsMostrar As New DataSet
        ' Each row holds caption, field name, width and editor type. The row order sets the
        ' initial column order. The OrderFieldName column is hidden further down and only carries
        ' the line order.
        objGrid.sDatosGridView = {{"Nº", OrderFieldName, "70", "Entero"},
                                  {" ", "imgImagenes", "25", "Object"},
                                  {"Referencia", "strReferencia", "100", "Texto"},
                                  {"Descripción", "strDescripcion", "200", "Memo"},
                                  {"Cantidad", "numCantidad", "90", "Cantidad"},
                                  {"Precio", "numPrecio", "70", "Precio"},
                                  {"% Dto.", "numDto", "80", "Porcentaje"},
                                  {"% Gastos 1", "numPorDtoGasto1", "90", "Porcentaje"},
                                  {"% Gastos 2", "numPorDtoGasto2", "90", "Porcentaje"},
                                  {"Importe", "numImporte", "90", "Importe"},
                                  {"Días", "numDiasAlq", "70", "Entero"},
                                  {"Coef.", "numCoeficiente", "70", "Cantidad"},
                                  {"F. Inicio", "fecFechaInicio", "80", "Fecha"},
                                  {"F. Fin", "fecFechaFin", "80", "Fecha"},
                                  {"L", "bolLote", "30", "CheckBox"},
                                  {"ID Lote", "nIdLoteCon", "70", "Entero"},
                                  {"ID Línea", sIdLineaDoc, "30", "Entero"},
                                  {" ", "bNoImprimirLinea", "40", "CheckBox"},
                                  {"ↆ", "GrupoRef", "20", "Memo"},
                                  {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                                  {" ", "imgGrupoRef", "25", "Object"},
                                  {"ↆ", "SubGrupoRef", "20", "Memo"},
                                  {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"},
                                  {"Nº Albarán", sNombreDocVin, "100", "Texto"},
                                  {"Nº Serie/s", "strNumSeries", "150", "Memo"},
                                  {"Lote", "strLote", "80", "Texto"},
                                  {"Almacen", "numCdAlmacen", "120", "Entero"},
                                  {"Nº Factura", "strNumFactura", "90", "Texto"},
                                  {sNombreIdLinVin, sNombreIdLinVin, "70", "Entero"},
                                  {"N", "bolNegrita", "30", "CheckBox"},
                                  {"S", "bolSubRayado", "30", "CheckBox"},
                                  {"I", "bolItalica", "30", "CheckBox"},
                                  {"T", "bolTachado", "30", "CheckBox"},
                                  {"Fuente", "strFuenteDescri", "90", "Texto"},
                                  {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                                  {"ColorFuente", "numColorFuente", "70", "Entero"},
                                  {"ColorFondo", "numColorFondo", "70", "Entero"},
                                  {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                                  {"Formula Dto.", "strFormulaDto", "120", "Texto"}}

        ' bPrimeraVez is passed in before this method changes it. The returned table is kept in
        ' the form field dt and bound directly.
        dt = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", objGrid.sDatosGridView, "", "ConFacClientes", lSql, True, bPrimeraVez, False, False, False, Nothing)
        GridDetalles.DataSource = dt


        ' lSql is reused here because the caller's query is no longer needed once the grid is
        ' built. The group and subgroup lookups use strDescripcion for both field arguments. The
        ' warehouse lookup pairs numCdAlmacen with strNomAlmacen.
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)
        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' ColumnByFieldName returns Nothing for a field that is not in the grid, so each hidden
        ' field must exist or the property set throws. nIdConAlbCliente and nIdConFacCliente are
        ' not literal entries in the spec, so they must come from the caller's field-name
        ' parameters or the query.
        GridDetallesView.Columns.ColumnByFieldName("bolLote").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("nIdLoteCon").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("strRefFabricante").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("nIdConAlbCliente").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("bolNegrita").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("bolSubRayado").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("bolItalica").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("bolTachado").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("strFuenteDescri").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("numFuenteSize").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("numColorFuente").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("numColorFondo").Visible = False
        GridDetallesView.Columns.ColumnByFieldName(OrderFieldName).Visible = False
        ' The no-print checkbox column gets a printer icon in its header, placed at the far side
        ' of the caption.
        GridDetallesView.Columns.ColumnByFieldName("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
        GridDetallesView.Columns.ColumnByFieldName("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
        GridDetallesView.Columns.ColumnByFieldName("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far
        ' Both branches set visibility explicitly, so calling this again after chkAlquiler is
        ' toggled shows or hides the rental columns (days, coefficient, start and end dates).
        If Not chkAlquiler.Checked Then
            GridDetallesView.Columns.ColumnByFieldName("numCoeficiente").Visible = False
            GridDetallesView.Columns.ColumnByFieldName("numDiasAlq").Visible = False
            GridDetallesView.Columns.ColumnByFieldName("fecFechaFin").Visible = False
            GridDetallesView.Columns.ColumnByFieldName("fecFechaInicio").Visible = False
        Else
            GridDetallesView.Columns.ColumnByFieldName("numCoeficiente").Visible = True
            GridDetallesView.Columns.ColumnByFieldName("numDiasAlq").Visible = True
            GridDetallesView.Columns.ColumnByFieldName("fecFechaFin").Visible = True
            GridDetallesView.Columns.ColumnByFieldName("fecFechaInicio").Visible = True
        End If

        ' The expense-percentage columns are only adjusted when the user may see prices. Otherwise
        ' the block at 117 hides the price columns and the footer panel.
        If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            If chkGastosGenerales.Checked Then
                GridDetallesView.Columns.ColumnByFieldName("numPorDtoGasto1").Visible = True
                GridDetallesView.Columns.ColumnByFieldName("numPorDtoGasto2").Visible = True
            Else
                GridDetallesView.Columns.ColumnByFieldName("numPorDtoGasto1").Visible = False
                GridDetallesView.Columns.ColumnByFieldName("numPorDtoGasto2").Visible = False
            End If
        End If

        GridDetallesView.Columns.ColumnByFieldName("strNumFactura").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("nIdConFacCliente").Visible = False
        GridDetallesView.Columns.ColumnByFieldName("nIdConAlbCliente").Visible = False
        GridDetallesView.OptionsView.ShowFooter = False
        GridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
        GridDetallesView.BorderStyle = BorderStyles.NoBorder
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objDesignerGridBand.ApagarColumnasPrecios(GridDetalles)
            NavigationFramePie.Visible = False
        End If
        ' On the first call bPrimeraVez is False, so the saved column layout is loaded and
        ' editable columns are marked. Setting it to True afterwards skips both steps on later
        ' refreshes.
        If bPrimeraVez = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridDetalles, GridDetallesView)
            MarcarColumnasEditables()
        End If
        bPrimeraVez = True
        GridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
    End Sub
#End Region
    Private Sub CalcularIva()
        ' `And` evaluates both conditions. Both the VAT type and the VAT regime must be set, or
        ' nothing is recalculated or refreshed.
        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then
            ' Stored lines are recalculated only for a document that already has a code. An
            ' unsaved document (code 0) still gets its grid and totals refreshed.
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(CLng(txtCodigo.EditValue), cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc.Text, chkAlquiler.Checked, "ConFacClientes", "strNumFactura",
                              "nIdConFacCliente", CInt(slueTipoIva.EditValue), "Clientes", "numCdCliente", "numPrecio")
            End If

            ' The grid is reloaded before the totals so that the totals reflect the recalculated
            ' lines.
            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub

    Private Sub PanelAltaArticulos()
        ' The panel never opens in query mode, so read-only browsing cannot start line entry.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If

        ' A user default warehouse of 0 means none is set, and warehouse 1 is used instead.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else

            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' The entry panel starts with the document's tariff and the document's rental start and
        ' return dates.
        seTarifa.EditValue = txtTarifa.EditValue

        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        GridDetalles.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1

        ' Pending window messages are processed after the page switch and before the show/hide
        ' buttons swap and the navigation frame is made visible.
        Application.DoEvents()
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
    End Sub

    ''' <summary>
    ''' Quotes in sRef and sNumSerie are doubled, so these copies can be embedded in SQL literals.
    ''' The warehouse value is concatenated unquoted as a number.
    ''' </summary>
    Private Sub CrearEan(ByVal sRef As String, ByVal sNumSerie As String)
        Dim sSql As String
        Dim nEans As Integer
        Dim sRefSql As String = Replace(sRef, "'", "''")
        Dim sNumSerieSql As String = Replace(sNumSerie, "'", "''")
        sSql = "SELECT DISTINCT  bolConfirCantLaser, strReferencia, strDescripcion, COUNT(strEan) AS nEans FROM Articulos_Ean " &
               "WHERE strReferencia='" & sRefSql & "' AND numCdAlmacen=" & slueAlmacen.EditValue &
               " GROUP BY bolConfirCantLaser, strReferencia, strDescripcion"

        Dim dtArt As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drArt As DataRow
        ' The grouped query returns one row per distinct flag/description pair. The "confirm
        ' quantity" block therefore applies only when exactly one row comes back with the flag
        ' set.
        If dtArt.Rows.Count = 1 Then
            drArt = dtArt.Rows(0)
            If drArt("bolConfirCantLaser") = True Then
                objMsgBoxVoz.Show("No se Permite Crear Más de un Código de Barras a los Artículos de 'Confirmar Cantidad'", False, False, False, "", "")
                Exit Sub
            End If
        End If
        ' nEans is the count of existing barcodes for the article in this warehouse. It stays 0
        ' when the article has none yet.
        If dtArt.Rows.Count > 0 Then
            drArt = dtArt.Rows(0)
            nEans = drArt("nEans")
        End If
        Dim sCodFamilia As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        Dim sCodSubFamilia As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        Dim sWhere, sSelect As String
        Dim nIdEan As Long
        Dim nSerie As Integer

        ' sSelect (column list) and sWhere (value list) are built in parallel. Each column added
        ' must be followed by exactly one value in the same position, or the INSERT fails.
        sSelect = "numID"
        ' The counter result serves both as the row ID and as the offset for the generated EAN
        ' below.
        nIdEan = objFunciones.Contador("Articulos_Ean", "A")
        sWhere = nIdEan

        sSelect = sSelect & ",strReferencia"
        sWhere = sWhere & ",'" & sRefSql & "'"

        sSelect = sSelect & ",strDescripcion"
        Dim sDescripcion As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        sWhere = sWhere & ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"

        sSelect = sSelect & ",strNumSerie"
        ' nSerie is not assigned, so it adds 0. For example, reference "A1", family "F", subfamily
        ' "S" and 3 existing EANs give the serial "A1-F-S-/3".
        sWhere = sWhere & ",'" & sRefSql & "-" & sCodFamilia & "-" & sCodSubFamilia & "-/" & nEans + nSerie & "'"

        sSelect = sSelect & ",strNumSerieFabrica"
        sWhere = sWhere & ",'" & sNumSerieSql & "'"

        sSelect = sSelect & ",strCodFamilia"
        sWhere = sWhere & ",'" & objFunciones.QuitarNulo(sCodFamilia) & "'"

        sSelect = sSelect & ",strCodSubFamilia"
        sWhere = sWhere & ",'" & objFunciones.QuitarNulo(sCodSubFamilia) & "'"

        sSelect = sSelect & ",strEan"
        ' The EAN is the base number plus the row ID. ID 57 gives "8400000000057", and the RFID
        ' tag below appends eleven zeros to it: "840000000005700000000000".
        Dim nCodigoEan As Long = 8400000000000
        sWhere = sWhere & ",'" & nCodigoEan + nIdEan & "'"

        sSelect = sSelect & ",sTagRfid"
        sWhere = sWhere & ",'" & nCodigoEan + nIdEan & "00000000000'"

        sSelect = sSelect & ",numCdAlmacen"
        sWhere = sWhere & "," & slueAlmacen.EditValue

        sSelect = sSelect & ",bLibre"
        sWhere = sWhere & "," & 1

        sSelect = sSelect & ",bEanVenta"
        sWhere = sWhere & "," & 1

        sSelect = sSelect & ",fFechaInventario"
        ' Inventory and purchase dates both come from the document date, written as dd/MM/yyyy
        ' text literals.
        sWhere = sWhere & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sSelect = sSelect & ",fecFechaCompra"
        sWhere = sWhere & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        Dim bCantConf As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
        ' The flag column is added only for flagged articles. Otherwise the column is omitted and
        ' takes whatever the table supplies.
        If bCantConf Then

            sSelect = sSelect & ",bolConfirCantLaser"
            sWhere = sWhere & "," & 1

        End If

        ' The barcode row is inserted before the stock update. If the update then fails, the new
        ' EAN row stays in place.
        sSql = "INSERT INTO Articulos_Ean (" & sSelect & ") VALUES (" & sWhere & ")"
        objFunciones.ExecuteSql(sSql)

        '*****  ACTUALIZAR LOS ALMACENES  *****
        sSql = "UPDATE Almacen" & slueAlmacen.EditValue &
               " SET numStock=numStock+(1), nDisponibleEans=nDisponibleEans+(1)" &
               " WHERE IdArticulo='" & sRefSql & "'"
        ' Each warehouse has its own table named from its code; warehouse 2 gives Almacen2. The
        ' article's stock and available-EAN counts each rise by one, matching the single barcode
        ' just inserted.
        objFunciones.ExecuteSql(sSql)
    End Sub

End Class
