' Handles part of a customer-order form: it commits grid edits at once, copies a customer's name
' into related tables, reacts to bank and warehouse pickers, analyses a rental reference's
' availability day by day, styles the availability grid and imports lines from other documents.
' For availability, CrearColumnnasDisponibilidadReferencia builds the shared dtDispo and loads
' bNoCalcuPresuDispoActual. It must run before AnalizarDisponibilidadReferencia, which clears,
' refills and binds dtDispo. The grid's RowCellStyle and CustomUnboundColumnData handlers then
' colour and mark each row from its nDispo value. Line import opens frmImportarLineas, then
' recalculates prices and refreshes the form.
Imports System.Data.OleDb
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stores the cell's displayed text in the shared sAntiguoValor before the change is applied.
    ''' When the auto-filter row is hidden, it sends Enter for lookup, date and boolean columns so a
    ''' single pick commits the value at once.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        ' Read while the change is still pending, so this is the text shown before the edit.
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText()
        ' While the auto-filter row is visible, no Enter keystrokes are sent.
        If GridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Try
                ' ColumnEdit is Nothing for columns without a repository editor; the exception
                ' this raises is caught and ignored, so the type test below still runs.
                If GridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception
            End Try
            ' Compared by type rather than by editor, so any DateTime or Boolean column commits on
            ' its first change.
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime")
                    SendKeys.Send("{ENTER}")
                Case Type.GetType("System.Boolean")
                    SendKeys.Send("{ENTER}")

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Copies the current customer name into PreClientes, PedClientes, AlbClientes and FacClientes
    ''' (strNomCliente) and into VtosClientes (strNombre) for every row with this customer code,
    ''' then reloads the document.
    ''' </summary>
    Private Sub nbActuNomCliente_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbActuNomCliente.ElementClick
        ' A code of 0 means no customer is loaded, so nothing is updated.
        If txtCodigo.EditValue = 0 Then Exit Sub

        Dim sCadena As String
        ' Runs only in CONSULTAS mode; in any other bar mode a message is shown and nothing
        ' changes.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If

        Dim iResp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If iResp = MsgBoxResult.No Then Exit Sub
        ' The name comes from Vinculo called with the Clientes table, the strNombre column and
        ' numCdCliente as key.
        Dim strNomCliente As String = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.TextoNo, Funciones.NumTipoDato.TextoSi, "")
        ' Single quotes are doubled so the name can sit inside the quoted SQL literals below; an
        ' apostrophe in the name becomes two.
        Dim strNomClienteSql As String = Replace(strNomCliente, "'", "''")

        sCadena = "UPDATE PreClientes SET strNomCliente='" & strNomClienteSql & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena)

        sCadena = "UPDATE PedClientes SET strNomCliente='" & strNomClienteSql & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena)

        sCadena = "UPDATE AlbClientes SET strNomCliente='" & strNomClienteSql & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena)

        sCadena = "UPDATE FacClientes SET strNomCliente='" & strNomClienteSql & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena)

        ' VtosClientes keeps the name in strNombre rather than strNomCliente, so this statement
        ' uses a different column.
        sCadena = "UPDATE VtosClientes SET strNombre='" & strNomClienteSql & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena)

        '-Relanzar las consultas pertinentes.
        Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        ' The current document number goes into the shared sItemBuscarKeyDown, and pending
        ' messages are processed before CargarDocumento reloads the form.
        Application.DoEvents()
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' Clears the bank choice by setting the lookup to 0 and emptying the info text.
    ''' </summary>
    Private Sub cmdAnularBanco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnularBanco.Click
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""
    End Sub

    ''' <summary>
    ''' Stores the focused warehouse code in the shared nIdAlmacen and reruns the analysis with grid
    ''' output; the Boolean result is discarded.
    ''' </summary>
    Private Sub slueAlmacen_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        nIdAlmacen = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, nIdAlmacen, True)
    End Sub
    ''' <summary>
    ''' Analiza la Disponibilidad de la Referencia y la muestra gráficamente.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Boolean
        ' Returns True when at least one day in the range has negative availability. It returns
        ' False when control is off, the order is not a rental, the dates are missing or the
        ' article is excluded. For each day from start to end inclusive, one aggregated row is
        ' read from ControlDisponibles and combined with warehouse stock, repairs and
        ' workshop-pending counts. The result is written to dtDispo; when bUtilizarRejilla is
        ' True, dtDispo is bound to grdDisponibilidad.
        Dim myDataTableAnalisis As DataTable
        Dim myRowAnalisis As DataRow
        Dim nStock As Single
        Dim nReparaciones As Single
        Dim nAgendaPend As Single
        Dim strSql As String
        Dim nDisponibles As Single
        Dim bHayNoDisponibles As Boolean

        ' Global availability control off: returns False without touching the grid.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then Return False
        ' Only rental documents are analysed.
        If chkAlquiler.Checked = False Then Return False
        btnOK.Visible = True

        ' Cleared before the date check, so invalid dates leave an empty, hidden grid; dtDispo
        ' must already exist.
        dtDispo.Clear()
        ' An empty date editor converted to Date gives Date.MinValue, which is how a missing start
        ' or end is detected here.
        If IsDate(sFechaInicio) = False Or IsDate(sFechaFin) = False Or sFechaInicio = Date.MinValue Or sFechaFin = Date.MinValue Then
            grdDisponibilidad.Visible = False
            Return False
        End If

        ' Articles flagged bNoControlDispo return False, leaving dtDispo empty and the grid's
        ' visibility as it was.
        Dim bNoControlDispo As Boolean = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.Booleano, "")
        If bNoControlDispo = True Then Return False

        'Reducir las Fechas a Días Solo
        sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
        ' Format produces a string that converts back to Date without the time, so a start of
        ' 14:30 becomes 00:00 and the tick steps land on midnights.
        sFechaFin = Format(sFechaFin, "dd/MM/yyyy")

        Dim sRefSql As String = Replace(sRef, "'", "''")
        ' The shared nIdAlmacen is set to the warehouse analysed here.
        nIdAlmacen = nAlma
        Dim dPaso As Date
        Dim nTicksInicio As Long = sFechaInicio.Ticks
        Dim nTicksSiguiente As Long = sFechaInicio.AddDays(1).Ticks
        ' td is exactly one day in ticks (864,000,000,000), taken from AddDays(1).
        Dim td As Long = nTicksSiguiente - nTicksInicio
        ' Both ends are included: a start on the 1st and an end on the 3rd gives three iterations.
        For nTick As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step td
            dPaso = New Date(nTick)
            'Ver si hay documentos conflictivos
            If bNoCalcuPresuDispoActual = False Then
                ' Only when estimates are counted and BloquearPedDispo is off does the query add
                ' sDispo='SI'; the other two branches build identical text.
                If objConfiguracion.struConfiGeneral.BloquearPedDispo = False Then
                    ' The same date is used as lower and upper bound, so the query covers a single
                    ' day for one reference and one warehouse.
                    strSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " _
                        & "FROM ControlDisponibles " _
                        & "WHERE fecFecha >='" & Format(dPaso, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dPaso, "dd/MM/yyyy") & "' AND strReferencia='" & sRefSql & "' AND sDispo='SI' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha " _
                        & "ORDER BY fecFecha "
                Else
                    strSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " _
                        & "FROM ControlDisponibles " _
                        & "WHERE fecFecha >='" & Format(dPaso, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dPaso, "dd/MM/yyyy") & "' AND strReferencia='" & sRefSql & "' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha " _
                        & "ORDER BY fecFecha "
                End If
            Else
                strSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " _
                    & "FROM ControlDisponibles " _
                    & "WHERE fecFecha >='" & Format(dPaso, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dPaso, "dd/MM/yyyy") & "' AND strReferencia='" & sRefSql & "' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha " _
                    & "ORDER BY fecFecha "
            End If

            ' Only the first returned row is read; no rows means no movements that day.
            myDataTableAnalisis = objFunciones.LlenarDataTable(strSql)
            If myDataTableAnalisis.Rows.Count > 0 Then
                myRowAnalisis = myDataTableAnalisis.Rows.Item(0)
                'Calcular : Stock
                nStock = objFunciones.Vinculo("Almacen" & myRowAnalisis("nIdAlmacen"), "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.TextoNo, "")
                'Calcular : Reparaciones
                nReparaciones = objFunciones.Vinculo("Almacen" & myRowAnalisis("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.TextoNo, "")
                'Calcular : Agenda Taller
                nAgendaPend = objFunciones.Vinculo("Almacen" & myRowAnalisis("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.TextoNo, "")
                'Calcular : Disponibles
                If bNoCalcuPresuDispoActual = False Then
                    ' Example: stock 10, repairs 1, agenda 0, nPre 2, nPed 3, nAlq 1, nPediProve
                    ' 0, nAlquiProve 1 and quantity 5 give 10-1-0-2-3-1+0+1-5 = -1, so the day is
                    ' marked not available.
                    nDisponibles = nStock - nReparaciones - nAgendaPend - myRowAnalisis("nPre") - myRowAnalisis("nPed") - myRowAnalisis("nAlq") + myRowAnalisis("nPediProve") + myRowAnalisis("nAlquiProve") - nCanti
                Else
                    ' With bNoCalcuPresuDispoActual set, nPre is left out of the sum but still
                    ' shown in the grid.
                    nDisponibles = nStock - nReparaciones - nAgendaPend - myRowAnalisis("nPed") - myRowAnalisis("nAlq") + myRowAnalisis("nPediProve") + myRowAnalisis("nAlquiProve") - nCanti
                End If
                ' Exactly zero left counts as available.
                If nDisponibles >= 0 Then
                    ' Rows are added only for grid output, but bHayNoDisponibles is set
                    ' regardless.
                    If bUtilizarRejilla = True Then dtDispo.Rows.Add(myRowAnalisis("fecFecha"), nStock, My.Resources.Completado, nDisponibles, myRowAnalisis("nPre"), myRowAnalisis("nPed"), myRowAnalisis("nAlq"), myRowAnalisis("nPediProve"), myRowAnalisis("nAlquiProve"), myRowAnalisis("nIdAlmacen"))
                Else
                    If bUtilizarRejilla = True Then dtDispo.Rows.Add(myRowAnalisis("fecFecha"), nStock, My.Resources.NoDisponibles, nDisponibles, myRowAnalisis("nPre"), myRowAnalisis("nPed"), myRowAnalisis("nAlq"), myRowAnalisis("nPediProve"), myRowAnalisis("nAlquiProve"), myRowAnalisis("nIdAlmacen"))
                    bHayNoDisponibles = True
                End If

            Else

                'Calcular : Stock
                nStock = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.TextoNo, "")
                'Calcular : Reparaciones
                nReparaciones = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.TextoNo, "")
                'Calcular : Agenda Taller
                nAgendaPend = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.TextoSi, Funciones.NumTipoDato.TextoNo, "")

                ' Days without movements subtract only repairs, workshop pending and the requested
                ' quantity from stock.
                nDisponibles = nStock - nReparaciones - nAgendaPend - nCanti
                ' This row is added even when bUtilizarRejilla is False, always with the
                ' Completado image and zero movement columns.
                dtDispo.Rows.Add(dPaso, nStock, My.Resources.Completado, nDisponibles, 0, 0, 0, 0, 0, nAlma)
                If nDisponibles < 0 Then
                    bHayNoDisponibles = True
                End If
            End If
        Next

        'Situar el Grid
        If bUtilizarRejilla = True Then
            'Rellenar los Datos del Grid de Disponibilidad.
            grdDisponibilidad.DataSource = dtDispo

            ' Fills a warehouse lookup for the nIdAlmacen column so the grid shows strNomAlmacen
            ' instead of the code.
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(strSql, grdDisponibilidadView, "numCdAlmacen", "Almacen", 80, _
                                         "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", _
                                         "", 0, 0, 0)

            'Visualizar los Grids
            If bNoCalcuPresuDispoActual = True Then
                ' When estimates are excluded, rows are grouped by warehouse and all groups are
                ' expanded.
                objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen", False, 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If


            ' An empty result hides the grid instead of showing blank rows.
            If grdDisponibilidadView.RowCount = 0 Then
                grdDisponibilidad.Visible = False
            Else
                grdDisponibilidad.Visible = True
            End If
            grdDisponibilidadView.BestFitColumns()
        End If
        ' False if every analysed day stayed at zero or above.
        Return bHayNoDisponibles
    End Function

    ''' <summary>
    ''' Crea las Columnas para la rejilla de Disponibilidad.
    ''' </summary>
    Private Sub CrearColumnnasDisponibilidadReferencia()
        '**********************************************DISPONIBILIDAD************************************************************
        Dim ds As New DataSet()
        ' Sets the shared bNoCalcuPresuDispoActual from ConfiguracionGeneral row Id 1; the
        ' analysis and the cell styling both read it later.
        Dim x As Funciones.DiseñoGrid
        'Creamos los datos del GridView dentro de un DataTable
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.TextoNo, Funciones.NumTipoDato.Booleano, "")

        ' Each entry is caption, field, width and type. The value lists passed to dtDispo.Rows.Add
        ' in AnalizarDisponibilidadReferencia follow this order, so the two must change together.
        x.sDatosGridView = {{"Fecha", "fecFecha", "70", "Fecha"}, {"ST", "nStock", "40", "Entero"}, {" ", "imgNoDisponibles", "25", "Object"}, {"DIS.", "nDispo", "50", "Entero"}, {"Pre.", "nPre", "50", "Entero"}, {"Ped.", "nPed", "50", "Entero"}, {"Alq.", "nAlq", "50", "Entero"}, {"Ped. P", "nPediProve", "60", "Entero"}, {"Alq. P", "nAlquiProve", "60", "Entero"}, {"Almacen", "nIdAlmacen", "140", "Entero"}}
        ' The returned table becomes the shared dtDispo that the analysis clears and refills.
        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdDisponibilidad, grdDisponibilidadView, x.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, True, False)
        '********************************************************************************************************************************************************************

        ds.Tables.Add(dtDispo)
        ' Hides caption, filter panel, navigator and horizontal scrolling so the grid fits a
        ' narrow area.
        grdDisponibilidadView.OptionsView.ShowViewCaption = False
        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdDisponibilidad.UseEmbeddedNavigator = False
        grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdDisponibilidadView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Colours nDispo and nDispoMasDevol by sign: below zero red, zero yellow, above zero green.
    ''' nPre turns gold when estimates are excluded from the sum. For numeric columns, the block at
    ''' the end runs after these and can override the colours set here.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        If e.Column.FieldName = "nDispo" Then
            ' CInt rounds, so an nDispo of -0.4 becomes 0 and is styled yellow, not red.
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

        ' The gold nPre marks the column whose values are not subtracted in the availability sum.
        If bNoCalcuPresuDispoActual = True Then
            If e.Column.FieldName = "nPre" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        'Aplicamos formato condicional a las celdas numéricas
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                'Columna con formato condicional
                If e.Column.ColumnType = Type.GetType("System.String") Then Exit Select
                'Color predeterminado para las celdas
                If Not IsDBNull(e.CellValue) Then
                    ' A zero takes its background colour as text colour, so it does not show.
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = (e.Appearance.BackColor)
                    End If
                    If e.CellValue < 0 Then
                        ' Under the Sharpness palette, a negative value also gets a white
                        ' background; other palettes change only the text colour.
                        Select Case UserLookAndFeel.Default.ActiveSvgPaletteName
                            Case "Sharpness"
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Case Else
                                e.Appearance.ForeColor = Color.Red
                        End Select
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Supplies imgNoDisponibles from the row's nDispo: MarcaNoDisponible for negative values and
    ''' Completado otherwise. Any exception is swallowed, which leaves the cell without a value.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim View As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' Reads the underlying list row rather than the visible row, so sorting and
                    ' grouping don't affect which value is used.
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
    ''' Double-clicking the image column opens frmDisponibilidadMultiAlmacen modally for the current
    ''' reference, dates and quantity, then disposes it.
    ''' </summary>
    Private Sub grdDisponibilidadView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDisponibilidadView.DoubleClick
        Dim View As GridView = TryCast(sender, GridView)
        ' Ignores double-clicks when this view does not have focus.
        If View.IsFocusedView = False Then Exit Sub

        Dim fieldName As String = View.FocusedColumn.FieldName
        Select Case fieldName
            Case "imgNoDisponibles"
                ' A reference of "." is skipped.
                If txtReferencia.Text = "." Then Exit Sub
                If chkAlquiler.Checked = False Then Exit Sub
                Dim frmD As New frmDisponibilidadMultiAlmacen
                frmD.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue)
                frmD.ShowDialog()
                frmD.Dispose()
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Shows a provisional order in white on red, and otherwise in dim grey on white.
    ''' </summary>
    Private Sub chkProvisional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProvisional.CheckedChanged
        If chkProvisional.Checked = True Then
            chkProvisional.BackColor = Color.Red
            chkProvisional.ForeColor = Color.White
        Else
            chkProvisional.BackColor = Color.White
            chkProvisional.ForeColor = Color.DimGray
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, configures frmImportarLineas for the PedClientes/ConPedClientes tables
    ''' and shows it. It then recalculates prices on this document's lines and refreshes the lines
    ''' and totals.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas
        Dim iResp As MsgBoxResult
        iResp = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")

        If iResp = MsgBoxResult.No Then Exit Sub
        Dim sSqlLineas As String
        Dim strNumeroDoc As String

        ' Without a document number, UsuarioNum is used for the recalculation below, while the
        ' dialog still receives the empty txtNumeroDoc text.
        If txtNumeroDoc.Text <> "" Then
            strNumeroDoc = txtNumeroDoc.Text
        Else
            strNumeroDoc = objFunciones.UsuarioNum
        End If

        Dim frmImportarLineas As New frmImportarLineas
        iResp = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Pedido Actúal?", False, True, False, "", "")
        If iResp = MsgBoxResult.Yes Then frmImportarLineas.bUsarFechasDocActual = True
        frmImportarLineas.strNumeroDoc = txtNumeroDoc.Text
        frmImportarLineas.sTabla = "PedClientes"
        frmImportarLineas.sNombreCampoDocu = "strNumPedido"
        frmImportarLineas.sIdLineaCon = "nIdConPedCliente"
        frmImportarLineas.numPrecioDoc = "numPrecio"
        frmImportarLineas.sTipoDoc = "Pedido Venta"
        frmImportarLineas.sTablaCon = "ConPedClientes"
        ' nDias is taken from the text of txtDiasAlq.
        frmImportarLineas.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked = True Then
            frmImportarLineas.fInicio = dtFechaInicio.EditValue
            frmImportarLineas.ffin = dtFechaDevol.EditValue
            frmImportarLineas.bAlquiler = chkAlquiler.Checked
            ' Days counted inclusively: a rental from the 1st to the 3rd gives DateDiff 2, plus 1,
            ' so a coefficient of 3.
            frmImportarLineas.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        frmImportarLineas.ShowDialog()
        frmImportarLineas.Dispose()
        'Recalcular Importes
        sSqlLineas = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" & Replace(strNumeroDoc, "'", "''") & "'"
        ' Runs after the dialog closes, so imported lines are included in the price recalculation.
        modCalculos.RecalcularPrecios(sSqlLineas, "strNumPedido", "nIdConPedCliente", strNumeroDoc, "ConPedClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        'Mostrar Líneas
        MostrarDetalles()
        ' Totals are shown after the lines, once the recalculated prices are stored.
        MostrarTotales()
    End Sub

End Class
