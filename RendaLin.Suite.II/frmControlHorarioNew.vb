' Shows operators' entry and exit records from HorarioLaboral for a chosen date range, grouped by
' operator and day in a DevExpress grid with a map panel beside it. Every load through Cargar
' first rewrites stored data. CalcularPeriodo stores each row's entry-to-exit duration,
' CalcularHorasTrabajadas sums those durations per operator and day, and only then is the grid
' bound to the refreshed rows. Edits to time cells are written straight to the database,
' recomputed through GuardarDatosFinPeriodo and CalcularHorasTrabajadas, and the grid is reloaded
' for the range held in dtDeFecha and dtAFecha. Editing and deleting require the logged-in user to
' be linked to an operator flagged bAdminAppMovil, and clicking a time cell centres the map on the
' coordinates stored with it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraMap
Imports System.Data.SqlClient

Public Class frmControlHorarioNew
    ''' <summary>
    ''' Stays False until the first Cargar has bound the grid and is passed to CrearColumnasGrid, so
    ''' the first load can be told apart from later reloads.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' Time editor created by the previous Cargar; it is removed from the grid's repository before
    ''' a new one is added, so repeated reloads do not pile up editors.
    ''' </summary>
    Private editHorasPrevio As RepositoryItemTimeEdit
    ''' <summary>
    ''' Both date pickers start at today, so the first load shows only today's records; the filter
    ''' uses dd/MM/yyyy strings, the same form used by btnAceptar and by every reload after an edit.
    ''' </summary>
    Private Sub frmControlHorario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)

        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, ctlBuscar, True)

        dtDeFecha.EditValue = Now
        dtAFecha.EditValue = Now
        Cargar(" WHERE HorarioLaboral.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND HorarioLaboral.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
        chkFoto.Checked = False
        CtlMapaNEW1.AccordionControl1.Visible = False
    End Sub
    ''' <summary>
    ''' Stores fHorasPeriodo for one row as hh:mm:ss text, ignoring seconds. Only the hours are
    ''' compared. When the entry hour is not after the exit hour, the period is exit minus entry, so
    ''' 08:10 to 12:40 gives 04:30:00. Otherwise the span is taken to cross midnight. A zero or
    ''' negative result, such as 10:45 to 10:15, which stays in the first branch, leaves the stored
    ''' value untouched.
    ''' </summary>
    Private Sub CalcularPeriodo(id As Integer, HoraEntrada As DateTime, HoraSalida As DateTime)
        Dim sSql As String
        Dim sHoraEntrada As TimeSpan
        Dim sHoraSalida As TimeSpan
        If HoraEntrada.Hour <= HoraSalida.Hour Then
            sHoraEntrada = New TimeSpan(HoraEntrada.Hour, HoraEntrada.Minute, 0)
            sHoraSalida = New TimeSpan(HoraSalida.Hour, HoraSalida.Minute, 0)
            Dim fPeriodo = sHoraSalida - sHoraEntrada
            If fPeriodo.Hours > 0 Or fPeriodo.Minutes > 0 Then
                sSql = "UPDATE HorarioLaboral SET fHorasPeriodo='" & fPeriodo.ToString & "' WHERE numID=" & id
                objFunciones.ExecuteSql(sSql)
            End If
        Else

            ' 23:59 plus 0:01 makes a full day, so 22:30 to 06:15 gives 24:00 - 22:30 + 06:15 =
            ' 07:45:00.
            Dim sHoraEntradaMax As TimeSpan = New TimeSpan(23, 59, 0)
            Dim sHoraEntradaMin As TimeSpan = New TimeSpan(0, 1, 0)
            sHoraEntrada = New TimeSpan(HoraEntrada.Hour, HoraEntrada.Minute, 0)
            sHoraSalida = New TimeSpan(HoraSalida.Hour, HoraSalida.Minute, 0)
            Dim fPeriodo = sHoraEntradaMax + sHoraEntradaMin - sHoraEntrada + sHoraSalida
            If fPeriodo.Hours > 0 Or fPeriodo.Minutes > 0 Then
                sSql = "UPDATE HorarioLaboral SET fHorasPeriodo='" & fPeriodo.ToString & "' WHERE numID=" & id
                objFunciones.ExecuteSql(sSql)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the screen for a filter that must begin with WHERE, since the first query appends
    ''' AND conditions straight after it. The steps run in order. Periods are recomputed for rows
    ''' with two valid times, daily totals are rebuilt from those periods for each day and operator
    ''' in the range, and only then is the grid queried, so it shows the values just written.
    ''' </summary>
    Private Sub Cargar(Optional sFiltro As String = "")
        Dim strSQL As String
        Dim dsConsulta As DataSet

        Dim objDisenoGrid As Funciones.DiseñoGrid
        objDisenoGrid = New Funciones.DiseñoGrid

        dsConsulta = New DataSet

        ' Llenamos el Control DataGrid
        strSQL = "SELECT HorarioLaboral.numID, HorarioLaboral.sHoraEntrada, HorarioLaboral.sHoraSalida FROM HorarioLaboral " & sFiltro & " AND ISDATE(sHoraEntrada)=1 AND ISDATE(sHoraSalida)=1 ORDER BY HorarioLaboral.numCdOperario "
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            For Each dr In dt.Rows
                CalcularPeriodo(dr("numID"), dr("sHoraEntrada"), dr("sHoraSalida"))
            Next
        End If

        ' Each distinct day and operator pair is totalled once, however many records it has.
        strSQL = "SELECT DISTINCT HorarioLaboral.fDia, HorarioLaboral.numCdOperario FROM HorarioLaboral " & sFiltro & " ORDER BY HorarioLaboral.fDia "
        Dim dt2 As DataTable = objFunciones.LlenarDataTable(strSQL)
        If dt2.Rows.Count > 0 Then
            Dim dr2 As DataRow = dt2.Rows(0)
            For Each dr2 In dt2.Rows
                CalcularHorasTrabajadas(dr2("fDia"), dr2("numCdOperario"))
            Next
        End If

        ' The grid query joins Operarios for the photo, so a record whose operator code has no
        ' match in Operarios is not shown.
        strSQL = "SELECT HorarioLaboral.nHorasReales, HorarioLaboral.numID, HorarioLaboral.nHorasTotalDia, HorarioLaboral.fDia, HorarioLaboral.numCdOperario, HorarioLaboral.strNombre, Operarios.imgFoto, " &
                 " dbo.HorarioLaboral.sHoraEntrada, dbo.HorarioLaboral.sHuellaEntrada, dbo.HorarioLaboral.sLatitudHoraEntrada, dbo.HorarioLaboral.sLongitudHoraEntrada, " &
                 "dbo.HorarioLaboral.sHoraSalida, dbo.HorarioLaboral.strNotasEntrada, dbo.HorarioLaboral.sHuellaSalida, dbo.HorarioLaboral.sLatitudHoraSalida, " &
                 "dbo.HorarioLaboral.sLongitudHoraSalida, dbo.HorarioLaboral.fHorasPeriodo, dbo.HorarioLaboral.strNotasSalida " &
                 "FROM HorarioLaboral INNER JOIN Operarios ON HorarioLaboral.numCdOperario = Operarios.numCodigo " & sFiltro & " ORDER BY HorarioLaboral.sHoraEntrada "

        ' Columna del Grid asociada al DataTable
        objDisenoGrid.sDatosGridView = New String(,) {
            {"Imagen", "imgFoto", "100", "Imagen"},
            {"numID", "numID", "70", "Entero"},
            {"Día", "fDia", "75", "Fecha"},
            {"Operario", "strNombre", "300", "Texto"},
            {"numCdOperario", "numCdOperario", "150", "Entero"},
            {"Inicio", "sHoraEntrada", "130", "Hora"},
            {"Huella", "sHuellaEntrada", "100", "Texto"},
            {"Latitud", "sLatitudHoraEntrada", "70", "Texto"},
            {"Longitud", "sLongitudHoraEntrada", "70", "Texto"},
            {"Notas", "strNotasEntrada", "150", "Texto"},
            {"Fin", "sHoraSalida", "130", "Hora"},
            {"Huella", "sHuellaSalida", "100", "Texto"},
            {"Latitud", "sLatitudHoraSalida", "70", "Texto"},
            {"Longitud", "sLongitudHoraSalida", "70", "Texto"},
            {"Notas", "strNotasSalida", "150", "Texto"},
            {"Periodo", "fHorasPeriodo", "90", "Hora"},
            {"Total Horas", "nHorasTotalDia", "90", "Cantidad"},
            {"Horas Reales", "nHorasReales", "90", "Cantidad"}}

        ' Llenar el Grid
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", objDisenoGrid.sDatosGridView, "", "ControlHorario", strSQL, bPrimeraVez, False, False, False, False, Nothing)
        ' From here on this stays True for the life of the form.
        bPrimeraVez = True
        ' Hidden columns are still read by code: RowCellClick takes the coordinates from them, and
        ' CellValueChanged and the Delete handler take numID, fDia and numCdOperario.
        GridDetallesView.Columns("numID").Visible = False
        GridDetallesView.Columns("fDia").Visible = False
        GridDetallesView.Columns("strNombre").Visible = False
        GridDetallesView.Columns("numCdOperario").Visible = False
        GridDetallesView.Columns("sLatitudHoraEntrada").Visible = False
        GridDetallesView.Columns("sLongitudHoraEntrada").Visible = False
        GridDetallesView.Columns("sLatitudHoraSalida").Visible = False
        GridDetallesView.Columns("sLongitudHoraSalida").Visible = False
        GridDetallesView.Columns("sHuellaEntrada").Visible = False
        GridDetallesView.Columns("sHuellaSalida").Visible = False
        GridDetallesView.Columns("strNotasEntrada").Visible = False
        GridDetallesView.Columns("strNotasSalida").Visible = False
        GridDetallesView.Columns("imgFoto").Visible = chkFoto.Checked

        ' A new touch time editor with an HH:mm mask is shared by the entry and exit columns.
        Dim editHoras = New RepositoryItemTimeEdit
        If editHorasPrevio IsNot Nothing Then GridDetalles.RepositoryItems.Remove(editHorasPrevio)
        GridDetalles.RepositoryItems.Add(editHoras)
        editHorasPrevio = editHoras
        editHoras.EditMask = "HH:mm"
        editHoras.TimeEditStyle = TimeEditStyle.TouchUI
        GridDetallesView.Columns("sHoraEntrada").ColumnEdit = editHoras
        GridDetallesView.Columns("sHoraSalida").ColumnEdit = editHoras

        ' The edit mode is read back from the caption that nbEditarRejilla_ElementClick sets, so a
        ' reload keeps the grid editable or read-only as it was; the caption strings in both
        ' places must stay identical.
        If nbEditarRejilla.Caption = "Editar Rejilla" Then ' No está en modo edición
            GridDetallesView.OptionsBehavior.Editable = False
        Else
            GridDetallesView.OptionsBehavior.Editable = True
        End If

        GridDetallesView.Columns("sHoraEntrada").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("sHoraSalida").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("nHorasReales").OptionsColumn.AllowEdit = True

        ' Groups by operator name and then by day, all expanded, with the records in each group
        ' ordered by entry time.
        objFunciones.CrearDOSGruposGRID(GridDetalles, GridDetallesView, "strNombre", "fDia", False, 2, 2)
        GridDetallesView.ExpandAllGroups()
        GridDetallesView.Columns("sHoraEntrada").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
    End Sub

    ''' <summary>
    ''' Shows or hides the entry and exit huella columns together; chkNotas_CheckedChanged does the
    ''' same for the two notes columns.
    ''' </summary>
    Private Sub chkHuella_CheckedChanged(sender As Object, e As EventArgs) Handles chkHuella.CheckedChanged
        If chkHuella.Checked = False Then
            GridDetallesView.Columns("sHuellaEntrada").Visible = False
            GridDetallesView.Columns("sHuellaSalida").Visible = False
        Else
            GridDetallesView.Columns("sHuellaEntrada").Visible = True
            GridDetallesView.Columns("sHuellaSalida").Visible = True
        End If
    End Sub
    Private Sub chkNotas_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotas.CheckedChanged
        If chkNotas.Checked = False Then
            GridDetallesView.Columns("strNotasEntrada").Visible = False
            GridDetallesView.Columns("strNotasSalida").Visible = False
        Else
            GridDetallesView.Columns("strNotasEntrada").Visible = True
            GridDetallesView.Columns("strNotasSalida").Visible = True
        End If
    End Sub

    Private Sub chkFoto_CheckedChanged(sender As Object, e As EventArgs) Handles chkFoto.CheckedChanged
        GridDetallesView.Columns("imgFoto").Visible = chkFoto.Checked
    End Sub

    ''' <summary>
    ''' Showing both panels also enables the map lookups in GridDetallesView_RowCellClick, which
    ''' checks for this state.
    ''' </summary>
    Private Sub chkMapa_CheckedChanged(sender As Object, e As EventArgs) Handles chkMapa.CheckedChanged
        If chkMapa.Checked = True Then
            SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
        Else
            SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
        End If
    End Sub

    ''' <summary>
    ''' Validates the range before reloading, and other handlers reload through PerformClick so they
    ''' share these checks. The dates are compared after formatting to dd/MM/yyyy and parsing back,
    ''' which drops any time of day. If the start is later, the end is set to the start and nothing
    ''' is loaded: for a start of 15/03 and an end of 10/03 the end becomes 15/03, and a second
    ''' click loads that day.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca Fecha de Inicio", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If
        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If CDate(Format(dtDeFecha.EditValue, "dd/MM/yyyy")) > CDate(Format(dtAFecha.EditValue, "dd/MM/yyyy")) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
                dtAFecha.EditValue = dtDeFecha.EditValue
                Exit Sub
            End If
        End If
        Cargar(" WHERE HorarioLaboral.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND HorarioLaboral.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
    End Sub

    ''' <summary>
    ''' Marks every non-empty entry or exit time with a location pin. The default content is drawn
    ''' first so the icon sits on top of it, one pixel in from the cell's top-left corner. The row
    ''' with the handle tested first is left to the grid's own drawing.
    ''' </summary>
    Private Sub GridDetallesView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridDetallesView.CustomDrawCell
        If e.RowHandle = -2147483647 Then Exit Sub

        If e.Column.FieldName = "sHoraEntrada" Then
            If e.CellValue.ToString <> "" Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "sHoraSalida" Then
            If e.CellValue.ToString <> "" Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only while both split panels are visible. The coordinates are read from the hidden
    ''' columns of the focused row that match the clicked time. For any other column both strings
    ''' stay Nothing, which VB compares as equal to an empty string, so nothing happens. The same
    ''' point is passed as origin and destination, pending messages are processed, and the zoom is
    ''' then set to 10.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim Latitud As String
        Dim Longitud As String
        If SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both Then
            Select Case e.Column.FieldName
                Case "sHoraEntrada"
                    Latitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraEntrada"))
                    Longitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraEntrada"))
                Case "sHoraSalida"
                    Latitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraSalida"))
                    Longitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraSalida"))
            End Select
            If Latitud <> "" And Longitud <> "" Then
                CtlMapaNEW1.CalcularDestino(Latitud + "," + Longitud, Latitud + "," + Longitud)
                Application.DoEvents()
                CtlMapaNEW1.MapControl.ZoomLevel = 10
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens frmFicharNew modally and, once it closes, reloads through btnAceptar so new records
    ''' appear for the current range.
    ''' </summary>
    Private Sub cmdFichar_Click(sender As Object, e As EventArgs) Handles cmdFichar.Click
        Dim f As New frmFicharNew
        f.ShowDialog()
        btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Uses the default instance of frmControlHorario, so repeated clicks bring the same window
    ''' forward.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        frmControlHorario.Show()
        frmControlHorario.Focus()
    End Sub

    ''' <summary>
    ''' Writes an edited cell back to HorarioLaboral, using the column's field name as the SQL
    ''' column and the row's numID as the key.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim strSql As String

        Select Case e.Column.ColumnType
            ' With a valid exit time the pair can be checked. An entry later than the exit is
            ' rejected with a message and a reload, which discards the edit because the grid is
            ' re-read from the database, so an exit earlier than the entry cannot be set from
            ' here.
            Case GetType(DateTime)
                If IsDate(GridDetallesView.GetFocusedRowCellValue("sHoraSalida")) Then  'Actualizamos el campo GRID
                    If objFunciones.DevuelveHora(GridDetallesView.GetFocusedRowCellValue("sHoraEntrada")) > objFunciones.DevuelveHora(GridDetallesView.GetFocusedRowCellValue("sHoraSalida")) Then
                        objMsgBoxVoz.Show("La hora de inicio no puede se mayor a la hora final", False, False, False, "", "")
                        Cargar(" WHERE HorarioLaboral.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND HorarioLaboral.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
                        Exit Sub
                    End If
                    Dim fecha As String = objFunciones.DevuelveHora(e.Value)

                    strSql = "UPDATE HorarioLaboral SET " & e.Column.FieldName & "='" & fecha & "' WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strSql)
                Else
                    ' Without a valid exit time, the value is saved and the grid reloaded,
                    ' skipping the period and totals steps, which need both times.
                    Dim fecha As String = objFunciones.DevuelveHora(e.Value)
                    strSql = "UPDATE HorarioLaboral SET " & e.Column.FieldName & "='" & fecha & "' WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strSql)
                    Cargar(" WHERE HorarioLaboral.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND HorarioLaboral.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
                    Exit Sub
                End If
                ' After the save, the row's period is stored, that operator's totals for the day
                ' are rebuilt from it, and the grid reloads to show the new values; the arguments
                ' come from the grid row, which already holds the edited value.
                GuardarDatosFinPeriodo(GridDetallesView.GetRowCellValue(e.RowHandle, "numID"), GridDetallesView.GetRowCellValue(e.RowHandle, "fDia"), GridDetallesView.GetRowCellValue(e.RowHandle, "sHoraEntrada"), GridDetallesView.GetRowCellValue(e.RowHandle, "sHoraSalida"))
                CalcularHorasTrabajadas(GridDetallesView.GetRowCellValue(e.RowHandle, "fDia"), GridDetallesView.GetRowCellValue(e.RowHandle, "numCdOperario"))
                Cargar(" WHERE HorarioLaboral.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND HorarioLaboral.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
            ' Numeric cells are saved through PuntosXComas with no reload or totals rebuild. Since
            ' CalcularHorasTrabajadas only fills nHorasReales while it is 0, a non-zero value
            ' typed here survives later loads.
            Case GetType(Single), GetType(Decimal), GetType(Int32)
                strSql = "UPDATE HorarioLaboral SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSql)
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' On each change while a time editor is open, an Enter keystroke is queued, which closes the
    ''' editor and posts the value so CellValueChanged runs at once.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        Select Case e.Column.ColumnType
            Case GetType(DateTime)
                SendKeys.Send("{ENTER}")
        End Select
    End Sub
    ''' <summary>
    ''' Stores fHorasPeriodo for a row after a time edit, and only if exactly one row has the given
    ''' numID. Both day values come from the same dia, so the difference is zero and TotalDias is
    ''' always 1, placing entry and exit on the same day.
    ''' </summary>
    Private Sub GuardarDatosFinPeriodo(id As Integer, dia As DateTime, hEntrada As DateTime, sHoraSalida As DateTime)
        Dim sSql As String
        Dim dr As DataRow
        Dim TotalDias As Integer = 0
        sSql = "SELECT sHoraEntrada, fDia FROM HorarioLaboral WHERE numID=" & id
        Dim CheckDt As DataTable = objFunciones.LlenarDataTable(sSql)
        If CheckDt.Rows.Count = 1 Then
            dr = CheckDt.Rows(0)
            Dim fDiaEntrada As DateTime = dia
            Dim fDiaSalida As DateTime = dia

            'Calculate the difference between dates.
            Dim difference As TimeSpan = New TimeSpan(fDiaSalida.Ticks - fDiaEntrada.Ticks)

            'Add 1 to account for angel start date of day 1.
            TotalDias = difference.Days + 1
            Dim sHEntrada As DateTime = hEntrada
            Dim sSalida As DateTime = sHoraSalida

            ' Both times become one day plus hh:mm, so the day part cancels out: entry 08:15 and
            ' exit 13:40 give a period of 05:25.
            Dim sHoraEntrada1 As TimeSpan = New TimeSpan(TotalDias, sHEntrada.Hour, sHEntrada.Minute, 0)
            Dim sHoraSalida1 As TimeSpan = New TimeSpan(1, sSalida.Hour, sSalida.Minute, 0)
            Dim fPeriodo As TimeSpan = sHoraSalida1 - sHoraEntrada1
            ' dxx and dyy hold the absolute hours and minutes, so a reversed pair such as 14:00 to
            ' 09:30 (-04:30) still yields t = 04:30:00.
            Dim dxx As Integer
            Dim dyy As Integer
            If fPeriodo.Hours < 1 Then
                dxx = fPeriodo.Hours * -1
            Else
                dxx = fPeriodo.Hours
            End If
            If fPeriodo.Minutes < 1 Then
                dyy = fPeriodo.Minutes * -1
            Else
                dyy = fPeriodo.Minutes
            End If
            Dim t As TimeSpan = New TimeSpan(dxx, dyy, 0)
            ' Minutes are packed as hundredths (5:25 becomes 5.25), and the sign factor makes the
            ' value positive for any non-zero period in either direction. The write is skipped
            ' only when entry and exit fall in the same minute.
            Dim decimaltime As Double = (fPeriodo.Hours + fPeriodo.Minutes / 100 + fPeriodo.Seconds / 10000) * (If(fPeriodo > TimeSpan.Zero, 1, -1))
            If decimaltime > 0 Then
                sSql = "UPDATE HorarioLaboral SET fHorasPeriodo='" & t.ToString & "' WHERE numID=" & id
                objFunciones.ExecuteSql(sSql)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the day totals for one operator from the stored periods of that day's records that
    ''' have two valid times. Each row gets the running sum up to itself, in the order the query
    ''' returns the rows, so only the last row holds the full day. For example, periods of 04:00 and
    ''' 03:30 write 4 and then 7.3, with minutes kept as hundredths.
    ''' </summary>
    Private Sub CalcularHorasTrabajadas(fDia As DateTime, nCdOperario As Long)
        Dim fHoras As TimeSpan = New TimeSpan(0, 0, 0)

        Dim sSql As String = "SELECT fHorasPeriodo, numID FROM HorarioLaboral WHERE fDia ='" & fDia & "' AND numCdOperario=" & nCdOperario &
                             " AND ISDATE(sHoraEntrada)=1 AND ISDATE(sHoraSalida)=1"
        Dim CheckDt As DataTable = objFunciones.LlenarDataTable(sSql)
        If CheckDt.Rows.Count > 0 Then
            For Each dr As DataRow In CheckDt.Rows
                ' fHorasPeriodo is read as a DateTime, and only its hour and minute are used.
                Dim Periodo As DateTime = dr("fHorasPeriodo")
                Dim sPeriodo As TimeSpan = New TimeSpan(Periodo.Hour, Periodo.Minute, 0)
                fHoras = fHoras + sPeriodo
                Dim decimaltime As Double = (fHoras.Hours + fHoras.Minutes / 100 + fHoras.Seconds / 10000) * (If(fHoras > TimeSpan.Zero, 1, -1))
                ' nHorasTotalDia is overwritten on every pass, while nHorasReales is filled only
                ' where it is still 0, keeping any value entered by hand.
                sSql = "UPDATE HorarioLaboral SET nHorasTotalDia=" & objFunciones.PuntosXComas(decimaltime, False) & " WHERE numID =" & dr("numID")
                objFunciones.ExecuteSql(sSql)
                sSql = "UPDATE HorarioLaboral SET nHorasReales=" & objFunciones.PuntosXComas(decimaltime, False) & " WHERE numID =" & dr("numID") & " AND nHorasReales=0 "
                objFunciones.ExecuteSql(sSql)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Toggles grid editing. The logged-in user must be linked to an operator, where a lookup
    ''' result of 0 means no link, and that operator must have bAdminAppMovil set. The editable flag
    ''' and the caption change together, and Cargar reads the caption to restore the mode after each
    ''' reload.
    ''' </summary>
    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        Dim idOperario As Integer = objFunciones.Vinculo("Operarios", "numCodigo", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        If idOperario = 0 Then
            objMsgBoxVoz.Show("ACCESO DENEGADO" & Chr(13) & Chr(10) & "Debe de Vincular su Perfil con su Operario" & Chr(13) & Chr(10) & "Abra la ficha de Operarios y Vincule su Operario con su Usuario", False, False, False, "", "")
            Exit Sub
        End If

        Dim bAcceso As Boolean = objFunciones.Vinculo("Operarios", "bAdminAppMovil", "numCodigo", idOperario, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

        If Not bAcceso Then
            objMsgBoxVoz.Show("ACCESO DENEGADO" & Chr(13) & Chr(10) & "No tiene Permisos para Modificar la Rejilla", False, False, False, "", "")
            Exit Sub
        End If

        If GridDetallesView.OptionsBehavior.Editable = False Then
            GridDetallesView.OptionsBehavior.Editable = True
            nbEditarRejilla.Caption = "Cancelar Edición"
        Else
            GridDetallesView.OptionsBehavior.Editable = False
            nbEditarRejilla.Caption = "Editar Rejilla"
        End If
    End Sub

    ''' <summary>
    ''' Deletes the focused record on the Delete key, ignoring group rows. It applies the same
    ''' operator and bAdminAppMovil checks as editing, whether or not edit mode is on.
    ''' </summary>
    Private Sub GridDetallesView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridDetallesView.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If GridDetallesView.IsGroupRow(GridDetallesView.FocusedRowHandle) Then Exit Sub

        Dim idOperario As Integer = objFunciones.Vinculo("Operarios", "numCodigo", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        If idOperario = 0 Then
            objMsgBoxVoz.Show("ACCESO DENEGADO" & Chr(13) & Chr(10) & "Debe de Vincular su Perfil con su Operario" & Chr(13) & Chr(10) & "Abra la ficha de Operarios y Vincule su Operario con su Usuario", False, False, False, "", "")
            Exit Sub
        End If

        Dim bAcceso As Boolean = objFunciones.Vinculo("Operarios", "bAdminAppMovil", "numCodigo", idOperario, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

        If Not bAcceso Then
            objMsgBoxVoz.Show("ACCESO DENEGADO" & Chr(13) & Chr(10) & "No tiene Permisos para Eliminar Horarios", False, False, False, "", "")
            Exit Sub
        End If

        Dim Quest As MsgBoxResult
        Dim sSql As String = ""
        If e.KeyCode = Keys.Delete Then
            Quest = objMsgBoxVoz.Show("¿Desea Eliminar este Horario?", False, True, False, "", "")
            If Quest <> MsgBoxResult.Yes Then Exit Sub
            ' The day and operator are read from the focused row after the delete because the grid
            ' still holds it until the reload. The remaining records of that day get new running
            ' totals, and then btnAceptar reloads the range.
            sSql = "DELETE FROM HorarioLaboral WHERE numID=" & GridDetallesView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)
            CalcularHorasTrabajadas(GridDetallesView.GetFocusedRowCellValue("fDia"), GridDetallesView.GetFocusedRowCellValue("numCdOperario"))
            btnAceptar.PerformClick()
        End If
    End Sub


End Class
