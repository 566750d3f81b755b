' Manages the detail side of the supplier invoice form: toolbar handlers for due dates, follow-up
' and attachments, building the line grid with its lookup columns, refreshing VAT and totals,
' opening the article entry panel, and deleting a single invoice line along with its stock and
' delivery-note effects. The grid builder stores its table in the form-level dt and uses the
' shared bPrimeraVez flag, so the saved column layout is only restored the first time the grid is
' built. EliminarLinea reads every value it needs from the grid row before it deletes the database
' record. The deletion does not remove the row from dt, so the grid has to be reloaded for the
' line to disappear. All SQL is built by string concatenation, and text values pass through
' TextoSql.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns

Imports System.Data.Common
Imports DevExpress.XtraEditors

Imports Funciones.CadenaConexion
Imports Funciones.NumerosLetras
Imports Funciones.Formatos

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works as a toggle. If the due-dates page (index 2) is already showing, it goes back to page
    ''' 0. Otherwise it switches to page 2, colours the button green with white text and loads the
    ''' due dates. Users with the bNoVerPrecios flag are stopped with a message before any page
    ''' changes.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVencimientos() Handles CtlBarraMtoGestion1.ClickVencimientos
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Vencimientos", False, False, False, "", "")
            Exit Sub
        End If

        ' BotonesGris runs before the toggle check, so it takes effect both when the page opens
        ' and when it closes. Only the opening branch recolours the due-dates button afterwards.
        BotonesGris()

        If NavigationFrameDetalle.SelectedPageIndex = 2 Then
            NavigationFrameDetalle.SelectedPageIndex = 0
            Exit Sub
        End If

        NavigationFrameDetalle.SelectedPageIndex = 2
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = System.Drawing.Color.White

        NavigationFramePie.SelectedPageIndex = 0 'fulero, para que muestre los vencimientos

        VerVencimientos(False)
    End Sub
    ''' <summary>
    ''' Opens the follow-up dialog modally for the current invoice number under the "Factura Compra"
    ''' document type. NotificacionesBarra runs only after the dialog closes, so it runs after any
    ''' changes made in the dialog.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento
        Dim frmSegui As New frmSeguimiento

        frmSegui.Text = "Factura Nº: " + txtNumeroDoc.Text + "            Proveedor: " + objFunciones.QuitarNulo(slueNombre.EditValue)
        frmSegui.MostrarSeguimiento(txtNumeroDoc.Text, "Factura Compra")
        frmSegui.ShowDialog()

        NotificacionesBarra()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos

        ' Attachments are keyed by the document number, so nothing happens while the invoice has
        ' no number yet.
        If txtNumeroDoc.Text = "" Then Exit Sub

        objSuite.AdjuntarFicheros("Factura Compra", txtNumeroDoc.Text, False)

    End Sub

    ''' <summary>
    ''' Builds the invoice line grid from the query in lSql. It binds the result to dt, attaches
    ''' lookup editors for the group, subgroup and warehouse columns, then sets column visibility by
    ''' purpose: formatting fields are hidden, rental fields follow chkAlquiler, and price fields
    ''' are hidden for users with bNoVerPrecios.
    ''' </summary>
    Public Sub MostrarDetallesDOCUMENTOS(ByVal lSql As String, ByRef sTipoCliProRef As String, ByVal sTablaCon As String,
                                         ByVal sIdLineaDoc As String, ByVal sNomCaptionServ As String,
                                         ByVal sNombreDocVin As String, ByVal sNombreIdLinVin As String,
                                         ByVal sTipoDoc As String, ByVal sNombrePrecio As String)

        Dim arrDatosGrid As New Funciones.DiseñoGrid
        Dim dsCabe As New DataSet

        ' Each row gives a caption, a field name, a width and a format keyword for one column. The
        ' order column takes its field name from OrderFieldName and the "ID Línea" column from
        ' sIdLineaDoc, so both depend on the caller. Each "ↆ" column sits next to the matching
        ' strGrupoRef or strSubGrupoRef description column.
        arrDatosGrid.sDatosGridView = {{"Nº", OrderFieldName, "70", "Entero"},
                                       {" ", "imgImagenes", "25", "Object"},
                                       {"Referencia", "strReferencia", "100", "Texto"},
                                       {"Descripción", "strDescripcion", "200", "Memo"},
                                       {"Cantidad", "numCantidad", "90", "Cantidad"},
                                       {"Coste", "numCoste", "70", "Precio"},
                                       {"% Dto.", "numDto", "80", "Porcentaje"},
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
                                       {"Nº Albarán", "sNumAlbaran", "105", "Texto"},
                                       {"Nº Serie/s", "strNumSeries", "150", "Memo"},
                                       {"Lote", "strLote", "80", "Texto"},
                                       {"Almacen", "numCdAlmacen", "120", "Entero"},
                                       {"Nº Factura", "strNumFactura", "90", "Texto"},
                                       {"nIdConAlbProve", "nIdConAlbProve", "70", "Entero"},
                                       {"N", "bolNegrita", "30", "CheckBox"},
                                       {"S", "bolSubRayado", "30", "CheckBox"},
                                       {"I", "bolItalica", "30", "CheckBox"},
                                       {"T", "bolTachado", "30", "CheckBox"},
                                       {"Fuente", "strFuenteDescri", "90", "Texto"},
                                       {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                                       {"ColorFuente", "numColorFuente", "70", "Entero"},
                                       {"ColorFondo", "numColorFondo", "70", "Entero"},
                                       {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                                       {"Formula Dto.", "strFormulaDto", "120", "Texto"}
                                       }

        ' The table returned for the ConFacProveedores query is kept in the form-level dt and used
        ' as the grid's data source. bPrimeraVez is passed in so the builder knows whether this is
        ' the first build.
        dt = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", arrDatosGrid.sDatosGridView, "", "ConFacProveedores", lSql, True, bPrimeraVez, False, False, False, Nothing)
        GridDetalles.DataSource = dt

        ' lSql is reused for the lookup queries once the grid data has been loaded. Group and
        ' subgroup lookups use strDescripcion both as the stored value and as the displayed text.
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView,
                                                "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef",
                                                True, False, False, "", "", 0, False, Nothing)

        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView,
                                                "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef",
                                                True, False, False, "", "", 0, False, Nothing)

        ' Unlike the group lookups, the warehouse lookup stores numCdAlmacen and shows
        ' strNomAlmacen. The line therefore keeps the numeric code that EliminarLinea later uses
        ' to pick the Almacen table.
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView,
                                                "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen",
                                                False, False, False, "", "", 0, False, Nothing)


        ' These columns are only hidden, not removed. Their values stay in the row data, and
        ' EliminarLinea still reads bolLote, nIdLoteCon and nIdConAlbProve through
        ' GetRowCellValue.
        GridDetallesView.Columns("bolLote").Visible = False
        GridDetallesView.Columns("nIdConAlbProve").Visible = False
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
        GridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
        GridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
        GridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far

        ' Both branches set visibility explicitly, so the rental columns (coefficient, days, start
        ' and end dates) depend only on the current state of chkAlquiler and not on an earlier
        ' call.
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

        GridDetallesView.Columns("strNumFactura").Visible = False
        ' nIdConFacProve is not in the column table above, so this line needs the grid to hold a
        ' column of that name from the query data. EliminarLinea also reads it to build its
        ' DELETE.
        GridDetallesView.Columns("nIdConFacProve").Visible = False

        GridDetallesView.OptionsView.ShowFooter = False
        GridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
        GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        ' For users without price permission, the price columns are switched off and the whole
        ' footer pane with totals is hidden.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objDesignerGridBand.ApagarColumnasPrecios(GridDetalles)
            NavigationFramePie.Visible = False
        End If

        ' When bPrimeraVez is still False, the saved column positions are loaded and editable
        ' columns are marked. The flag is then set to True, so later rebuilds skip both steps.
        If bPrimeraVez = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridDetalles, GridDetallesView)
            MarcarColumnasEditables()
        End If
        bPrimeraVez = True

        GridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

    End Sub
    ''' <summary>
    ''' Runs only when a VAT type is selected and the VAT regime text is not empty. The
    ''' recalculation on ConFacProveedores, using numCoste as the price field and the supplier's
    ''' numCdProveedor, is skipped when the supplier code is 0. The line grid and totals are
    ''' refreshed either way.
    ''' </summary>
    Private Sub CalcularIva()
        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then
            If CInt(txtCodigo.EditValue) <> 0 Then RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text,
                                                                 chkMonoIva.EditValue, txtNumeroDoc.Text,
                                                                 chkAlquiler.Checked, "ConFacProveedores",
                                                                 "strNumFactura", "nIdConFacProve",
                                                                 slueTipoIva.EditValue, "Proveedores",
                                                                 "numCdProveedor", "numCoste")
            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing in CONSULTAS mode. Otherwise it preselects the user's default warehouse,
    ''' falling back to warehouse 1 when that setting is 0. It copies the header's start and return
    ''' dates into the panel's date editors and swaps the show and hide buttons.
    ''' </summary>
    Private Sub PanelAltaArticulos()

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        GridDetalles.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        ' DoEvents processes pending window messages, so the page change is handled before the
        ' buttons and panel visibility are updated.
        Application.DoEvents()
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True

    End Sub

    ''' <summary>
    ''' Deletes one invoice line and undoes its side effects in this order: serial numbers and EAN
    ''' stock, quantities served on a linked delivery note, lot lines, the warehouse exit movement,
    ''' and finally the ConFacProveedores record. Every value comes from grid row nRow, so the row
    ''' must still be present in the grid while this runs. Outside ALTAS mode the document is then
    ''' flagged as modified.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)

        Dim sSql, sNumero, sReferencia As String
        Dim strDescripcion As String
        Dim fecFechaInicio, fecFechaFin As Date
        Dim numCdAlmacen As Int32
        Dim numCantidad, numCoste As Single
        Dim nIdConFacProve As Int64
        Dim sNumAlbaran As String
        Dim nIdConAlbProve As Int64
        Dim numDto, numImporte As Single
        Dim rowDetalle As DataRow
        Dim dtDetalle As DataTable


        If txtNumeroDoc.Text <> "" Then
            'Tambien hay que eliminar los posibles vivos de albarán
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If

        ' Holds the bolCompraVenta flag that Vinculo returns for this line's reference in
        ' Articulos. When the flag is False, the serial-number block may run. When it is True, the
        ' warehouse movement block runs. For a given line, at most one of the two applies.
        Dim lNoEsCompraVentaRef As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
        If lNoEsCompraVentaRef = False Then
            If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then
                    Dim sTexto() As String
                    Dim i As Integer
                    Dim Valor As String
                    Valor = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strNumSeries"))
                    ' Serial numbers are stored in a single string separated by "#". For example,
                    ' "S1#S2" gives two passes, and each pass deletes one Articulos_Ean row and
                    ' lowers numStock and nDisponibleEans by 1. Stock therefore falls by the
                    ' number of serials, not by numCantidad.
                    sTexto = Split(Valor, "#")


                    'Ahora tengo que mirar si el numero de serie a borrar es un vendido por ventas
                    For i = 0 To sTexto.Count - 1

                        objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "' AND strNumSerieFabrica='" & TextoSql(sTexto(i)) & "'")

                        ' The table name is Almacen followed by the warehouse code stored on
                        ' the line, e.g. code 3 updates Almacen3.
                        sSql = "UPDATE Almacen" & CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))).ToString & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1) WHERE IdArticulo='" &
                                TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "'"

                        objFunciones.ExecuteSql(sSql)
                    Next

                End If
            End If
        End If

        'En ultimo caso vemos si la linea esta colgada de la linea de un albaran de proveedor
        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) > 0 Then

            ' Returns the line's quantity to the delivery note line it came from. The match uses
            ' the reference, nIdConAlbProve and the delivery note number. For example, 5 units on
            ' a note line with numServidas 8 leaves 3. The quantity goes through PuntosXComas
            ' before it is placed in the SQL.
            sSql = "UPDATE ConAlbProveedores" +
                   " SET numServidas=numServidas-(" + objFunciones.PuntosXComas(GridDetallesView.GetRowCellValue(nRow, "numCantidad"), False) +
                   ") WHERE strReferencia='" + TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) +
                   "' AND nIdConAlbProve=" & CLng(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")).ToString &
                   " AND strNumAlbaran='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))) & "'"

            objFunciones.ExecuteSql(sSql)

        End If

        ' For lot lines, it selects the ConAlbProveedores rows whose strNumFactura equals the
        ' line's delivery note number, whose strLote equals the line's reference, and whose
        ' nIdLoteCon matches. It then lowers numServidas on each row by that row's own
        ' numCantidad, not by the invoice line's quantity.
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) = True Then

            sSql = "SELECT nIdConAlbProve, strNumFactura, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon" +
                        " FROM ConAlbProveedores" +
                        " WHERE strNumFactura='" + TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))) + "'" +
                        " AND strLote='" + TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) + "'" +
                        " AND nIdLoteCon=" + CInt(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")).ToString
            dtDetalle = objFunciones.LlenarDataTable(sSql)

            For Each rowDetalle In dtDetalle.Rows

                sSql = "UPDATE ConAlbProveedores SET numServidas=numServidas-(" + objFunciones.PuntosXComas(rowDetalle("numCantidad"), False) +
                    ") WHERE strReferencia='" + TextoSql(objFunciones.QuitarNulo(rowDetalle("strReferencia"))) +
                    "' AND nIdConAlbProve=" + CLng(rowDetalle("nIdConAlbProve")).ToString +
                    " AND strNumFactura='" + TextoSql(objFunciones.QuitarNulo(rowDetalle("strNumFactura"))) + "'"

                objFunciones.ExecuteSql(sSql)

            Next

        End If

        'Movemos almacen
        If lNoEsCompraVentaRef = True Then
            ' The stock exit is recorded only for lines not tied to a delivery note line. It uses
            ' the line's reference, warehouse code and quantity, with 0 as the last argument.
            If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) = 0 Then
                objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")))), 0)
            End If
        End If

        'Rescatamos los datos para hacer los vivos en compras
        sReferencia = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        strDescripcion = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strDescripcion"))

        ' IsDate guards each CDate, so an empty or non-date cell leaves the variable at the
        ' default Date value instead of raising a conversion error.
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) = True Then fecFechaInicio = CDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio"))
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) = True Then fecFechaFin = CDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin"))
        numCdAlmacen = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        numCantidad = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        numCoste = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCoste"))
        nIdConFacProve = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConFacProve"))
        sNumAlbaran = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))
        nIdConAlbProve = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve"))
        numDto = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numDto"))
        numImporte = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numImporte"))
        ' The record is matched on both the line id and the reference. Only the database row is
        ' deleted here; the grid's dt still holds the row until the details are reloaded.
        sSql = "DELETE FROM ConFacProveedores WHERE nIdConFacProve=" + CInt(GridDetallesView.GetRowCellValue(nRow, "nIdConFacProve")).ToString + " AND strReferencia='" + TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) + "'"
        objFunciones.ExecuteSql(sSql)

        ' In ALTAS mode the modified checkbox is left untouched. In any other mode, deleting a
        ' line marks the document as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            chkModificado.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example it's
    ''' becomes it''s. A Nothing value is returned as an empty string, so callers can concatenate
    ''' the result without a null check.
    ''' </summary>
    Private Function TextoSql(ByVal sValor As String) As String
        If sValor Is Nothing Then Return ""
        Return sValor.Replace("'", "''")
    End Function

End Class
