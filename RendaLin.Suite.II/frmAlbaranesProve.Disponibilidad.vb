' Works out, day by day over a date range, how many units of one article reference are available
' in one warehouse, and shows the result in the availability grid.
' CrearColumnnasDisponibilidadReferencia must run before AnalizarDisponibilidadReferencia, because
' it creates the dtDispo table and loads the bNoCalcuPresuDispoActual flag; the analysis and the
' cell-styling handler both read that flag. The analysis fills dtDispo, and the grid events then
' colour the cells and supply a status image from the sign of nDispo. Other handlers import lines
' from other documents, re-register availability for every line of the current document, and open
' the returns and multi-warehouse availability dialogs.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when at least one day in the inclusive range has negative availability. It
    ''' returns False when availability control is off, the rental box is unchecked, or the article
    ''' has bNoControlDispo set. When bUtilizarRejilla is False, dtDispo is left empty and the grid
    ''' is not touched.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Boolean
        Dim sSql As String
        Dim dtDispoIni As DataTable
        Dim drDispoIni As DataRow
        Dim dtEntra As Single
        Dim dtRepa As Single
        Dim dtPend As Single
        Dim dtDispoAux As Single
        Dim bSinStock As Boolean
        Dim nDifDias As Long

        ' These two exits happen before dtDispo.Clear, so the grid keeps whatever rows the
        ' previous analysis left in it.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then Return False
        If chkAlquiler.Checked = False Then Return False
        btnOK.Visible = True
        ' Clearing here stops repeated calls from adding the same days to the table again.
        dtDispo.Clear()
        If Not IsDate(sFechaInicio) Or Not IsDate(sFechaFin) Then
            grdDisponibilidad.Visible = False
            Return False
        End If

        ' Articles that have this flag set in Articulos skip the check entirely and are reported
        ' as having stock.
        Dim bNoControlDispo As Boolean = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
        If bNoControlDispo Then Return False

        ' Going through a dd/MM/yyyy string drops the time of day, so the tick loop below starts
        ' at midnight and lands on whole days.
        sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
        sFechaFin = Format(sFechaFin, "dd/MM/yyyy")
        Dim DateVal As Long
        ' nDifDias is the number of ticks in one day. Stepping by it from start to end is
        ' inclusive: a range covering three consecutive days gives three iterations, and a start
        ' after the end gives none.
        nDifDias = (sFechaInicio.AddDays(1).Ticks - sFechaInicio.Ticks)
        ' Stores the warehouse in the form-level field so that other code in the form can use it.
        nIdAlmacen = nAlma
        For DateVal = sFechaInicio.Ticks To sFechaFin.Ticks Step nDifDias
            Dim DateCurrent As New DateTime(DateVal)
            ' The lower and upper bounds are the same date, and the reference and warehouse are
            ' fixed, so the grouped query returns at most one row of summed movements for the day.
            sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " &
                   "FROM ControlDisponibles WHERE fecFecha >='" & Format(DateCurrent, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(DateCurrent, "dd/MM/yyyy") &
                   "' AND strReferencia='" & Replace(sRef, "'", "''") & "' AND nIdAlmacen=" & nAlma &
                   " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            dtDispoIni = objFunciones.LlenarDataTable(sSql)
            If dtDispoIni.Rows.Count > 0 Then
                drDispoIni = dtDispoIni.Rows(0)
                ' Stock, units in repair and pending agenda units are read from the table named
                ' "Almacen" followed by the warehouse id.
                dtEntra = objFunciones.Vinculo("Almacen" & drDispoIni("nIdAlmacen"), "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                dtRepa = objFunciones.Vinculo("Almacen" & drDispoIni("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                dtPend = objFunciones.Vinculo("Almacen" & drDispoIni("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

                If bNoCalcuPresuDispoActual = False Then
                    ' Example: stock 10, repairs 1, pending 0, nPre 2, nPed 3, nAlq 4, nPediProve
                    ' 1, nAlquiProve 0, nCanti 2 gives 10-1-0-2-3-4+1+0+2 = 3. Supplier orders and
                    ' supplier rentals add to availability, and nCanti is added rather than
                    ' subtracted.
                    dtDispoAux = dtEntra - dtRepa - dtPend - drDispoIni("nPre") - drDispoIni("nPed") - drDispoIni("nAlq") + drDispoIni("nPediProve") + drDispoIni("nAlquiProve") + nCanti
                Else
                    ' Same formula, but budgeted units (nPre) are left out. The example above
                    ' would then give 5.
                    dtDispoAux = dtEntra - dtRepa - dtPend - drDispoIni("nPed") - drDispoIni("nAlq") + drDispoIni("nPediProve") + drDispoIni("nAlquiProve") + nCanti
                End If


                ' Zero counts as available; only a negative result marks the day as short.
                If dtDispoAux >= 0 Then
                    If bUtilizarRejilla = True Then
                        ' The values must follow the column order set in
                        ' CrearColumnnasDisponibilidadReferencia: date, stock, image,
                        ' availability, pre, ped, alq, supplier ped, supplier alq, warehouse.
                        dtDispo.Rows.Add(drDispoIni("fecFecha"), dtEntra, My.Resources.Resources.Completado, dtDispoAux, drDispoIni("nPre"), drDispoIni("nPed"), drDispoIni("nAlq"), drDispoIni("nPediProve"), drDispoIni("nAlquiProve"), drDispoIni("nIdAlmacen"))
                    End If
                Else
                    If bUtilizarRejilla = True Then
                        dtDispo.Rows.Add(drDispoIni("fecFecha"), dtEntra, My.Resources.Resources.NoDisponibles, dtDispoAux, drDispoIni("nPre"), drDispoIni("nPed"), drDispoIni("nAlq"), drDispoIni("nPediProve"), drDispoIni("nAlquiProve"), drDispoIni("nIdAlmacen"))
                    End If
                    ' bSinStock is never reset, so a single short day makes the whole range return
                    ' True.
                    bSinStock = True
                End If
            Else
                ' With no movement rows for the day, only stock minus repairs minus pending, plus
                ' nCanti, is used. The row takes DateCurrent and zero movement counts.
                dtEntra = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                dtRepa = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                dtPend = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                dtDispoAux = dtEntra - dtRepa - dtPend + nCanti
                If dtDispoAux >= 0 Then
                    If bUtilizarRejilla = True Then
                        dtDispo.Rows.Add(DateCurrent, dtEntra, My.Resources.Resources.Completado, dtDispoAux, 0, 0, 0, 0, 0, nAlma)
                    End If
                Else
                    If bUtilizarRejilla = True Then
                        dtDispo.Rows.Add(DateCurrent, dtEntra, My.Resources.Resources.NoDisponibles, dtDispoAux, 0, 0, 0, 0, 0, nAlma)
                    End If
                    bSinStock = True
                End If
            End If

        Next
        ' The grid is rebound and formatted only when the caller asks for it; otherwise the
        ' function just returns the stock verdict.
        If bUtilizarRejilla = True Then
            grdDisponibilidad.DataSource = dtDispo
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Turns the nIdAlmacen column into a lookup that shows warehouse names from Almacenes.
            objDesignerGridBand.LlenarSlueEnGridView(sSql, grdDisponibilidadView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)
            If bNoCalcuPresuDispoActual = True Then
                ' Rows are grouped by warehouse and expanded only when budgeted units are excluded
                ' from the calculation.
                objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen", False, 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If
            ' The grid is hidden when the range produced no rows, for example when the start date
            ' is after the end date.
            If grdDisponibilidadView.RowCount = 0 Then
                grdDisponibilidad.Visible = False
            Else
                grdDisponibilidad.Visible = True
            End If
            grdDisponibilidadView.BestFitColumns()
        End If
        Return bSinStock
    End Function

    ''' <summary>
    ''' Each row of the definition array gives caption, field name, width and data type. The
    ''' returned table becomes dtDispo, the data source that AnalizarDisponibilidadReferencia fills.
    ''' </summary>
    Private Sub CrearColumnnasDisponibilidadReferencia()
        Dim dsDisponibilidad As New DataSet
        Dim DisenoGrid As New Funciones.DiseñoGrid
        ' Loads the flag from the ConfiguracionGeneral row with Id 1. It decides whether nPre is
        ' subtracted in the analysis and whether the nPre column is highlighted.
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "")
        DisenoGrid.sDatosGridView = New String(,) {{"Fecha", "fecFecha", "70", "Fecha"}, {"ST", "nStock", "40", "Entero"},
            {" ", "imgNoDisponibles", "25", "Object"}, {"DIS.", "nDispo", "50", "Entero"}, {"Pre.", "nPre", "50", "Entero"}, {"Ped.", "nPed", "50", "Entero"},
            {"Alq.", "nAlq", "50", "Entero"}, {"Ped. P", "nPediProve", "60", "Entero"}, {"Alq. P", "nAlquiProve", "60", "Entero"},
            {"Almacen", "nIdAlmacen", "140", "Entero"}}

        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdDisponibilidad, grdDisponibilidadView, DisenoGrid.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, True, False)

        dsDisponibilidad.Tables.Add(dtDispo)
        grdDisponibilidadView.OptionsView.ShowViewCaption = False
        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdDisponibilidad.UseEmbeddedNavigator = False
        grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdDisponibilidadView.BestFitColumns()
    End Sub


    ''' <summary>
    ''' Colours the availability cells by sign. The generic numeric rules at the end run after the
    ''' column-specific ones, so they can override them.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' nDispo: negative shows red text on white, zero shows black on yellow, positive shows
        ' white on green.
        If e.Column.FieldName = "nDispo" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) < 0 Then
                e.Appearance.BackColor = System.Drawing.Color.White
                e.Appearance.ForeColor = System.Drawing.Color.Red
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) = 0 Then
                e.Appearance.BackColor = System.Drawing.Color.Yellow
                e.Appearance.ForeColor = System.Drawing.Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) > 0 Then
                e.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
                e.Appearance.ForeColor = System.Drawing.Color.White
            End If
        End If
        ' nDispoMasDevol follows the same scheme, except that a negative value gets a solid red
        ' background.
        If e.Column.FieldName = "nDispoMasDevol" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) < 0 Then
                e.Appearance.BackColor = System.Drawing.Color.Red
                e.Appearance.ForeColor = System.Drawing.Color.White
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) = 0 Then
                e.Appearance.BackColor = System.Drawing.Color.Yellow
                e.Appearance.ForeColor = System.Drawing.Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) > 0 Then
                e.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
                e.Appearance.ForeColor = System.Drawing.Color.White
            End If
        End If

        ' Highlights the budgeted column in gold when budgeted units are left out of the
        ' availability formula.
        If bNoCalcuPresuDispoActual = True Then
            If e.Column.FieldName = "nPre" Then
                e.Appearance.BackColor = System.Drawing.Color.Gold
                e.Appearance.ForeColor = System.Drawing.Color.Black
            End If
        End If

        ' For every numeric column, a zero is hidden by making the text the same colour as the
        ' background. A zero in nDispo therefore shows yellow on yellow. A negative value is shown
        ' in red, on white only in the "Sharpness" palette.
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)
                If e.Column.ColumnType <> GetType(String) AndAlso Not IsDBNull(e.CellValue) Then
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If
                    If e.CellValue < 0 Then
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = System.Drawing.Color.White
                            e.Appearance.ForeColor = System.Drawing.Color.Red
                        Else
                            e.Appearance.ForeColor = System.Drawing.Color.Red
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Supplies the unbound image column from the sign of nDispo in the same source row. Any
    ''' exception is swallowed, which leaves the cell empty.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim imagen As Image
        With View
            If e.IsGetData Then
                Try
                    If e.Column.FieldName = "imgNoDisponibles" Then
                        If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) < 0 Then
                            imagen = My.Resources.Resources.NoDisponibles
                            ' The "not available" image is returned as GIF bytes and the image
                            ' object is disposed after conversion. The non-negative case returns
                            ' the resource image itself.
                            e.Value = ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                            imagen.Dispose()
                        End If
                        If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) >= 0 Then
                            e.Value = My.Resources.Resources.Completado
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End With
    End Sub
    ''' <summary>
    ''' Double-clicking the image column opens the multi-warehouse availability dialog for the
    ''' current reference, dates and quantity. Nothing happens for the "." reference or when the
    ''' rental box is unchecked.
    ''' </summary>
    Private Sub grdDisponibilidadView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDisponibilidadView.DoubleClick
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If View.IsFocusedView = True Then
            Dim strColumn As String = View.FocusedColumn.FieldName
            Select Case strColumn
                Case "imgNoDisponibles"
                    If txtReferencia.Text = "." Then
                        Exit Sub
                    End If
                    If chkAlquiler.Checked = False Then
                        Exit Sub
                    End If
                    Dim objDisponibilidadMultiAlmacen As New frmDisponibilidadMultiAlmacen
                    objDisponibilidadMultiAlmacen.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue)
                    ' The dialog is modal and is disposed once it closes.
                    objDisponibilidadMultiAlmacen.ShowDialog()
                    objDisponibilidadMultiAlmacen.Dispose()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Imports lines from other documents into this one. The import form is told the table, field
    ''' and price-column names for this document type, and afterwards every line is repriced and the
    ''' form is refreshed.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas
        Dim nResultadoCon As MsgBoxResult
        Dim sSql As String
        Dim sNumero As String
        nResultadoCon = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
        If nResultadoCon = MsgBoxResult.No Then Exit Sub
        ' An unsaved document has no number yet, so the user number is used instead for the
        ' repricing query.
        If txtNumeroDoc.Text <> "" Then
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If
        Dim frmImportar As New frmImportarLineas
        nResultadoCon = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Albarán Actúal?", False, True, False, "", "")
        If nResultadoCon = MsgBoxResult.Yes Then
            frmImportar.bUsarFechasDocActual = True
        End If
        frmImportar.strNumeroDoc = txtNumeroDoc.Text
        frmImportar.sTabla = "AlbProveedores"
        frmImportar.sNombreCampoDocu = "strNumAlbaran"
        frmImportar.sIdLineaCon = "nIdConAlbProve"
        frmImportar.numPrecioDoc = "numCoste"
        frmImportar.sTipoDoc = "Albarán Compra"
        frmImportar.sTablaCon = "ConalbProveedores"
        frmImportar.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked = True Then
            frmImportar.fInicio = dtFechaInicio.EditValue
            frmImportar.ffin = dtFechaDevol.EditValue
            frmImportar.bAlquiler = chkAlquiler.Checked
            ' The coefficient is an inclusive day count: start and return on the same day gives 1,
            ' and dates three days apart give 4.
            frmImportar.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If

        frmImportar.ShowDialog()
        frmImportar.Dispose()
        ' This runs after the import dialog has closed, so the query sees the lines that were just
        ' imported.
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq" &
            " FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(sNumero, "'", "''") & "'"
        Call RecalcularPrecios(sSql, "strNumAlbaran", "nIdConAlbProve", sNumero, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
        MostrarDetalles()
        MostrarTotales()
    End Sub

    ''' <summary>
    ''' Copies the chosen carrier's name into the pickup text box when the popup closes.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub
    Private Sub slueTransportista_QueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub
    ''' <summary>
    ''' Re-registers availability for every line of the current document. A progress page is shown
    ''' while it runs, and the form returns to the first page at the end.
    ''' </summary>
    Private Sub ReconstruirDisponibilidadRejilla()
        Dim nFilas As Integer
        Dim grdView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = GridDetallesView
        Dim sNumero As String

        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        ' Lets the page switch and the cleared list paint before the loop starts.
        Application.DoEvents()
        If txtNumeroDoc.Text <> "" Then
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If
        nFilas = grdView.RowCount
        Dim at As Integer
        Dim sRef As String
        Dim sDescrip As String
        Dim dtFechaIni As Date
        Dim dtFechaFin As Date
        ' This local variable hides the form-level nIdAlmacen, so the loop does not change the
        ' shared value.
        Dim nIdAlmacen As Integer
        Dim nCantidad As Single
        Dim nServidas As Single
        Dim sNumDoc As String
        Dim nIdLinea As Long
        Dim nIdLinPedi As Long

        For at = 0 To nFilas - 1
            ' Lines with the "." reference are skipped.
            If objFunciones.QuitarNulo(grdView.GetRowCellValue(at, "strReferencia")) <> "." Then

                nIdLinea = objFunciones.QuitarNuloN(grdView.GetRowCellValue(at, "nIdConAlbProve"))
                sRef = objFunciones.QuitarNulo(grdView.GetRowCellValue(at, "strReferencia"))
                sDescrip = objFunciones.QuitarNulo(grdView.GetRowCellValue(at, "strDescripcion"))
                ' Every line uses the header start and return dates, not any dates stored on the
                ' line.
                dtFechaIni = dtFechaInicio.EditValue
                dtFechaFin = dtFechaDevol.EditValue
                nIdAlmacen = objFunciones.QuitarNuloN(grdView.GetRowCellValue(at, "numCdAlmacen"))
                nCantidad = objFunciones.QuitarNuloN(grdView.GetRowCellValue(at, "numCantidad"))
                nServidas = objFunciones.QuitarNuloN(grdView.GetRowCellValue(at, "numServidas"))
                sNumDoc = objFunciones.QuitarNulo(grdView.GetRowCellValue(at, "sNumPedido"))
                nIdLinPedi = objFunciones.QuitarNulo(grdView.GetRowCellValue(at, "nIdConPedProve"))
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And sRef <> "." And chkAlquiler.Checked = True Then
                    Dim nDevueltas As Single
                    nDevueltas = objFunciones.QuitarNuloN(grdView.GetRowCellValue(at, "numDevAlq"))
                    ' Registers the net quantity still out with "MODIFICAR": quantity 5 with 2
                    ' returned registers 3. Progress messages go to lstProcesos.
                    objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumero, sRef, nIdLinea, nIdAlmacen, dtFechaIni, dtFechaFin, nCantidad - nDevueltas, "MODIFICAR", lstProcesos)
                End If

            End If
        Next
        NavigationFrameDetalle.SelectedPageIndex = 0

    End Sub

    ''' <summary>
    ''' The returns dialog can only be opened in CONSULTAS mode. It is given this document's tables
    ''' and identifiers, and the detail lines are reloaded after it closes.
    ''' </summary>
    Private Sub nbDevolucionAlq_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDevolucionAlq.ElementClick
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If


        Dim objWinDevArticulos As New frmDevolArticulos
        objWinDevArticulos.sNumAlbaran = txtNumeroDoc.Text
        objWinDevArticulos.sTabla = "AlbProveedores"
        objWinDevArticulos.sTablaCon = "ConAlbProveedores"
        objWinDevArticulos.sIdLineaCon = "nIdConAlbProve"
        objWinDevArticulos.sNombre = slueNombre.Text
        objWinDevArticulos.nCodigo = txtCodigo.EditValue
        objWinDevArticulos.bAlquiler = chkAlquiler.Checked
        objWinDevArticulos.ShowDialog()
        MostrarDetalles()
    End Sub

End Class
