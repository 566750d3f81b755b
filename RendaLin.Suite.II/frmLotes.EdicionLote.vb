' Loads a lot's composition from the Lotes table and lets the user add lines to it. CargarLote
' fills the detail grid, its lookup columns, the header fields and the cost and sale totals for
' one lot code. A new line starts in slueRef, where closing the lookup copies the article's data
' into the entry fields. Pressing Enter in quantity, price or discount recomputes the amount, and
' cmdAceptar inserts the row, logs it and reloads the lot. The toolbar buttons move
' NavigationFrame1 between page 0 (lot list), page 1 (lot edit) and page 2 (barcode listing), and
' each one shows or hides the others.
Imports Funciones
Imports funciones.clsFunciones
Imports Informes.clsExportarInformes
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Spreadsheet.Charts
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.Tutorials
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win.Gauges.State
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraRichEdit
Imports funciones.basedatos

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Called from aceModificar with the focused lot and again from cmdAceptar after an insert. The
    ''' lot code is also looked up as an article reference in Articulos, so the lot's header data
    ''' lives on an article row while its lines live in Lotes.
    ''' </summary>
    Public Sub CargarLote(ByVal sLote As String)
        Dim dr As DataRow
        Dim det As DiseñoGrid
        Dim sSql As String
        Dim dt As DataTable

        det = New DiseñoGrid

        chkLote.Checked = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", sLote, NumTipoDato.cblString, 3, "")
        chkPack.Checked = objFunciones.Vinculo("Articulos", "bolPack", "strReferencia", sLote, NumTipoDato.cblString, 3, "")

        ' Doubling apostrophes keeps the code inside the SQL literal, so O'Neil becomes 'O''Neil'.
        ' The group columns are selected twice: the aliases GrupoRef and SubGrupoRef carry the
        ' lookups attached below, and the original names show the text.
        sSql = "SELECT nNumLineaDocumento, nIdLote, strLote, strDescriLote, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numCoste, numDto, numPrecio, numImporte, numPrecioLote, strEan, strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, bolNegrita, bolSubRayado, bolItalica, bolTachado, numFuenteSize, numColorFuente, numColorFondo, strFuenteDescri FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "'  ORDER BY nNumLineaDocumento"

        ' Each row gives the caption, field name, column width and display type passed to
        ' CrearColumnasGrid.
        det.sDatosGridView = New String(,) {{"ID", "nIdLote", "8", "Entero"},
                                            {"Posición", "nNumLineaDocumento", "100", "Entero"},
                                            {" ", "imgEvolRef", "25", "Object"},
                                            {" ", "imgImagenes", "25", "Object"},
                                            {"Lote", "strLote", "95", "Texto"},
                                            {"Descripción Lote", "strDescriLote", "200", "Memo"},
                                            {"Referencia", "strReferencia", "100", "Texto"},
                                            {"Descripción", "strDescripcion", "420", "Memo"},
                                            {"Coste", "numCoste", "90", "Precio"},
                                            {"Cantidad", "numCantidad", "90", "Cantidad"},
                                            {"% Dto.", "numDto", "70", "Porcentaje"},
                                            {"Precio", "numPrecio", "100", "Precio"},
                                            {"Importe", "numImporte", "120", "Importe"},
                                            {" ", "GrupoRef", "20", "Memo"},
                                            {"Grupo Referencia", "strGrupoRef", "180", "Memo"},
                                            {" ", "SubGrupoRef", "20", "Memo"},
                                            {"SubGrupo Referencia", "strSubGrupoRef", "180", "Memo"},
                                            {"Almacen", "numCdAlmacen", "150", "Entero"},
                                            {"N", "bolNegrita", "30", "CheckBox"},
                                            {"S", "bolSubRayado", "30", "CheckBox"},
                                            {"I", "bolItalica", "30", "CheckBox"},
                                            {"T", "bolTachado", "30", "CheckBox"},
                                            {"Fuente", "strFuenteDescri", "90", "Texto"},
                                            {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                                            {"ColorFuente", "numColorFuente", "70", "Entero"},
                                            {"ColorFondo", "numColorFondo", "70", "Entero"}}

        ' bPrimeraDetalles is passed with its value from before this call and only then set to
        ' True, so every later call passes True.
        grdDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDetalles, grdDetallesView, "Articulos", det.sDatosGridView, "Composición del Lote", "Lotes", sSql, False, bPrimeraDetalles, False, False, False, Nothing)
        bPrimeraDetalles = True

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Replaces the raw warehouse number with a lookup that shows strNomAlmacen from Almacenes.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' Both group lookups are bound to the narrow alias columns and display strDescripcion from
        ' their own tables.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)
        sSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        ' The row id stays in the data but is hidden. The view is made editable so that individual
        ' columns can then be opened for editing.
        grdDetallesView.Columns.Item("nIdLote").Visible = False
        grdDetallesView.OptionsBehavior.Editable = True

        grdDetallesView.Columns.Item("strDescripcion").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns.Item("strGrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns.Item("strSubGrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns.Item("GrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns.Item("SubGrupoRef").OptionsColumn.AllowEdit = True

        ' Line order and text formatting fields (bold, underline, italic, strike, font, size,
        ' colours) are loaded with the rows but not shown.
        grdDetallesView.Columns.Item("nNumLineaDocumento").Visible = False
        grdDetallesView.Columns.Item("bolNegrita").Visible = False
        grdDetallesView.Columns.Item("bolSubRayado").Visible = False
        grdDetallesView.Columns.Item("bolItalica").Visible = False
        grdDetallesView.Columns.Item("bolTachado").Visible = False
        grdDetallesView.Columns.Item("strFuenteDescri").Visible = False
        grdDetallesView.Columns.Item("numFuenteSize").Visible = False
        grdDetallesView.Columns.Item("numColorFuente").Visible = False
        grdDetallesView.Columns.Item("numColorFondo").Visible = False

        ' txtLote must be set here, because TotalizarLote, the EAN update and cmdAceptar all read
        ' the lot code from txtLote.Text rather than from sLote.
        txtDescriLote.Text = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sLote, NumTipoDato.cblString, 0, "")
        txtEan.Text = objFunciones.Vinculo("Articulos_Ean", "strEan", "strReferencia", sLote, NumTipoDato.cblString, 1, "")
        txtLote.Text = sLote

        ' Cost is weighted by quantity while the sale value sums stored amounts. For example,
        ' lines of 2 × 5.00 and 3 × 1.50 cost give Coste 14.50. With no lines, SUM still returns
        ' one row whose values are null.
        sSql = "SELECT SUM(numCoste*numCantidad) AS Coste, SUM(numImporte) AS Precio FROM Lotes WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            txtImpoVenta.EditValue = dr("Precio")
            txtImpoCoste.EditValue = dr("Coste")
        End If

        ' An empty code means no single lot, so the grid is grouped by lot description. For a
        ' specific lot, the lot columns would repeat the same value on every row, so they are
        ' hidden.
        If sLote = "" Then
            objFunciones.CrearGrupoGRID(GridLotes, grdDetallesView, "strDescriLote", False, 1)
        Else
            grdDetallesView.Columns.Item("strDescriLote").Visible = False
            grdDetallesView.Columns.Item("strLote").Visible = False
        End If

        slueRef.Focus()

        ' Runs the same totals query again and reopens quantity, price and discount for editing.
        TotalizarLote()

        ' This user setting hides every price-related column in both the list grid and the detail
        ' grid, and also the list footer, where totals would otherwise show.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            GridLotesView.Columns.Item("numCoste").Visible = False
            grdDetallesView.Columns.Item("numCoste").Visible = False
            grdDetallesView.Columns.Item("numDto").Visible = False
            grdDetallesView.Columns.Item("numPrecio").Visible = False
            grdDetallesView.Columns.Item("numImporte").Visible = False
            Me.GridLotesView.OptionsView.ShowFooter = False
        End If

        If bPrimeraDetalles = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(grdDetalles, grdDetallesView)
        End If

        ' The list grid and search panel appear only when GridLotesView has rows. When the lot has
        ' an EAN, it is copied into every Lotes row with this lot code.
        If GridLotesView.RowCount > 0 Then
            Me.GridLotes.Visible = True
            Me.PanelBuscar.Visible = True
            If txtEan.Text <> "" Then
                If txtEan.Text <> "" Then objFunciones.ExecuteSql("UPDATE Lotes SET strEan='" & Replace(txtEan.Text, "'", "''") & "' WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'")
            End If
        Else
            Me.GridLotes.Visible = False
            Me.PanelBuscar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Refreshes txtImpoVenta and txtImpoCoste from the stored lines of the lot in txtLote. Because
    ''' it reads the database, rows must be saved before it reflects them.
    ''' </summary>
    Public Sub TotalizarLote()
        Dim sSql As String
        Dim dr As DataRow
        Dim dt As DataTable

        sSql = "SELECT SUM(numCoste*numCantidad) As Coste, SUM(numImporte) As Precio FROM Lotes WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(sSql)
        For Each dr In dt.Rows
            txtImpoVenta.EditValue = dr("Precio")
            txtImpoCoste.EditValue = dr("Coste")
        Next

        grdDetallesView.Columns.Item("numCantidad").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns.Item("numPrecio").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns.Item("numDto").OptionsColumn.AllowEdit = True

    End Sub

    ''' <summary>
    ''' Opens the lot focused in the list on the edit page. Clearing the sort leaves the rows in the
    ''' query's line-number order.
    ''' </summary>
    Private Sub aceModificar_Click(sender As Object, e As EventArgs) Handles aceModificar.Click
        CargarLote(GridLotesView.GetFocusedRowCellValue("strReferencia"))
        Me.NavigationFrame1.SelectedPageIndex = 1

        aceModificar.Visible = False
        aceMostrarLotes.Visible = True
        aceListadoEan.Visible = True

        grdDetallesView.ClearSorting()
    End Sub

    ''' <summary>
    ''' Returns to the list page and hides the line-editing and cell-format panels.
    ''' </summary>
    Private Sub aceMostrarLotes_Click(sender As Object, e As EventArgs) Handles aceMostrarLotes.Click
        Me.NavigationFrame1.SelectedPageIndex = 0

        aceMostrarLotes.Visible = False
        aceListadoEan.Visible = True
        PanelAsociados.Visible = False
        PanelFormatoCelda.Visible = False
    End Sub

    ''' <summary>
    ''' Builds the barcode and serial-number listing for all lots on page 2, sorted by reference and
    ''' then by EAN, with a warehouse name lookup.
    ''' </summary>
    Private Sub aceListadoEan_Click(sender As Object, e As EventArgs) Handles aceListadoEan.Click
        Dim sSql As String
        Dim det As DiseñoGrid

        det = New DiseñoGrid
        sSql = "SELECT numID, strLote, strDescriLote, strReferencia, strDescripcion, strEan, strNumSerie, strNumSerieFabrica, numCdAlmacen FROM Lotes_Eans_Relacion ORDER BY strReferencia, strEan "

        det.sDatosGridView = New String(,) {{"Lote", "strLote", "95", "Texto"},
                                      {"Descripción Lote", "strDescriLote", "300", "Memo"},
                                      {"Referencia", "strReferencia", "100", "Texto"},
                                      {"Descripción", "strDescripcion", "400", "Memo"},
                                      {"Códigos Asociados", "strEan", "150", "Texto"},
                                      {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                                      {"Almacen", "numCdAlmacen", "100", "Entero"},
                                      {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"}}

        grdListdoEan.DataSource = objDesignerGridBand.CrearColumnasGrid(grdListdoEan, grdListdoEanView, "Listado de Códigos de Barras Asociados", det.sDatosGridView, "Listado de Códigos de Barras Asociados", "Lotes_Eans_Relacion", sSql, False, False, False, False, False, Nothing)
        ' The filter panel is never shown on this listing.
        Me.grdListdoEanView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdListdoEanView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        Me.NavigationFrame1.SelectedPageIndex = 2

        aceModificar.Visible = False
        aceMostrarLotes.Visible = True
        aceListadoEan.Visible = False
    End Sub

    ''' <summary>
    ''' Adds one line to the current lot. Nothing happens until a reference is typed, and an unknown
    ''' reference only shows a message. Column names and values are built as two parallel
    ''' comma-separated strings, so each name must be appended together with its value.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim sReferenciaLote As String
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim sAccion As String

        If slueRef.Text = "" Then
            slueRef.Focus()
        Else
            ' The reference is looked up against itself in Articulos; an empty result is taken to
            ' mean the article does not exist.
            sReferenciaLote = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", slueRef.Text, 1, 1, "")
            If sReferenciaLote = "" Then
                objMsgBoxVoz.Show("La Referencia no Existe,Introduzca una Referencia Válida", False, False, False, "", "")
            Else
                sCampos = "strLote"
                sValores = "'" & Replace(txtLote.Text, "'", "''") & "'"
                ' The new row id comes from the Lotes counter rather than from the database.
                Dim lIdLote As Long = objFunciones.Contador("Lotes", "A")
                sCampos += ",nIdlote"
                sValores += "," & lIdLote
                sCampos += ",strDescriLote"
                sValores += ",'" & Replace(txtDescriLote.Text, "'", "''") & "'"
                sCampos += ",strReferencia"
                sValores += ",'" & Replace(slueRef.Text, "'", "''") & "'"
                sCampos += ",strDescripcion"
                ' The description goes through CaracterNoValido instead of the quote doubling used
                ' for the other text fields.
                sValores += ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
                sCampos += ",numCdAlmacen"
                ' The warehouse and numeric values are concatenated without quotes. The numbers
                ' first pass through PuntosXComas.
                sValores += "," & slueAlmacen.EditValue
                sCampos += ",numCantidad"
                sValores += "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)
                sCampos += ",numPrecio"
                sValores += "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)
                sCampos += ",numDto"
                sValores += "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)
                sCampos += ",numImporte"
                sValores += "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)
                sCampos += ",numCoste"
                sValores += "," & objFunciones.PuntosXComas(txtCoste.EditValue, False)

                sSql = "INSERT INTO Lotes (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)

                ' The audit text records the lot, the reference, the description, quantity, price,
                ' discount and amount under the LOTES module for the current user.
                sAccion = "Lote: " & txtLote.Text & " - Referencia Añadida: " & slueRef.Text & " " & txtDescripcion.Text
                sAccion += vbCrLf & " ( Cantidad:" & txtCantidad.EditValue & "  Precio: " & txtPrecio.EditValue & "  % Descuento: " & txtPorDto.EditValue & " por un Importe de: " & txtImporte.EditValue & ")"
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, sAccion)

                ' Reloading makes the grid and totals include the new row before the entry line is
                ' cleared.
                CargarLote(txtLote.Text)

                cmdAceptar.Visible = False
                cmdCancelar.Visible = False

                LimpiaLinea()
            End If
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        LimpiaLinea()
    End Sub

    ''' <summary>
    ''' Resets the entry line to empty text and zero amounts, and hides Aceptar and Cancelar until
    ''' another reference is chosen from slueRef.
    ''' </summary>
    Private Sub LimpiaLinea()
        GridLotes.Enabled = True

        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        txtPorDto.EditValue = 0.0
        txtImporte.EditValue = 0.0

        cmdCancelar.Visible = False
        cmdAceptar.Visible = False

        slueRef.Focus()
    End Sub

    ''' <summary>
    ''' Enter on the discount fills empty price or discount with 0, recomputes the amount from
    ''' price, quantity and discount, and moves focus to Aceptar so a second Enter saves.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            cmdAceptar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same recalculation as on the discount field, but focus stays on the price.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

        End If
    End Sub

    ''' <summary>
    ''' A quantity of 0 becomes 1 before recalculating, so a line never gets a zero amount just
    ''' because the quantity was left at its cleared value.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' When the reference lookup closes, copies the focused article's description, warehouse and
    ''' cost into the entry line. A missing warehouse defaults to 1.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp

        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueAlmacen.EditValue = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCdAlmacen"))
        If slueAlmacen.Text = "" Then slueAlmacen.EditValue = 1
        txtCoste.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCoste"))

        ' txtTarifa picks the price column: 0 uses numPVP and 1 to 4 use numTarifa1 to numTarifa4.
        ' Any other value leaves the price unchanged.
        Select Case txtTarifa.EditValue
            Case 0
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numPVP"))
            Case 1
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa1"))
            Case 2
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa2"))
            Case 3
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa3"))
            Case 4
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa4"))
        End Select

        ' Showing Aceptar and Cancelar here means a line can only be saved after a reference has
        ' been picked. Focus then moves to quantity to continue entry.
        cmdAceptar.Visible = True
        cmdCancelar.Visible = True
        txtCantidad.Focus()

    End Sub
End Class
