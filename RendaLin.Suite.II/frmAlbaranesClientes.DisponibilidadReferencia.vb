' Adds to the customer delivery-note form its detail-grid edit commits, a customer-name update
' across related document tables, line import from other documents and a rental stock availability
' check per day. CrearColumnnasDisponibilidadReferencia must run first: it builds the dtDispo
' table and loads bNoCalcuPresuDispoActual, and both are later read by
' AnalizarDisponibilidadReferencia and the grid handlers. AnalizarDisponibilidadReferencia walks
' the rental dates one day at a time. For each day it reads summed movements from
' ControlDisponibles and subtracts them from the stock of the chosen warehouse. It writes one row
' per day into dtDispo, and the RowCellStyle and CustomUnboundColumnData handlers then colour each
' row and pick its icon from nDispo.
Imports Funciones
Imports Google.Apis.Util

Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils

Imports System.ComponentModel
Imports System.Drawing.Imaging

Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class frmAlbaranesClientes
    Inherits XtraForm

    ''' <summary>
    ''' Saves the cell's display text in sAntiguoValor before the edit lands. When the auto-filter
    ''' row is hidden, lookup, date and boolean cells are committed at once by sending Enter. A
    ''' column with no ColumnEdit throws on EditorTypeName, and the empty Catch skips it.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText()
        If GridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Try
                If GridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case GetType(Date), GetType(Boolean)
                    SendKeys.Send("{ENTER}")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Copies the customer's current name from Clientes into the stored name on quotes, orders,
    ''' delivery notes, invoices and due dates for this customer code. A code of 0 means no customer
    ''' is loaded. The update is allowed only in CONSULTAS mode.
    ''' </summary>
    Private Sub nbActuNomCliente_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbActuNomCliente.ElementClick
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If
        Dim sSQl As String
        Dim strNomCliente As String
        Dim Rta As MsgBoxResult

        Rta = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If Rta = vbNo Then Exit Sub

        strNomCliente = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, 0, 1, "")
        ' Doubling apostrophes keeps the name inside the SQL literal, e.g. O'Neil becomes O''Neil.
        strNomCliente = Replace(strNomCliente, "'", "''")
        sSQl = "UPDATE PreClientes SET strNomCliente='" & strNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSQl)
        sSQl = "UPDATE PedClientes SET strNomCliente='" & strNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSQl)
        sSQl = "UPDATE AlbClientes SET strNomCliente='" & strNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSQl)
        sSQl = "UPDATE FacClientes SET strNomCliente='" & strNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSQl)

        ' In VtosClientes the name column is strNombre, not strNomCliente.
        sSQl = "UPDATE VtosClientes SET strNombre='" & strNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSQl)

        ' Puts the current document number in the shared search key before CargarDocumento reloads
        ' the form with the updated names.
        clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text

        ' Lets pending UI messages run before the reload.
        Application.DoEvents()

        CargarDocumento()
    End Sub

    Private Sub cmdAnularBanco_Click(sender As Object, e As EventArgs) Handles cmdAnularBanco.Click
        ' 0 is used as the no-bank value for the lookup, and the bank info text is cleared with
        ' it.
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""
    End Sub

    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        ' When the warehouse popup closes, the focused row's code becomes the working warehouse
        ' and availability is recomputed with grid output.
        nIdAlmacen = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, nIdAlmacen, True)
    End Sub

#Region "Funciones Disponibilidad"
    ''' <summary>
    ''' Returns True only when at least one day in the range has negative availability. It returns
    ''' False when the global check is off, the document is not a rental, a date is missing, the
    ''' article is exempt or no day falls short. bUtilizarRejilla controls whether rows with
    ''' movements go into the grid and whether the grid is bound and shown. dtDispo must already
    ''' exist.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Boolean
        Dim dTabla As DataTable
        Dim NewRow As DataRow
        Dim nStock As Single
        Dim nAgen As Single
        Dim nRepa As Single
        Dim sSQl As String
        Dim nDisponibles As Single
        Dim bNoDispo As Boolean

        ' These two early returns happen before dtDispo.Clear, so the grid keeps its previous
        ' rows.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then Return False

        If chkAlquiler.Checked = False Then Return False

        btnOK.Visible = True

        dtDispo.Clear()

        ' An empty date editor converts to Date.MinValue, and IsDate on a Date value is always
        ' True, so the MinValue tests do the filtering. The grid is hidden and left empty.
        If IsDate(sFechaInicio) = False Or IsDate(sFechaFin) = False Or sFechaInicio = Date.MinValue Or sFechaFin = Date.MinValue Then
            grdDisponibilidad.Visible = False
            Return False
        End If

        ' A per-article flag read from Articulos. When it is True, the article is exempt from the
        ' check.
        Dim bNoControlDispo As Boolean = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, 1, 3, "")

        If bNoControlDispo = True Then Return False

        ' Formatting to a day string and assigning it back to a Date drops the time of day, so the
        ' loop starts and ends at midnight.
        sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
        sFechaFin = Format(sFechaFin, "dd/MM/yyyy")

        nIdAlmacen = nAlma

        Dim sRefSql As String = Replace(sRef, "'", "''")

        ' The step is one day in ticks, and both ends are included: 01/03 to 03/03 runs three
        ' times. If the end is before the start, the loop never runs and the function returns
        ' False.
        Dim dr As Date
        Dim nTicksInicio As Long = sFechaInicio.Ticks
        Dim nTicksSiguiente As Long = sFechaInicio.AddDays(1).Ticks
        Dim nPaso As Long = nTicksSiguiente - nTicksInicio
        For nTicks As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step nPaso
            dr = New Date(nTicks)
            'Buscar Presupuestadas

            If bNoCalcuPresuDispoActual = False Then
                If objConfiguracion.struConfiGeneral.BloquearAlbDispo = False Then
                    sSQl = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, " & _
                            "SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " & _
                            "FROM ControlDisponibles WHERE fecFecha >='" & Format(dr, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dr, "dd/MM/yyyy") & "' AND strReferencia='" & sRefSql & "' AND sDispo='SI' AND " & _
                           "nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                Else
                    sSQl = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, " & _
                           "SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " & _
                           "FROM ControlDisponibles WHERE fecFecha >='" & Format(dr, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dr, "dd/MM/yyyy") & "' AND strReferencia='" & sRefSql & "' AND " & _
                           "nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                End If
            Else
                sSQl = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, " & _
                          "SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " & _
                          "FROM ControlDisponibles WHERE fecFecha >='" & Format(dr, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dr, "dd/MM/yyyy") & "' AND strReferencia='" & sRefSql & "' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            End If

            ' Grouping by warehouse and date with a single date and warehouse yields at most one
            ' row, which is read as row 0.
            dTabla = objFunciones.LlenarDataTable(sSQl)

            If dTabla.Rows.Count > 0 Then
                NewRow = dTabla.Rows(0)
                ' Stock, repairs and pending agenda come from a per-warehouse table named
                ' "Almacen" plus the warehouse id, e.g. Almacen3.
                nStock = objFunciones.Vinculo("Almacen" & NewRow("nIdAlmacen"), "numStock", "IdArticulo", sRef, 1, 0, "")
                nRepa = objFunciones.Vinculo("Almacen" & NewRow("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, 1, 0, "")
                nAgen = objFunciones.Vinculo("Almacen" & NewRow("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, 1, 0, "")

                If bNoCalcuPresuDispoActual = False Then
                    ' Supplier orders and rentals add back to stock, and all other counts
                    ' subtract. Example: stock 10, repa 1, agen 0, pre 2, ped 3, alq 1, pediProve
                    ' 1, alquiProve 0, requested 5 gives 10-1-0-2-3-1+1+0-5 = -1, so the day is
                    ' short.
                    nDisponibles = nStock - nRepa - nAgen - NewRow("nPre") - NewRow("nPed") - NewRow("nAlq") + NewRow("nPediProve") + NewRow("nAlquiProve") - nCanti
                Else
                    ' Same formula without presupuestos: with the numbers above, the result is 1
                    ' and the day is available.
                    nDisponibles = nStock - nRepa - nAgen - NewRow("nPed") - NewRow("nAlq") + NewRow("nPediProve") + NewRow("nAlquiProve") - nCanti
                End If

                ' Zero counts as available, because the requested quantity is already subtracted.
                If nDisponibles >= 0 Then
                    If bUtilizarRejilla = True Then
                        ' Values follow the column order built in
                        ' CrearColumnnasDisponibilidadReferencia: date, stock, icon, availability,
                        ' the five movement counts, then warehouse.
                        dtDispo.Rows.Add(NewRow("fecFecha"), nStock, My.Resources.Completado, nDisponibles, NewRow("nPre"), NewRow("nPed"), NewRow("nAlq"), NewRow("nPediProve"), NewRow("nAlquiProve"), NewRow("nIdAlmacen"))
                    End If
                Else
                    If bUtilizarRejilla = True Then
                        dtDispo.Rows.Add(NewRow("fecFecha"), nStock, My.Resources.NoDisponibles, nDisponibles, NewRow("nPre"), NewRow("nPed"), NewRow("nAlq"), NewRow("nPediProve"), NewRow("nAlquiProve"), NewRow("nIdAlmacen"))
                    End If

                    bNoDispo = True
                End If
            Else
                ' With no movements that day, availability is stock minus repairs, agenda and the
                ' requested quantity. Example: 4-0-1-5 = -2. This row is added even when
                ' bUtilizarRejilla is False, and it carries the Completado icon.
                nStock = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, 1, 0, "")
                nRepa = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, 1, 0, "")
                nAgen = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, 1, 0, "")

                nDisponibles = nStock - nRepa - nAgen - nCanti

                dtDispo.Rows.Add(dr, nStock, My.Resources.Completado, nDisponibles, 0, 0, 0, 0, 0, nAlma)

                If nDisponibles < 0 Then
                    bNoDispo = True
                End If
            End If

        Next

        ' Binds the grid and turns the warehouse column into a name lookup. When presupuestos are
        ' excluded, rows are grouped by warehouse and expanded. The grid shows only if it has
        ' rows.
        If bUtilizarRejilla = True Then
            grdDisponibilidad.DataSource = dtDispo

            sSQl = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSQl, grdDisponibilidadView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)

            If bNoCalcuPresuDispoActual = True Then
                objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen", False, 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If

            If grdDisponibilidadView.RowCount = 0 Then
                grdDisponibilidad.Visible = False
            Else
                grdDisponibilidad.Visible = True
            End If

            grdDisponibilidadView.BestFitColumns()
        End If

        Return bNoDispo
    End Function

    ''' <summary>
    ''' Describes the ten availability columns, one row per column, each holding caption, field
    ''' name, width and a type keyword. CrearColumnasGridView turns this into grid columns and
    ''' returns the backing table, which is kept as dtDispo. It also reads bNoCalcuPresuDispoActual
    ''' from the ConfiguracionGeneral row with Id 1, and that flag drives both the availability
    ''' formula and the styling.
    ''' </summary>
    Private Sub CrearColumnnasDisponibilidadReferencia()
        Dim objDataSet As New DataSet
        Dim DiseñoGrid As Funciones.DiseñoGrid

        ' The 0, 3 arguments differ from the article lookups, which pass 1, 3 and 1, 0.
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, 0, 3, "")

        'Disponibilidad
        ReDim DiseñoGrid.sDatosGridView(9, 3)
        DiseñoGrid.sDatosGridView(0, 0) = "Fecha"
        DiseñoGrid.sDatosGridView(0, 1) = "fecFecha"
        DiseñoGrid.sDatosGridView(0, 2) = "70"
        DiseñoGrid.sDatosGridView(0, 3) = "Fecha"

        DiseñoGrid.sDatosGridView(1, 0) = "ST"
        DiseñoGrid.sDatosGridView(1, 1) = "nStock"
        DiseñoGrid.sDatosGridView(1, 2) = "40"
        DiseñoGrid.sDatosGridView(1, 3) = "Entero"

        DiseñoGrid.sDatosGridView(2, 0) = " "
        DiseñoGrid.sDatosGridView(2, 1) = "imgNoDisponibles"
        DiseñoGrid.sDatosGridView(2, 2) = "25"
        DiseñoGrid.sDatosGridView(2, 3) = "Object"

        DiseñoGrid.sDatosGridView(3, 0) = "DIS."
        DiseñoGrid.sDatosGridView(3, 1) = "nDispo"
        DiseñoGrid.sDatosGridView(3, 2) = "50"
        DiseñoGrid.sDatosGridView(3, 3) = "Entero"

        DiseñoGrid.sDatosGridView(4, 0) = "Pre."
        DiseñoGrid.sDatosGridView(4, 1) = "nPre"
        DiseñoGrid.sDatosGridView(4, 2) = "50"
        DiseñoGrid.sDatosGridView(4, 3) = "Entero"

        DiseñoGrid.sDatosGridView(5, 0) = "Ped."
        DiseñoGrid.sDatosGridView(5, 1) = "nPed"
        DiseñoGrid.sDatosGridView(5, 2) = "50"
        DiseñoGrid.sDatosGridView(5, 3) = "Entero"

        DiseñoGrid.sDatosGridView(6, 0) = "Alq."
        DiseñoGrid.sDatosGridView(6, 1) = "nAlq"
        DiseñoGrid.sDatosGridView(6, 2) = "50"
        DiseñoGrid.sDatosGridView(6, 3) = "Entero"

        DiseñoGrid.sDatosGridView(7, 0) = "Ped. P"
        DiseñoGrid.sDatosGridView(7, 1) = "nPediProve"
        DiseñoGrid.sDatosGridView(7, 2) = "60"
        DiseñoGrid.sDatosGridView(7, 3) = "Entero"

        DiseñoGrid.sDatosGridView(8, 0) = "Alq. P"
        DiseñoGrid.sDatosGridView(8, 1) = "nAlquiProve"
        DiseñoGrid.sDatosGridView(8, 2) = "60"
        DiseñoGrid.sDatosGridView(8, 3) = "Entero"

        DiseñoGrid.sDatosGridView(9, 0) = "Almacen"
        DiseñoGrid.sDatosGridView(9, 1) = "nIdAlmacen"
        DiseñoGrid.sDatosGridView(9, 2) = "140"
        DiseñoGrid.sDatosGridView(9, 3) = "Entero"

        ' The table is also added to a local DataSet that is not used after this method.
        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdDisponibilidad, grdDisponibilidadView, DiseñoGrid.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, True, False)
        objDataSet.Tables.Add(dtDispo)

        With grdDisponibilidadView.OptionsView
            .ShowViewCaption = False
            .ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With

        grdDisponibilidad.UseEmbeddedNavigator = False
        grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        grdDisponibilidadView.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Colours availability cells by sign. nDispo is red on white when negative, black on yellow at
    ''' zero and white on sea green when positive. nDispoMasDevol follows the same scheme but uses a
    ''' red background for negatives. When presupuestos are excluded, the nPre column is shown in
    ''' gold.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)
        'Pintar TOTALES
        If e.Column.FieldName = "nDispo" Then
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nDispo"))) < 0 Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Red
            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nDispo"))) = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nDispo"))) > 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "nDispoMasDevol" Then
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) < 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) > 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If bNoCalcuPresuDispoActual = True Then
            If e.Column.FieldName = "nPre" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' Runs after the colouring above, so it can override it. A numeric zero gets a foreground
        ' equal to its background, which hides it: a zero nDispo becomes an empty yellow cell.
        ' Negative numbers get red text, and under the Sharpness palette a white background as
        ' well.
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)
                If e.Column.ColumnType <> GetType(String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If

                        If e.CellValue < 0 Then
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
    ''' Fills the image column from nDispo for the same list row. Below zero it uses the
    ''' MarcaNoDisponible image, otherwise Completado. Conversion errors are swallowed, which leaves
    ''' the cell without a value.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If CDbl(objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("nDispo")))) < 0 Then
                        e.Value = MarcaNoDisponible()
                    End If

                    If CDbl(objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("nDispo")))) >= 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking the icon column opens the multi-warehouse availability dialog for the same
    ''' reference, dates and quantity. Nothing opens for the reference "." or when the document is
    ''' not a rental. The dialog is modal and is disposed once it closes.
    ''' </summary>
    Private Sub grdDisponibilidadView_DoubleClick(sender As Object, e As EventArgs) Handles grdDisponibilidadView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)
        If view.IsFocusedView = False Then Exit Sub

        Dim sColumnaSelecciona As String = view.FocusedColumn.FieldName

        Select Case sColumnaSelecciona
            Case "imgNoDisponibles"
                If txtReferencia.Text = "." Then Exit Sub

                If chkAlquiler.Checked = False Then Exit Sub

                Dim frmDisponibilidad As New frmDisponibilidadMultiAlmacen
                frmDisponibilidad.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue)
                frmDisponibilidad.ShowDialog()
                frmDisponibilidad.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the line import dialog set up for the AlbClientes and ConAlbClientes tables.
    ''' Afterwards it recalculates prices on every line of this document and refreshes the details
    ''' and totals. This recalculation runs however the dialog was closed.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas
        Dim Rta As MsgBoxResult

        Rta = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
        If Rta = vbNo Then Exit Sub

        Dim strSql As String
        Dim sDatoCab As String

        ' With no document number yet, lines are keyed by the user number, and the later
        ' recalculation query uses that same key.
        If txtNumeroDoc.Text <> "" Then
            sDatoCab = txtNumeroDoc.Text
        Else
            sDatoCab = CStr(objFunciones.UsuarioNum)
        End If

        Dim frmImportar As New frmImportarLineas

        Rta = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Albarán Actúal?", False, True, False, "", "")
        If Rta = vbYes Then
            frmImportar.bUsarFechasDocActual = True
        End If

        frmImportar.strNumeroDoc = txtNumeroDoc.Text
        frmImportar.sTabla = "AlbClientes"
        frmImportar.sNombreCampoDocu = "strNumAlbaran"
        frmImportar.sIdLineaCon = "nIdConAlbCliente"
        frmImportar.numPrecioDoc = "numPrecio"
        frmImportar.sTipoDoc = "Albarán Venta"
        frmImportar.sTablaCon = "ConAlbClientes"
        frmImportar.nDias = txtDiasAlq.Text

        If chkAlquiler.Checked = True Then
            frmImportar.fInicio = dtFechaInicio.EditValue
            frmImportar.ffin = dtFechaDevol.EditValue
            frmImportar.bAlquiler = chkAlquiler.Checked
            ' The coefficient counts rental days inclusively: start 01/03 and return 03/03 give
            ' DateDiff 2 plus 1, which is 3.
            frmImportar.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If

        frmImportar.ShowDialog()
        frmImportar.Dispose()

        strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sDatoCab, "'", "''") & "'"
        RecalcularPrecios(strSql, "strNumAlbaran", "nIdConAlbCliente", sDatoCab, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        MostrarTotales()
    End Sub

    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        ' When the carrier lookup closes, the focused row's name is copied into the pickup text
        ' box.
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

#End Region

End Class
