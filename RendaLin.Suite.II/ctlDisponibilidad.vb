' Shows, for one article reference, its day-by-day availability in each warehouse in a grid
' grouped by warehouse. CrearColumnnasDisponibilidadReferencia must run first. It defines the grid
' columns, creates dtDispo and loads the bNoCalcuPresuDispoActual setting.
' AnalizarDisponibilidadReferencia then refills dtDispo with one row per warehouse and day and
' binds it to the grid. Changing either date editor reruns the analysis for the stored reference.
' The cell-style and unbound-column handlers colour the figures and choose the status image from
' nDispo.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class ctlDisponibilidad

    ''' <summary>
    ''' Rows shown in the grid. CrearColumnnasDisponibilidadReferencia replaces this with a table
    ''' that has the grid's columns. Until then it has no columns, so
    ''' AnalizarDisponibilidadReferencia cannot add rows to it.
    ''' </summary>
    Dim dtDispo As New DataTable
    ''' <summary>
    ''' When True, budgeted quantities (nPre) are left out of availability and their cells are shown
    ''' in gold. It is loaded in CrearColumnnasDisponibilidadReferencia.
    ''' </summary>
    Dim bNoCalcuPresuDispoActual As Boolean
    ''' <summary>
    ''' Last reference analysed, reused by the date editors and the double-click handler.
    ''' </summary>
    Dim sReferencia As String
    Dim sDescripcion As String
    Dim nCantidad As Single
    Dim sTablaDoc As String
    ''' <summary>
    ''' Warehouse currently being processed by the analysis loop; it starts at 1.
    ''' </summary>
    Dim nIdAlmacen As Integer = 1
    ''' <summary>
    ''' Set while the analysis writes the date editors, so their TextChanged handlers do not start a
    ''' second analysis.
    ''' </summary>
    Dim bAsignandoFechas As Boolean

    ''' <summary>
    ''' Fills dtDispo with one row per warehouse and per day between the dates, subtracting nCanti
    ''' from each day's availability. Every path shown returns False; the results are only shown in
    ''' the grid.
    ''' </summary>
    Public Function AnalizarDisponibilidadReferencia(sRef As String, sFechaInicio As Date, sFechaFin As Date, nCanti As Single) As Boolean

        Dim nStock As Single
        Dim nReparaciones As Single
        Dim nAgendaPend As Single
        Dim nDispo As Single

        ' With availability control disabled, it returns False and leaves the grid as it was.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then Exit Function

        dtDispo.Clear()
        lblInfoCanti.Text = ""
        ' The label shows the reference and its description from Articulos, in upper case.
        lblRef.Text = UCase(sRef & " " & objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, ""))
        sReferencia = sRef

        ' A positive quantity is announced in the label because it lowers every day's figure.
        If nCanti > 0 Then
            lblInfoCanti.Text = "(DESCONTANDO " & nCanti & ") "
        End If

        Dim strFiltroAlmacenes As String
        strFiltroAlmacenes = ""
        ' A nonzero default warehouse for the user limits the analysis to that warehouse; zero
        ' means all warehouses.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            strFiltroAlmacenes = " WHERE numCdAlmacen=" & objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        Dim strConsulta As String = "SELECT * FROM Almacenes " & strFiltroAlmacenes & " ORDER BY numCdAlmacen DESC"
        Dim dtdatos As DataTable = objFunciones.LlenarDataTable(strConsulta)

        If dtdatos.Rows.Count > 0 Then
            Dim drAlmacenes As DataRow
            drAlmacenes = dtdatos.Rows(0)

            Dim dr As Integer
            For Each drAlmacenes In dtdatos.Rows

                dr = drAlmacenes("numCdAlmacen")
                nIdAlmacen = dr

                ' An empty reference hides the grid and returns False. dtDispo has already been
                ' cleared at this point. This check only runs when at least one warehouse exists.
                If Not IsDate(sFechaInicio) Or Not IsDate(sFechaFin) Or sRef = "" Then
                    grdDisponibilidad.Visible = False
                    Return False
                End If

                ' Dates passed in only fill empty editors. After that, the editor values override
                ' the parameters. Setting EditValue can raise TextChanged, which is ignored
                ' while bAsignandoFechas is set.
                bAsignandoFechas = True
                Try
                    If Not IsDate(dtInicio.EditValue) Then
                        dtInicio.EditValue = sFechaInicio
                    End If

                    If Not IsDate(dtFin.EditValue) Then
                        dtFin.EditValue = sFechaFin
                    End If
                Finally
                    bAsignandoFechas = False
                End Try

                sFechaInicio = dtInicio.EditValue
                sFechaFin = dtFin.EditValue

                Dim constantTicks As Long

                Dim fechaConsulta As DateTime
                ' One day expressed in ticks (864,000,000,000), so the loop steps a whole day at a
                ' time. The end day is included only when it is reached exactly. For example, 1st
                ' 10:00 to 3rd 10:00 gives three days, but 1st 10:00 to 3rd 09:00 gives two. An
                ' end date before the start date gives no rows.
                constantTicks = sFechaInicio.AddDays(1).Ticks - sFechaInicio.Ticks
                For ticks As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step constantTicks

                    fechaConsulta = New DateTime(ticks)
                    ' Both bounds are the same day, so the query totals that single day's
                    ' movements for the reference and warehouse. Quotes in the reference are
                    ' doubled for the SQL literal.
                    strConsulta = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPedProv, SUM(numAlquiladasProve) AS nAlqProv FROM ControlDisponibles WHERE fecFecha >='" & Format(fechaConsulta, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fechaConsulta, "dd/MM/yyyy") & "' AND strReferencia='" & Replace(sRef, "'", "''") & "' AND nIdAlmacen=" & dr & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                    Dim dtLin As DataTable = objFunciones.LlenarDataTable(strConsulta)

                    If dtLin.Rows.Count > 0 Then
                        Dim drLin As DataRow
                        drLin = dtLin.Rows(0)
                        ' Stock, repairs and pending agenda come from the warehouse's own table,
                        ' named "Almacen" plus its id and keyed by reference.
                        nStock = objFunciones.Vinculo("Almacen" & drLin("nIdAlmacen"), "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                        nReparaciones = objFunciones.Vinculo("Almacen" & drLin("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                        nAgendaPend = objFunciones.Vinculo("Almacen" & drLin("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                        ' Worked example: stock 10, repairs 1, agenda 2, nPre 3, nPed 2, nAlq 1,
                        ' nCanti 0, nPedProv 1, nAlqProv 0 gives 10-1-2-3-2-1-0+1+0 = 2. With the
                        ' flag set, nPre is not subtracted, which gives 5.
                        If bNoCalcuPresuDispoActual = False Then
                            nDispo = nStock - nReparaciones - nAgendaPend - drLin("nPre") - drLin("nPed") - drLin("nAlq") - nCanti + drLin("nPedProv") + drLin("nAlqProv")
                        Else
                            nDispo = nStock - nReparaciones - nAgendaPend - drLin("nPed") - drLin("nAlq") - nCanti + drLin("nPedProv") + drLin("nAlqProv")
                        End If

                        ' Values are positional and matched to dtDispo's columns in order. A
                        ' negative result gets the not-available image.
                        If nDispo >= 0 Then
                            dtDispo.Rows.Add(drLin("fecFecha"), nStock, My.Resources.Completado, nDispo, drLin("nPre"), drLin("nPed"), drLin("nAlq"), drLin("nPedProv"), drLin("nAlqProv"), nReparaciones, nAgendaPend, drLin("nIdAlmacen"))
                        Else
                            dtDispo.Rows.Add(drLin("fecFecha"), nStock, My.Resources.NoDisponibles, nDispo, drLin("nPre"), drLin("nPed"), drLin("nAlq"), drLin("nPedProv"), drLin("nAlqProv"), nReparaciones, nAgendaPend, drLin("nIdAlmacen"))
                        End If
                    Else
                        ' No movements that day: availability is stock minus repairs, pending
                        ' agenda and nCanti, and the movement columns are set to zero.
                        nStock = objFunciones.Vinculo("Almacen" & dr, "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                        nReparaciones = objFunciones.Vinculo("Almacen" & dr, "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                        nAgendaPend = objFunciones.Vinculo("Almacen" & dr, "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

                        dtDispo.Rows.Add(fechaConsulta, nStock, My.Resources.Completado, nStock - nReparaciones - nAgendaPend - nCanti, 0, 0, 0, 0, 0, nReparaciones, nAgendaPend, dr)
                    End If

                Next

            Next

        End If
        grdDisponibilidad.DataSource = dtDispo


        strConsulta = "Select numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns the nIdAlmacen column into a lookup that shows the warehouse name instead of its
        ' code.
        objDesignerGridBand.LlenarSlueEnGridView(strConsulta, grdDisponibilidadView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)


        ' Groups rows by warehouse and expands every group, so each warehouse's days are visible
        ' at once.
        objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen", False, 0)
        grdDisponibilidadView.ExpandAllGroups()

        ' An empty result hides the grid rather than showing empty columns.
        If grdDisponibilidadView.RowCount = 0 Then
            grdDisponibilidad.Visible = False
        Else
            grdDisponibilidad.Visible = True
        End If
        grdDisponibilidadView.BestFitColumns()
        grdDisponibilidadView.MoveFirst()

        Return False

    End Function


    ''' <summary>
    ''' Needs to run before AnalizarDisponibilidadReferencia. It creates the grid columns and the
    ''' dtDispo table that the analysis fills, and reads the budget-exclusion setting.
    ''' </summary>
    Sub CrearColumnnasDisponibilidadReferencia()

        Dim ds As New DataSet
        Dim objDatosGridView As Funciones.DiseñoGrid

        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "")
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "")

        ' Each entry is caption, field name, width and data type, in the order the grid shows
        ' them.
        objDatosGridView.sDatosGridView = {
            {"Fecha", "fecFecha", "80", "Fecha"},
            {"Stock", "nStock", "70", "Entero"},
            {" ", "imgNoDisponibles", "25", "Object"},
            {"Disponibles", "nDispo", "105", "Entero"},
            {"Presupuestadas", "nPre", "125", "Entero"},
            {"Pedidas", "nPed", "80", "Entero"},
            {"Alquiladas", "nAlq", "95", "Entero"},
            {"Pedidas a" & vbCrLf & "Provedores", "nPedProv", "100", "Entero"},
            {"Alquiladas a" & vbCrLf & "Proveedores", "nAlqProv", "105", "Entero"},
            {"S.A.T.", "nSat", "70", "Entero"},
            {"Pérdidas", "nPerdidas", "85", "Entero"},
            {"Almacen", "nIdAlmacen", "140", "Entero"}
            }
        ' dtDispo is replaced here, so any earlier rows are discarded.
        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdDisponibilidad, grdDisponibilidadView, objDatosGridView.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, True, False)
        ds.Tables.Add(dtDispo)

        grdDisponibilidadView.OptionsView.ShowViewCaption = False
        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdDisponibilidadView.BestFitColumns()

    End Sub


    ''' <summary>
    ''' Colours cells as they are painted. The numeric rules run last and can override the
    ''' column-specific colours. For example, nDispo = 0 first gets a green background, then its
    ''' text is set to that same green, so the zero is hidden.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)

        If e.Column.FieldName = "nDispo" Then

            Dim nDisponibilidad As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))
            If nDisponibilidad < 0 Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Red
            End If

            If nDisponibilidad >= 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If

        End If


        If e.Column.FieldName = "nDispoMasDevol" Then

            Dim nDisponibilidad As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))
            If nDisponibilidad < 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

            If nDisponibilidad = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
            If nDisponibilidad > 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If

        End If


        ' Gold marks nPre as the figure left out of the availability calculation.
        If bNoCalcuPresuDispoActual = True Then
            If e.Column.FieldName = "nPre" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' In every numeric column, zeros are hidden by matching text to background colour.
        ' Negatives are painted red, and under the Sharpness skin they also get a white
        ' background.
        Dim t As Type = e.Column.ColumnType
        If t Is GetType(Single) OrElse t Is GetType(Decimal) OrElse t Is GetType(Integer) OrElse t Is GetType(Double) Then

            If Not e.Column.ColumnType Is GetType(String) Then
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
        End If

    End Sub

    ''' <summary>
    ''' Supplies the status image for the unbound column from the row's nDispo: MarcaNoDisponible
    ''' when negative, the completed image otherwise. Errors while reading the row are caught, and
    ''' the cell is then left without a value.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim gridView As GridView = TryCast(sender, GridView)
        If e.IsGetData Then

            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(gridView.GetListSourceRowCellValue(e.ListSourceRowIndex, gridView.Columns("nDispo"))) < 0 Then
                        e.Value = MarcaNoDisponible()
                    End If
                    If objFunciones.QuitarNulo(gridView.GetListSourceRowCellValue(e.ListSourceRowIndex, gridView.Columns("nDispo"))) >= 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the status image opens the multi-warehouse availability form for the same
    ''' reference and current dates, as a modal dialog. The form is disposed when the dialog closes.
    ''' </summary>
    Private Sub grdDisponibilidadView_DoubleClick(sender As Object, e As EventArgs) Handles grdDisponibilidadView.DoubleClick

        Dim gridView As GridView = TryCast(sender, GridView)

        If gridView.IsFocusedView Then

            Dim sColumna As String = gridView.FocusedColumn.FieldName

            Select Case sColumna

                Case "imgNoDisponibles"

                    Dim myChildForm As New frmDisponibilidadMultiAlmacen

                    myChildForm.AnalizarDisponibilidadReferencia(sReferencia, dtInicio.EditValue, dtFin.EditValue, Nothing)
                    myChildForm.ShowDialog()
                    myChildForm.Dispose()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Reruns the analysis when the start date changes and both editors hold dates. Nothing is
    ''' passed as the quantity, so it becomes 0 and any quantity from an earlier call is no longer
    ''' subtracted.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If bAsignandoFechas Then Exit Sub
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        Dim blRes As Boolean = AnalizarDisponibilidadReferencia(sReferencia, dtInicio.EditValue, dtFin.EditValue, Nothing)

        grdDisponibilidad.Focus()
    End Sub

    ''' <summary>
    ''' Same as the start-date handler, for the end date.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If bAsignandoFechas Then Exit Sub
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        Dim blRes As Boolean = AnalizarDisponibilidadReferencia(sReferencia, dtInicio.EditValue, dtFin.EditValue, Nothing)
        grdDisponibilidad.Focus()
    End Sub

    ''' <summary>
    ''' Runs when the control loads.
    ''' </summary>
    Private Sub ctlDisponibilidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'APLICAR LA CONFIGURACION DE USUARIO EN CUANTO A RESALTADO DE COLUMNAS DE GRID
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)

    End Sub

End Class
