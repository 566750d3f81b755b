' Handles the barcode (EAN) side of the lot form and a few edits on its detail lines. Two grids
' are filled by SQL built from the lot code in txtLote and the shared reference sRef: one grid
' holds EANs linked to this lot and reference, the other holds EANs of that reference not linked
' to any lot. Unlinking writes to both tables and then reloads both grids, so a freed EAN moves
' from one list to the other. Deleting a detail line is refused while barcodes are still linked to
' its reference. After a drag-and-drop, line numbers are rewritten from the grid order.
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funciones EAN Lote"
    ''' <summary>
    ''' For each row whose bolSelected cell is True, removes the relation row by numID and clears
    ''' bLoteAsociado on the matching EAN, so the EAN shows up again in the free list when the grids
    ''' are reloaded at the end.
    ''' </summary>
    Private Sub cmdDesasociar_Click(sender As Object, e As EventArgs) Handles cmdDesasociar.Click
        Dim sSql As String
        Dim nRow As Integer
        With grdEanAsociadosView
            For nRow = 0 To .RowCount - 1
                If .GetRowCellValue(nRow, "bolSelected") = True Then
                    'Elimnamos el EAN de la Lista:
                    sSql = "DELETE FROM Lotes_Eans_Relacion WHERE numID=" & .GetRowCellValue(nRow, "numID")
                    objFunciones.ExecuteSql(sSql)
                    'Ponemos el Ean como Libre en el maestro de EANs:
                    sSql = "UPDATE Articulos_Ean SET bLoteAsociado=0 WHERE strEan='" & Replace(Convert.ToString(.GetRowCellValue(nRow, "strEan")), "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                End If
            Next
            ' If the reload finds the reference complete, CargarEansAsociados also loads the free
            ' grid, so that grid is then loaded twice.
            CargarEansAsociados()
            CargarEanslibres()
        End With
    End Sub

    ''' <summary>
    ''' Returns False once the linked count has reached nCanti, which the message reports as the
    ''' number of barcodes needed, and announces it; otherwise returns True. With nCanti=5, five or
    ''' more linked rows give the message and False, and four rows give True.
    ''' </summary>
    Private Function CargarEansAsociados() As Boolean
        Dim sSql As String
        Dim DiseñoGrid As DiseñoGrid
        sSql = "SELECT numCdAlmacen, numID, strLote, strReferencia, strDescripcion, strEan, strNumSerie, strNumSerieFabrica" & _
               " FROM Lotes_Eans_Relacion" & _
        " WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "' AND strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY strReferencia "
        ' Each row gives caption, field name, width and a type name for CrearColumnasGrid; the
        ' free grid uses the same six columns, so both grids share one layout.
        DiseñoGrid.sDatosGridView = New String(,) {{"EAN", "strEan", "120", "Texto"},
                                                   {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                                                   {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"},
                                                   {"Almacen", "numCdAlmacen", "150", "Entero"},
                                                   {"Referencia", "strReferencia", "100", "Texto"},
                                                   {"Descripción", "strDescripcion", "200", "Memo"}}
        grdEanAsociados.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEanAsociados, grdEanAsociadosView, "Articulos",
                                                                 DiseñoGrid.sDatosGridView, "Códigos de Barras Asociados", "Articulos",
                                                                 sSql)
        ' GridCheckGroup is one shared field that CargarEanslibres also sets, so after any reload
        ' it points at whichever grid was loaded last.
        GridCheckGroup = New GridCheckMarksSelection(grdEanAsociadosView)
        grdEanAsociadosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdEanAsociadosView.OptionsView.ShowViewCaption = True
        'Ponemos los nombres de los almacenes:
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Shows warehouse names from Almacenes in place of the numeric numCdAlmacen codes.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdEanAsociadosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")
        ' The test uses >= rather than =, so a lot that already holds more links than nCanti also
        ' counts as complete.
        If grdEanAsociadosView.RowCount >= nCanti Then
            objMsgBoxVoz.Show("Referencia Totalmente Asociada" & vbCrLf &
                               "Todos los Códigos de Barras necesarios ya han sido introducidos" & vbCrLf &
                               "Cantidad de Códigos de Barras Asociados: " & nCanti)
            CargarEanslibres()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists EANs of reference sRef whose bLoteAsociado is 0. The lot code is not part of the
    ''' filter, and DISTINCT collapses identical rows from Articulos_Ean.
    ''' </summary>
    Private Sub CargarEanslibres()
        Dim sSql As String
        Dim DiseñoGrid As DiseñoGrid
        sSql = "SELECT DISTINCT Articulos_Ean.numCdAlmacen, Articulos_Ean.strDescripcion, Articulos_Ean.strReferencia, Articulos_Ean.strNumSerie, " & _
               " Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strEan, Articulos_Ean.bMostrar" & _
                " FROM Articulos_Ean" & _
               " WHERE Articulos_Ean.bLoteAsociado=0 AND strReferencia='" & Replace(sRef, "'", "''") & "'" & _
               " ORDER BY Articulos_Ean.strReferencia, Articulos_Ean.strEan "
        DiseñoGrid.sDatosGridView = New String(,) {{"EAN", "strEan", "120", "Texto"},
                                                   {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                                                   {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"},
                                                   {"Almacen", "numCdAlmacen", "150", "Entero"},
                                                   {"Referencia", "strReferencia", "100", "Texto"},
                                                   {"Descripción", "strDescripcion", "200", "Memo"}}
        grdEanLibres.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEanLibres, grdEanLibresView, "Códigos de Barras Libres",
                                                                 DiseñoGrid.sDatosGridView, "Códigos de Barras Libres", "Articulos",
                                                                 sSql)
        GridCheckGroup = New GridCheckMarksSelection(grdEanLibresView)
        grdEanLibresView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdEanLibresView.OptionsView.ShowViewCaption = True
        'Ponemos los nombres de los almacenes:
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdEanLibresView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")
    End Sub

#End Region

    ''' <summary>
    ''' Runs only when bNoActivatedForm is not set and the search box has text. DoEvents processes
    ''' pending messages before the first master row of the lot grid is expanded.
    ''' </summary>
    Private Sub frmLotes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not bNoActivatedForm Then
            If ctlBuscar.Text <> "" Then
                Application.DoEvents()
                GridLotesView.ExpandMasterRow(0, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colours every strEan cell red with white text, whatever its value; the cast view is not
    ''' used.
    ''' </summary>
    Private Sub grdListdoEanView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdListdoEanView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        If e.Column.FieldName = "strEan" Then
            e.Appearance.BackColor = Color.Red
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Delete removes the focused detail line, and only while PanelInfo is visible. Quantity,
    ''' price, discount and amount are read before the delete so they can go into the change-log
    ''' text.
    ''' </summary>
    Private Sub grdDetallesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDetallesView.KeyDown
        Dim Grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        If Not PanelInfo.Visible Then
            Exit Sub
        End If
        Dim sTxtSql As String
        Dim sLin As String
        Dim dtsEan As DataTable
        If e.KeyCode = Keys.Delete Then
            Dim strReferencia As String = Grid.GetFocusedRowCellValue("strReferencia")
            Dim nIdLote As Long = Grid.GetFocusedRowCellValue("nIdLote")
            Dim numCantidad As Single = Grid.GetFocusedRowCellValue("numCantidad")
            Dim numPrecio As Single = Grid.GetFocusedRowCellValue("numPrecio")
            Dim numDto As Single = Grid.GetFocusedRowCellValue("numDto")
            Dim numImporte As Single = Grid.GetFocusedRowCellValue("numImporte")
            Select Case objMsgBoxVoz.Show("Desea Eliminar la Referencia - " & strReferencia & " del Lote. " & "¿Desea continuar?",,
                                                                          True)
                Case vbYes
                    ' Any relation row for this reference and lot blocks the delete, so its
                    ' barcodes must be unlinked first with cmdDesasociar.
                    sTxtSql = "SELECT strEan FROM Lotes_Eans_Relacion WHERE strReferencia='" & Replace(strReferencia, "'", "''") & "' AND strLote='" & Replace(txtLote.Text, "'", "''") & "'"
                    dtsEan = objFunciones.LlenarDataTable(sTxtSql)
                    If dtsEan.Rows.Count > 0 Then
                        objMsgBoxVoz.Show("Esta Referencia tiene Códigos de Barras Asociados, Eliminelos antes")
                        Exit Sub
                    End If
                    ' Adding nIdLote limits the delete to the focused line, even if the same
                    ' reference sits on other lines of the lot.
                    sTxtSql = "DELETE FROM Lotes WHERE strReferencia='" & Replace(strReferencia, "'", "''") & "' AND strLote='" & Replace(txtLote.Text, "'", "''") & "' AND nIdLote=" & nIdLote
                    objFunciones.ExecuteSql(sTxtSql)
                    sLin = "Referencia Eliminada: " & strReferencia
                    sLin = sLin & vbCrLf & " ( Cantidad:" & numCantidad & "  Precio: " & numPrecio & "  % Descuento: " & numDto & " por un Importe de: " & numImporte & ")"
                    ' Logs the removal under "LOTES" for the current user and lot, before the lot
                    ' is reloaded.
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, sLin)
                    CargarLote(txtLote.Text)
                    LimpiaLinea()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Writes the sale amount to the price column chosen by txtTarifaAplicar: 0 writes numPVP and 1
    ''' to 4 write numTarifa1 to numTarifa4. Any other value writes nothing. The article is matched
    ''' by a strReferencia equal to the lot code in txtLote.
    ''' </summary>
    Private Sub nbAplicarPrecio_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAplicarPrecio.ElementClick
        Dim nTarifa = txtTarifaAplicar.EditValue
        Select Case nTarifa
            Case 0
                objFunciones.ExecuteSql("UPDATE Articulos SET numPVP=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue, False) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
            Case 1
                objFunciones.ExecuteSql("UPDATE Articulos SET numTarifa1=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue, False) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
            Case 2
                objFunciones.ExecuteSql("UPDATE Articulos SET numTarifa2=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue, False) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
            Case 3
                objFunciones.ExecuteSql("UPDATE Articulos SET numTarifa3=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue, False) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
            Case 4
                objFunciones.ExecuteSql("UPDATE Articulos SET numTarifa4=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue, False) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
        End Select
    End Sub

    ''' <summary>
    ''' Adds an annotation line by putting "." in slueRef and running the normal accept handler. The
    ''' accept button is shown only for the PerformClick call and is hidden again afterwards.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        slueRef.Text = "."
        cmdAceptar.Visible = True
        cmdAceptar.PerformClick()
        cmdAceptar.Visible = False
    End Sub

    ''' <summary>
    ''' Sets nNumLineaDocumento to 1 through RowCount in the current grid order. With three rows
    ''' shown, they get 1, 2 and 3. An empty grid leaves the database untouched.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim sSql As String
        With grdDetallesView
            If .RowCount = 0 Then Exit Sub
            ' All lines of the lot are zeroed first, so a line that is not in the grid ends with 0
            ' rather than a stale number.
            sSql = "UPDATE Lotes Set nNumLineaDocumento=0 WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
            For n As Integer = 0 To .RowCount - 1
                ' The focus is moved to each row in turn to read its nIdLote, so the last row is
                ' left focused.
                .FocusedRowHandle = n
                sSql = "UPDATE Lotes SET nNumLineaDocumento=" & n + 1 & " WHERE nIdLote=" & .GetFocusedRowCellValue("nIdLote")
                objFunciones.ExecuteSql(sSql)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Saves the order produced by the drag by renumbering every line.
    ''' </summary>
    Private Sub DDgrdDetallesView_EndDragDrop(sender As Object, e As DevExpress.Utils.DragDrop.EndDragDropEventArgs) Handles DDgrdDetallesView.EndDragDrop
        RenumerarLineas()
    End Sub

End Class
