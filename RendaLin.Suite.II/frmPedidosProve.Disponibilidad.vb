' Checks, day by day, whether a rental article will have stock in a warehouse, fills the
' availability table dtDispo and shows it in a colour-coded grid. It also handles importing lines
' from other documents, rebuilding availability records for every order line, copying carrier
' names and applying discount formulas. CrearColumnnasDisponibilidadReferencia has to run before
' AnalizarDisponibilidadReferencia, because it creates dtDispo and loads bNoCalcuPresuDispoActual.
' The analysis, the cell styling and the grouping all read that flag. Data goes from the daily
' sums in ControlDisponibles and the per-warehouse stock lookups into dtDispo rows, which the grid
' events then colour and decorate.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPedidosProve
   Inherits DevExpress.XtraEditors.XtraForm

   ''' <summary>
   ''' Returns True when at least one day in the range comes out below zero, meaning there is a
   ''' shortage. It returns False when availability control is off, the document is not a rental,
   ''' the article is flagged bNoControlDispo, or no day is short. bUtilizarRejilla only decides
   ''' whether rows are added and the grid is refreshed; the True/False result is computed either
   ''' way.
   ''' </summary>
   Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Boolean
      If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then Return False
      If chkAlquiler.Checked = False Then Return False
      ' This is set before any date check, so the button shows even when the analysis then stops
      ' early.
      btnOK.Visible = True
      dtDispo.Clear()
      If IsDate(sFechaInicio) = False Or IsDate(sFechaFin) = False Then
         grdDisponibilidad.Visible = False
         Return False
      Else
         Dim bNoControlDispo As Boolean = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorLogico, "")
         If bNoControlDispo Then Return False
         sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
         sFechaFin = Format(sFechaFin, "dd/MM/yyyy")
         ' Stores the analysed warehouse in the form-level field for other code in the class.
         nIdAlmacen = nAlma
         Dim oReader As DataTable
         Dim i As Single: Dim j As Single
         Dim sSql As String
         Dim nCalculado As Single
         Dim dr As DateTime
         Dim bRC As Boolean
         ' The step is the tick length of one day, so the loop visits each day from start to end
         ' inclusive. For example, a range from the 1st to the 3rd gives three passes. If the end
         ' is before the start, there are no passes and the method returns False.
         Dim nTicksInicio As Long = sFechaInicio.Ticks
         Dim nTicksSiguiente As Long = sFechaInicio.AddDays(1).Ticks
         Dim nPaso As Long = nTicksSiguiente - nTicksInicio
         For nTick As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step nPaso
            dr = New DateTime(nTick)
            ' Both the date and the warehouse are fixed in the WHERE clause, so the grouping
            ' yields at most one row per day. Quotes in the reference are doubled before it is
            ' embedded in the SQL.
            sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve FROM ControlDisponibles " _
                  & "WHERE fecFecha >='" & Format(dr, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dr, "dd/MM/yyyy") & "' AND strReferencia='" & Replace(sRef, "'", "''") & "' AND nIdAlmacen=" & nAlma & " " _
                  & "GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            oReader = objFunciones.LlenarDataTable(sSql)
            If oReader.Rows.Count > 0 Then
               Dim nI As Single
               Dim rOw As DataRow
               rOw = oReader.Rows(0)
               ' The warehouse table name is built as "Almacen" plus the warehouse id, and stock,
               ' repairs and pending agenda are read from it for this article.
               nI = objFunciones.Vinculo("Almacen" & rOw.Item("nIdAlmacen"), "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorNumerico, "")
               j = objFunciones.Vinculo("Almacen" & rOw.Item("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorNumerico, "")
               Dim nAgen As Single = objFunciones.Vinculo("Almacen" & rOw.Item("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorNumerico, "")
               ' Availability is stock minus repairs minus agenda, minus budgeted, ordered and
               ' rented units, plus units ordered or rented from suppliers, plus this line's
               ' quantity. For example, 10-1-0-2-3-4+1+0+2 gives 3. When the flag is set, budgeted
               ' units are left out, so the same numbers give 5.
               If bNoCalcuPresuDispoActual = False Then
                  nCalculado = (nI - j - nAgen) - rOw.Item("nPre") - rOw.Item("nPed") - rOw.Item("nAlq") + rOw.Item("nPediProve") + rOw.Item("nAlquiProve") + nCanti
               Else
                  nCalculado = (nI - j - nAgen) - rOw.Item("nPed") - rOw.Item("nAlq") + rOw.Item("nPediProve") + rOw.Item("nAlquiProve") + nCanti
               End If
               ' Zero counts as available. Only a negative result marks the day as short.
               If nCalculado >= 0 Then
                  If bUtilizarRejilla Then
                     dtDispo.Rows.Add(rOw.Item("fecFecha"), nI, My.Resources.Completado, nCalculado, rOw.Item("nPre"), rOw.Item("nPed"), rOw.Item("nAlq"), rOw.Item("nPediProve"), rOw.Item("nAlquiProve"), rOw.Item("nIdAlmacen"))
                  End If
               Else
                  If bUtilizarRejilla Then
                     dtDispo.Rows.Add(rOw.Item("fecFecha"), nI, My.Resources.NoDisponibles, nCalculado, rOw.Item("nPre"), rOw.Item("nPed"), rOw.Item("nAlq"), rOw.Item("nPediProve"), rOw.Item("nAlquiProve"), rOw.Item("nIdAlmacen"))
                  End If
                  ' bRC is never reset inside the loop, so a single short day makes the whole
                  ' range report a shortage.
                  bRC = True
               End If
            Else
               ' With no movements recorded that day, availability is just stock minus repairs
               ' minus agenda plus this quantity. The movement columns are filled with zeros.
               i = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorNumerico, "")
               j = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorNumerico, "")
               Dim nAgen As Single = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorNumerico, "")
               Dim nUno As Single = i - j - nAgen + nCanti
               If nUno >= 0 Then
                  If bUtilizarRejilla Then dtDispo.Rows.Add(dr, i, My.Resources.Completado, nUno, 0, 0, 0, 0, 0, nAlma)
               Else
                  If bUtilizarRejilla Then dtDispo.Rows.Add(dr, i, My.Resources.NoDisponibles, nUno, 0, 0, 0, 0, 0, nAlma)
                  bRC = True
               End If
            End If
         Next
         ' Binding the grid and attaching a warehouse lookup to nIdAlmacen shows the warehouse
         ' name instead of its code.
         If bUtilizarRejilla Then
            grdDisponibilidad.DataSource = dtDispo
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSql, grdDisponibilidadView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)
            ' Rows are grouped by warehouse, with all groups expanded, only when budgets are
            ' excluded from the calculation.
            If bNoCalcuPresuDispoActual Then
               objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen", False, 1)
               grdDisponibilidadView.ExpandAllGroups()
            End If
            ' The grid is hidden when no day produced a row.
            If grdDisponibilidadView.RowCount = 0 Then
               grdDisponibilidad.Visible = False
            Else
               grdDisponibilidad.Visible = True
            End If
            grdDisponibilidadView.BestFitColumns()
         End If
         Return bRC
      End If
   End Function

   ''' <summary>
   ''' Builds the availability grid columns and the dtDispo table. The column order here must match
   ''' the argument order of the Rows.Add calls in AnalizarDisponibilidadReferencia: date, stock,
   ''' image, availability, budgeted, ordered, rented, supplier ordered, supplier rented, warehouse.
   ''' </summary>
   Private Sub CrearColumnnasDisponibilidadReferencia()
      Dim ds As New System.Data.DataSet
      Dim DatosGrid As Funciones.DiseñoGrid

      ' The flag is read from the general configuration row with Id 1. It is shared by the
      ' availability formula, the grouping and the gold highlighting of nPre.
      bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.ValorNumerico, Funciones.NumTipoDato.ValorLogico, "")
      With DatosGrid
         .sDatosGridView = {{"Fecha", "fecFecha", "70", "Fecha"},
                            {"ST", "nStock", "40", "Entero"},
                            {" ", "imgNoDisponibles", "25", "Object"},
                            {"DIS.", "nDispo", "50", "Entero"},
                            {"Pre.", "nPre", "50", "Entero"},
                            {"Ped.", "nPed", "50", "Entero"},
                            {"Alq.", "nAlq", "50", "Entero"},
                            {"Ped. P", "nPediProve", "60", "Entero"},
                            {"Alq. P", "nAlquiProve", "60", "Entero"},
                            {"Almacen", "nIdAlmacen", "140", "Entero"}}
      End With
      dtDispo = objDesignerGridBand.CrearColumnasGridView(grdDisponibilidad, grdDisponibilidadView, DatosGrid.sDatosGridView, _
                                                      "Disponibilidad", "ControlDisponibles", False, True, False)
      ds.Tables.Add(dtDispo)
      grdDisponibilidadView.OptionsView.ShowViewCaption = False
      grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
      grdDisponibilidad.UseEmbeddedNavigator = False
      grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
      grdDisponibilidadView.BestFitColumns()
   End Sub

   ''' <summary>
   ''' The checks run in order, so later assignments override earlier ones. The numeric-type block
   ''' at the end runs last. For example, a zero availability first gets a yellow background, then
   ''' has its text colour set equal to that background, which hides the zero.
   ''' </summary>
   Private Sub grdDisponibilidadView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
      Dim View As GridView = TryCast(sender, GridView)
      If e.Column.FieldName = "nDispo" Then
         ' Null values count as zero, so an empty availability cell is painted yellow.
         If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) < 0 Then
            e.Appearance.BackColor = Color.White
            e.Appearance.ForeColor = Color.Red
         End If
         If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) = 0 Then
            e.Appearance.BackColor = Color.Yellow
            e.Appearance.ForeColor = Color.Black
         End If
         If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) > 0 Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
         End If
      End If
      If e.Column.FieldName = "nDispoMasDevol" Then
         If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) < 0 Then
            e.Appearance.BackColor = Color.Red
            e.Appearance.ForeColor = Color.White
         End If
         If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) = 0 Then
            e.Appearance.BackColor = Color.Yellow
            e.Appearance.ForeColor = Color.Black
         End If
         If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) > 0 Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
         End If
      End If
      ' When budgets are not counted, the nPre column is shown in gold to set it apart from the
      ' figures that do count.
      If bNoCalcuPresuDispoActual Then
         If e.Column.FieldName = "nPre" Then ''19/08/2022 Añado para que se muestre columna cuando no se calcula
            e.Appearance.BackColor = Color.Gold
            e.Appearance.ForeColor = Color.Black
         End If
      End If
      Select Case e.Column.ColumnType
         Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
            If e.Column.ColumnType <> Type.GetType("System.String") Then
               If IsDBNull(e.CellValue) = False Then
                  ' Zero values are hidden by giving the text the same colour as the background.
                  If e.CellValue = 0 Then
                     e.Appearance.ForeColor = e.Appearance.BackColor
                  End If
                  If e.CellValue < 0 Then
                     ' Under the Sharpness skin, negative numbers also get a white background,
                     ' presumably so the red text stays readable; other skins only turn the text
                     ' red.
                     If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Red
                     Else
                        e.Appearance.ForeColor = Color.Red
                     End If
                  End If
               End If
            End If
      End Select
   End Sub

   ''' <summary>
   ''' Supplies the image for the imgNoDisponibles column from the row's nDispo value in the
   ''' underlying list. A negative value gets the MarcaNoDisponible image, and zero or more gets the
   ''' completed image. Any exception is swallowed, which leaves the cell without an image.
   ''' </summary>
   Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
      Dim View As GridView = TryCast(sender, GridView)
      If e.IsGetData Then
         Try
            If e.Column.FieldName = "imgNoDisponibles" Then
               If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) < 0 Then
                  e.Value = MarcaNoDisponible()

               End If
               If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) >= 0 Then
                  e.Value = My.Resources.Completado

               End If
            End If

         Catch ex As Exception
         End Try
      End If
   End Sub

   ''' <summary>
   ''' Double-clicking the image column opens the multi-warehouse availability dialog, using the
   ''' header dates and quantity. Nothing happens for "." text lines or for non-rental documents.
   ''' </summary>
   Private Sub grdDisponibilidadView_DoubleClick(sender As Object, e As System.EventArgs) Handles grdDisponibilidadView.DoubleClick
      Dim View As GridView = TryCast(sender, GridView)
      If View.IsFocusedView Then
         Dim strNomColDoblePincha As String = View.FocusedColumn.FieldName
         Select Case strNomColDoblePincha
            Case "imgNoDisponibles"
               If txtReferencia.Text = "." Then Exit Sub
               If chkAlquiler.Checked = False Then Exit Sub
               Dim frmMultiDispo As New frmDisponibilidadMultiAlmacen
               frmMultiDispo.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue)
               frmMultiDispo.ShowDialog()
               frmMultiDispo.Dispose()

         End Select
      End If
   End Sub

   ''' <summary>
   ''' Asks for confirmation and whether to reuse the order dates, configures the generic import
   ''' dialog for supplier purchase orders, and reprices every line once the dialog closes. When
   ''' there is no document number, the user number stands in for the recalculation query. The
   ''' dialog itself, however, receives the raw text box value.
   ''' </summary>
   Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas
      Dim rNo As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
      If rNo = vbNo Then Exit Sub
      Dim strSql As String
      Dim strNumDoc As String
      If txtNumeroDoc.Text <> "" Then
         strNumDoc = txtNumeroDoc.Text
      Else
         strNumDoc = objFunciones.UsuarioNum
      End If
      Dim frmImportar As New frmImportarLineas
      rNo = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Pedido Actúal?", False, True, False, "", "")
      If rNo = vbYes Then frmImportar.bUsarFechasDocActual = True
      frmImportar.strNumeroDoc = txtNumeroDoc.Text
      frmImportar.sTabla = "PedProveedores"
      frmImportar.sNombreCampoDocu = "strNumPedido"
      frmImportar.sIdLineaCon = "nIdConPedProve"
      frmImportar.numPrecioDoc = "numCoste"
      frmImportar.sTipoDoc = "Pedido Compra"
      frmImportar.sTablaCon = "ConPedProveedores"
      frmImportar.nDias = txtDiasAlq.Text
      If chkAlquiler.Checked Then
         frmImportar.fInicio = dtFechaInicio.EditValue
         frmImportar.ffin = dtFechaDevol.EditValue
         frmImportar.bAlquiler = chkAlquiler.Checked
         ' The coefficient counts days inclusively. For example, the 1st to the 5th gives 5.
         frmImportar.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
      End If
      frmImportar.ShowDialog()
      frmImportar.Dispose()
      ' This runs only after the import dialog has closed, so it reprices both the imported lines
      ' and the lines already on the order.
      strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConPedProveedores WHERE strNumPedido='" & Replace(strNumDoc, "'", "''") & "'"
      RecalcularPrecios(strSql, "strNumPedido", "nIdConPedProve", strNumDoc, "ConPedProveedores", chkAlquiler.Checked, "numCoste", False)
      MostrarDetalles()
      MostrarTotales()
   End Sub

   ''' <summary>
   ''' Copies the chosen carrier's name into the pickup text box when the dropdown closes.
   ''' </summary>
   Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
      txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
   End Sub
   Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
      txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
   End Sub

   ''' <summary>
   ''' Recreates the availability records for every non-text line of the order while a progress list
   ''' is shown on page 6. DoEvents repaints that page before the loop starts. Every line uses the
   ''' header start and return dates, not dates of its own.
   ''' </summary>
   Private Sub ReconstruirDisponibilidadRejilla()
      Dim V As BandedGridView = GridDetallesView
      NavigationFrameDetalle.SelectedPageIndex = 6
      lstProcesos.Items.Clear()
      Application.DoEvents()
      Dim strNumDoc As String
      If txtNumeroDoc.Text <> "" Then
         strNumDoc = txtNumeroDoc.Text
      Else
         strNumDoc = objFunciones.UsuarioNum
      End If
      For nCont As Integer = 0 To V.RowCount - 1
         If objFunciones.QuitarNulo(V.GetRowCellValue(nCont, "strReferencia")) <> "." Then
            Dim nId As Long = objFunciones.QuitarNuloN(V.GetRowCellValue(nCont, "nIdConPedProve"))
            Dim Ref As String = objFunciones.QuitarNulo(V.GetRowCellValue(nCont, "strReferencia"))
            Dim Des As String = objFunciones.QuitarNulo(V.GetRowCellValue(nCont, "strDescripcion"))
            Dim fechi As Date = dtFechaInicio.EditValue
            Dim fechd As Date = dtFechaDevol.EditValue
            Dim nAlm As Integer = objFunciones.QuitarNuloN(V.GetRowCellValue(nCont, "numCdAlmacen"))
            Dim nCant As Single = objFunciones.QuitarNuloN(V.GetRowCellValue(nCont, "numCantidad"))
            Dim nServi As Single = objFunciones.QuitarNuloN(V.GetRowCellValue(nCont, "numServidas"))
            Dim sNumPre As String = objFunciones.QuitarNulo(V.GetRowCellValue(nCont, "sNumPresupuesto"))
            Dim nIdPro As Long = objFunciones.QuitarNulo(V.GetRowCellValue(nCont, "nIdConPreProve"))
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And Ref <> "." And chkAlquiler.Checked Then
               ' Only the outstanding quantity, ordered minus served, is registered, and it is
               ' sent as a "MODIFICAR" operation.
               objDisponibilidad.CrearDisponibilidad("PedidoCompra", strNumDoc, Ref, nId, nAlm, fechi, fechd, nCant - nServi, "MODIFICAR", lstProcesos)
            End If
         End If
      Next
      ' Returns to the details page once every line has been processed.
      NavigationFrameDetalle.SelectedPageIndex = 0
   End Sub

   ''' <summary>
   ''' Opens the discount-formula dialog for the focused line, unless the article is flagged as not
   ''' accepting discounts.
   ''' </summary>
   Private Sub cmdDescuentos_Click(sender As Object, e As EventArgs) Handles cmdDescuentos.Click
      Dim bSinDto As Boolean
      Dim nIdConPro As Integer
      Dim nFila As Integer
      bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", GridDetallesView.GetFocusedRowCellValue("strReferencia"), _
                                     Funciones.NumTipoDato.TextoCadena, Funciones.NumTipoDato.ValorLogico, "")
      If bSinDto Then
         objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
         Exit Sub
      End If
      nFila = GridDetallesView.FocusedRowHandle
      ' The line id is read before the dialog opens, so the database update below targets the line
      ' that was focused when the button was clicked.
      nIdConPro = CInt(GridDetallesView.GetFocusedRowCellValue("nIdConPedProve"))
      Dim frmFormu As New Auxiliares.frmFormulaDto
      frmFormu.ShowDialog()
      ' The formula is written straight to ConPedProveedores by line id. The grid row is then
      ' updated with the resulting discount and formula, so the screen matches the table.
      objFunciones.ExecuteSql("UPDATE ConPedProveedores SET strFormulaDto='" & Replace(frmFormu.txtFormula.Text, "'", "''") & "' WHERE nIdConPedProve=" & nIdConPro)
      GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "numDto", frmFormu.txtDtoReal.EditValue)
      GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "strFormulaDto", frmFormu.txtFormula.Text)
      frmFormu.Dispose()
      ' Restores the row focus saved before the dialog opened.
      GridDetallesView.FocusedRowHandle = nFila
   End Sub

End Class
