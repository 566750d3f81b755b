' Lets the user assign operators to route-sheet slots of an event. It also shows appointment
' dialogs, lists recent events as tiles and toggles the events panel. Clicking a profession
' inserts an empty operator slot for the current event and day. Dragging an operator tile onto an
' empty slot completes the assignment. The class-level field nCdOper carries the drag: DragEnter
' on the operator tiles records the operator under the pointer, and DragDrop on the route-sheet
' grid reads it. DragDrop checks for conflicts, writes expense, slot and calendar rows, logs the
' change and resets nCdOper to 0.
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo

Partial Public Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Opens the appointment dialog modally, either for the stored entry nIdCalendario or for a new
    ''' entry for operator nCdOper. The start date is read-only, while the end date and the all-day
    ''' check stay hidden in both cases.
    ''' </summary>
    Private Sub Muestracita(ByVal nIdCalendario As Long, ByVal nCdOper As Long, ByVal dFechaIni As Date, ByVal dFechafin As Date)

        Dim lSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        Dim CitasGeneral As New AppointmentGeneral

        CitasGeneral.txtId.EditValue = nIdCalendario
        CitasGeneral.chkTodoElDia.Visible = False
        CitasGeneral.dtFechaFin.Visible = False
        CitasGeneral.dtFecha.Properties.ReadOnly = True
        CitasGeneral.nCdOperario = nCdOper

        CitasGeneral.dtFecha.EditValue = dFechaIni
        CitasGeneral.dtFechaFin.EditValue = dFechafin
        CitasGeneral.chkTodoElDia.Visible = False


        ' The test reads the id already copied into txtId, so a value of 0 takes the
        ' new-appointment branch below.
        If CitasGeneral.txtId.EditValue > 0 Then

            lSql = "SELECT CalendarioGeneral.fFechaIni, CalendarioGeneral.fFechaFin, CalendarioGeneral.numCdOperario, CalendarioGeneral.strTitulo, CalendarioGeneral.strDescripcion, " &
                   "CalendarioGeneral.bTodoDiaCalendario, CalendarioGeneral.sTipoCita, CalendarioGeneral.nIdDocumento, CalendarioGeneral.numCdAsistencia, Operarios.bAdminAppMovil, " &
                   "                         Operarios.strNombre + ' ' + Operarios.strApellidos AS sNomOperario " &
                   "FROM CalendarioGeneral LEFT OUTER JOIN " &
                   "Operarios ON CalendarioGeneral.numCdOperario = Operarios.numCodigo " &
                   "WHERE CalendarioGeneral.numId=" & CitasGeneral.txtId.EditValue
            dtDatos = objFunciones.LlenarDataTable(lSql)
            If dtDatos.Rows.Count > 0 Then
                drDatos = dtDatos.Rows(0)

                CitasGeneral.txtNombre.Visible = True
                CitasGeneral.txtNombre.Text = UCase(drDatos("sNomOperario"))

                CitasGeneral.txtTitulo.Text = UCase(drDatos("strTitulo"))
                CitasGeneral.txtDescripcion.Text = UCase(drDatos("strDescripcion"))

                ' Only entries typed "CITAS" are editable; they load the absence and operator
                ' lookups and preselect the stored absence. Any other type, such as the 'OPERARIO
                ' EVENTO' rows written by the drag-drop below, opens read-only with the accept and
                ' delete buttons hidden.
                If drDatos("sTipoCita") = "CITAS" Then
                    objSlueGrid.CargarAsistenciasCustom(CitasGeneral.slueAsistenciasView, CitasGeneral.slueAsistencias)
                    objSlueGrid.CargarOperarios(CitasGeneral.slueViewOperarios, CitasGeneral.slueOperarios, 0, "")

                    CitasGeneral.bAdmin = (drDatos("bAdminAppMovil"))
                    CitasGeneral.slueAsistencias.Visible = True
                    CitasGeneral.txtNombre.Visible = True

                    CitasGeneral.slueAsistencias.EditValue = drDatos("numCdAsistencia")
                Else
                    CitasGeneral.slueAsistencias.Visible = False
                    CitasGeneral.txtNombre.Visible = False
                    CitasGeneral.cmdAceptar.Visible = False
                    CitasGeneral.cmdEliminar.Visible = False
                    CitasGeneral.txtTitulo.Properties.ReadOnly = True
                    CitasGeneral.txtDescripcion.Properties.ReadOnly = True
                End If

            End If

        Else
            ' For a new entry, only the operator's admin flag and full name are needed.
            lSql = "SELECT bAdminAppMovil, strNombre + ' ' + strApellidos AS sNomOperario " &
                   "FROM Operarios " &
                   "WHERE numCodigo=" & nCdOper

            dtDatos = objFunciones.LlenarDataTable(lSql)

            ' Both lookups load whether or not the operator row exists. Delete is hidden because
            ' nothing has been stored yet.
            objSlueGrid.CargarAsistenciasCustom(CitasGeneral.slueAsistenciasView, CitasGeneral.slueAsistencias)
            objSlueGrid.CargarOperarios(CitasGeneral.slueViewOperarios, CitasGeneral.slueOperarios, 0, "")
            If dtDatos.Rows.Count > 0 Then
                drDatos = dtDatos.Rows(0)
                CitasGeneral.bAdmin = (drDatos("bAdminAppMovil"))

                CitasGeneral.slueAsistencias.Visible = True
                CitasGeneral.txtNombre.Visible = True
                CitasGeneral.txtNombre.Text = UCase(drDatos("sNomOperario"))
                CitasGeneral.cmdEliminar.Visible = False
            End If

        End If

        ' ShowDialog blocks until the user closes the form, so Dispose runs only after the dialog
        ' is finished.
        CitasGeneral.ShowDialog()
        CitasGeneral.Dispose()


    End Sub

    'Cargo los tipos de profesiones
    Public Sub CargarProfesiones()
        Dim lSql As String
        Dim DatosGrid As New DiseñoGrid

        lSql = "SELECT numCdTecnico, strDescripcion " & _
               "FROM Tecnicos " & _
               "ORDER BY strDescripcion"

        ' ReDim (1, 3) gives two rows of four cells; each row describes one grid column as
        ' caption, field name, width and type.
        ReDim DatosGrid.sDatosGridView(1, 3)

        DatosGrid.sDatosGridView(0, 0) = "Código"
        DatosGrid.sDatosGridView(0, 1) = "numCdTecnico"
        DatosGrid.sDatosGridView(0, 2) = "220"
        DatosGrid.sDatosGridView(0, 3) = "Entero"

        DatosGrid.sDatosGridView(1, 0) = "Profesión"
        DatosGrid.sDatosGridView(1, 1) = "strDescripcion"
        DatosGrid.sDatosGridView(1, 2) = "220"
        DatosGrid.sDatosGridView(1, 3) = "Texto"

        grdTipoProfesion.DataSource = objDesignerGridBand.CrearColumnasGrid(grdTipoProfesion, grdTipoProfesionView, "Profesiones", DatosGrid.sDatosGridView, "Listado de Profesiones", "Tecnicos", lSql, False, bSoloUnaVez, False, False, False, Nothing)
        ' The code column stays in the view but hidden, so the click handler can still read
        ' numCdTecnico from the focused row.
        grdTipoProfesionView.Columns("numCdTecnico").Visible = False
        grdTipoProfesion.Visible = True
    End Sub

    ''' <summary>
    ''' Inserts one empty operator slot for the clicked profession into CRM_HojasRuta_Operarios, for
    ''' the current event nIdEvento and day fFechaDia.
    ''' </summary>
    Private Sub grdTipoProfesionView_Click(sender As Object, e As EventArgs) Handles grdTipoProfesionView.Click
        Dim lSql As String
        Dim bDiaTrabajo As Boolean
        Dim bTodosLosDias As Boolean = True
        Dim strNumHR As String

        ' The route-sheet number and work-day flag come from the CRM_HojasRuta row matching both
        ' the event and the day.
        strNumHR = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, , , " AND fecDiaEvento='" & fFechaDia & "'")
        bDiaTrabajo = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, , 3, " AND fecDiaEvento='" & fFechaDia & "'")

        Dim nId As Long = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")

        Dim sCampos As String
        Dim sDatos As String

        ' Column names and values are built in parallel, one pair per line, so each sCampos
        ' addition must be matched by its sDatos value. Text values double their quotes; for
        ' example a route sheet A'B becomes 'A''B'.
        sCampos = "numId" : sDatos = CStr(nId)
        sCampos = sCampos & ", strNumHojaRuta" : sDatos = sDatos & ",'" & Replace(strNumHR, "'", "''") & "'"
        sCampos = sCampos & ",numCdCalidad" : sDatos = sDatos & "," & grdTipoProfesionView.GetFocusedRowCellValue("numCdTecnico")
        sCampos = sCampos & ",fecFechaDia" : sDatos = sDatos & ",'" & fFechaDia & "'"
        ' numCdOperario is not written here, and DragDrop later accepts only slots whose
        ' numCdOperario is 0.
        sCampos = sCampos & ",bTodoDiaCalendario" : sDatos = sDatos & ",1"
        sCampos = sCampos & ",numIdEvento" : sDatos = sDatos & "," & nIdEvento
        sCampos = sCampos & ",numIdProyecto" : sDatos = sDatos & "," & nIdProyecto
        ' bDiaTrabajo is added only when the route sheet is a work day; otherwise the column is
        ' left out of the insert.
        If bDiaTrabajo Then
            sCampos = sCampos & ",bDiaTrabajo" : sDatos = sDatos & ",1"
        End If

        lSql = "INSERT INTO CRM_HojasRuta_Operarios (" & sCampos & ") VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(lSql)
        If bTodosLosDias Then
            ' Reloads the slots and redraws the technician grid so the new slot appears.
            CargarOperariosEvento()
            EscribirTecnicosGrid()
        Else
            objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the operator tiles each time the technician lookup closes.
    ''' </summary>
    Private Sub slueTecnicos_Closed(sender As Object, e As ClosedEventArgs) Handles slueTecnicos.Closed
        CargarOperarios()
    End Sub

    ''' <summary>
    ''' Assigns the operator captured in nCdOper to the slot under the drop point. It writes an
    ''' expense row, updates the slot, inserts a calendar entry and logs the change, in that order.
    ''' </summary>
    Private Sub DDOperariosHR_DragDrop(sender As Object, e As DragDropEventArgs) Handles DDOperariosHR.DragDrop
        Dim dtDatos As DataTable
        Dim drDatos As DataRow
        Dim lSql As String
        Dim p As Point
        Dim x As Integer
        Dim y As Integer
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo

        ' The drop location is converted to grid client coordinates before hit-testing, since
        ' CalcHitInfo works in the grid's own coordinates.
        p = gridOperariosHR.PointToClient(New Point(e.Location.X, e.Location.Y))
        x = p.X
        y = p.Y

        hi = gridOperariosHRView.CalcHitInfo(x, y)

        ' The slot id is read before the checks and used later by the UPDATE.
        Dim nId As Long = objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numID"))

        ' A drop outside a row, or onto a slot that already has an operator, returns here without
        ' writing anything and without clearing nCdOper.
        If Not hi.InRow OrElse gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numCdOperario") <> 0 Then
            Exit Sub
        End If

        Dim strNomOperario As String

        ' Builds the full name from two separate lookups joined by a space; it is shown in the
        ' prompts and stored in the slot and calendar rows.
        strNomOperario = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", nCdOper, , , "")
        strNomOperario = strNomOperario & " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", nCdOper, , , "")

        ' Checks whether the operator already holds a slot on the same day. Only the first
        ' matching event is named in the prompt.
        lSql = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & nCdOper & " AND fecFechaDia='" & Format(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'", "")

        dtDatos = objFunciones.LlenarDataTable(lSql)

        If dtDatos.Rows.Count > 0 Then
            drDatos = dtDatos.Rows(0)
            Dim sNomEvento As String

            sNomEvento = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", drDatos("numIdEvento"), , , "")

            Dim ms As MsgBoxResult = objMsgBoxVoz.Show(strNomOperario & vbNewLine & vbNewLine & " Trabaja ese día en el Evento: " & vbNewLine & vbNewLine & sNomEvento & vbNewLine & vbNewLine & vbNewLine & "¿Desea Continuar?", False, True, False, "", "")

            ' Answering No stops the method before any insert or update runs.
            If ms = vbNo Then
                Exit Sub
            End If

        End If

        ' A second check looks for a calendar entry starting on that day. A numCdAsistencia of 0
        ' means the entry is not an absence, so no prompt is shown.
        lSql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & nCdOper & " AND fFechaIni ='" & Format(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'", "")


        dtDatos = objFunciones.LlenarDataTable(lSql)

        If dtDatos.Rows.Count > 0 Then
            drDatos = dtDatos.Rows(0)
            Dim sNomAsistencia As String
            If drDatos("numCdAsistencia") <> 0 Then
                sNomAsistencia = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", drDatos("numCdAsistencia"), , , "")

                Dim ms As MsgBoxResult = objMsgBoxVoz.Show(strNomOperario & " está Ocupado este Día por:" & vbNewLine & vbNewLine & sNomAsistencia & vbNewLine & vbNewLine & "¿Desea Continuar?", False, True, False, "", "")

                If ms = vbNo Then
                    Exit Sub
                End If
            End If
        End If

        ' INSERTO EN GASTOS

        Dim sCampos As String
        Dim sDatos As String
        Dim nIdGasto As Long
        ' Expense row: the id comes from ContadorPorMaximo, and the slot's daily amount and
        ' allowance go through PuntosXComas with False before entering the SQL text.
        sCampos = "numID" : nIdGasto = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        sDatos = CStr(nIdGasto)
        sCampos = sCampos & ",numIdEvento" : sDatos = sDatos & "," & nIdEvento
        sCampos = sCampos & ",numGastos" : sDatos = sDatos & "," & objFunciones.PuntosXComas(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numImporteDia"), False)
        sCampos = sCampos & ",numDietas" : sDatos = sDatos & "," & objFunciones.PuntosXComas(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numDietas"), False)
        sCampos = sCampos & ",numCdOperario" : sDatos = sDatos & "," & nCdOper


        Dim strTecnico As String
        ' The profession description is looked up from the slot's numCdCalidad and becomes the
        ' expense concept.
        strTecnico = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numCdCalidad"), , , "")

        sCampos = sCampos & ",strConcepto" : sDatos = sDatos & ",'" & Replace(strTecnico, "'", "''") & "'"
        sCampos = sCampos & ",strNotas" : sDatos = sDatos & ",''"
        sCampos = sCampos & ", strNumHojaRuta" : sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "strNumHojaRuta")), "'", "''") & "'"
        sCampos = sCampos & ",fDiaEvento" : sDatos = sDatos & ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'"
        ' numIdHROperario links the expense back to the slot being filled.
        sCampos = sCampos & ",numIdHROperario" : sDatos = sDatos & "," & objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numID"))

        lSql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sDatos & ")"

        objFunciones.ExecuteSql(lSql)

        'Actualizo la Hoja de Ruta en los Operarios
        lSql = "UPDATE CRM_HojasRuta_Operarios SET numCdOperario=" & nCdOper & ", strNomOperario ='" & Replace(strNomOperario, "'", "''") & "' WHERE numId=" & nId
        objFunciones.ExecuteSql(lSql)

        'Introduzco en el calendario general
        Dim numId As Integer = objFunciones.Contador("CalendarioGeneral", "A")

        ' The calendar entry covers only the slot's day and is marked all-day. Its type 'OPERARIO
        ' EVENTO' makes Muestracita open it read-only, and nIdDocumento stores the slot id.
        sCampos = "numId" : sDatos = numId
        sCampos = sCampos & ",numCdOperario" : sDatos = sDatos & "," & nCdOper
        sCampos = sCampos & ",fFechaIni" : sDatos = sDatos & ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'"
        sCampos = sCampos & ",fFechaFin" : sDatos = sDatos & ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'"
        sCampos = sCampos & ",strTitulo" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(strNomOperario) & "'"
        sCampos = sCampos & ",strDescripcion" : sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(sNombreEvento), "'", "''") & " '"
        sCampos = sCampos & ",bTodoDiaCalendario" : sDatos = sDatos & ",1"
        sCampos = sCampos & ",sTipoCita" : sDatos = sDatos & ",'OPERARIO EVENTO'"
        sCampos = sCampos & ",nColor" : sDatos = sDatos & ",-7278960"
        sCampos = sCampos & ",nColorF" : sDatos = sDatos & ",-16777216"
        sCampos = sCampos & ",nIdDocumento" : sDatos = sDatos & ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numID") & "'"

        lSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(lSql)

        ' Control de Cambios

        Dim concepto As String
        ' The change-log text names the profession and the operator and is recorded against the
        ' slot's route-sheet number.
        concepto = "Se Asigno el Técnico: " & strTecnico & vbNewLine & " a " & strNomOperario

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", gridOperariosHRView.GetRowCellValue(hi.RowHandle, "strNumHojaRuta"), concepto)

        ' The cell is set locally so the grid shows the assignment before the redraw and reload
        ' that follow.
        gridOperariosHRView.SetRowCellValue(hi.RowHandle, "numCdOperario", nCdOper)
        EscribirTecnicosGrid()
        CargarOperarios()
        ' Clears the operator captured by DragEnter once the assignment is complete.
        nCdOper = 0

    End Sub

    ''' <summary>
    ''' Records the operator of the tile under the pointer when a drag enters the operator tiles.
    ''' DragDrop reads this value, so this handler must run first.
    ''' </summary>
    Private Sub DDOperarios_DragEnter(sender As Object, e As DragEnterEventArgs) Handles DDOperarios.DragEnter
        Dim p As Point
        Dim x As Integer
        Dim y As Integer

        p = TileOperarios.PointToClient(New Point(e.Location.X, e.Location.Y))
        x = p.X
        y = p.Y

        Dim hi As TileViewHitInfo

        hi = TileViewOperarios.CalcHitInfo(x, y)

        nCdOper = TileViewOperarios.GetRowCellValue(hi.RowHandle, "numCdOperario")



    End Sub

    ''' <summary>
    ''' Fills the recent-events tile list from the caller's query. It rewrites the query with
    ''' DISTINCT and strips the route-sheet columns so each event yields one row. For example,
    ''' "SELECT x, CRM_HojasRuta.strNumHojaRuta, …" becomes "SELECT DISTINCT  x". The removal only
    ''' works when the column text matches exactly.
    ''' </summary>
    Public Sub CargarUltimoEvento(ByVal lSql As String)
        Dim DiseñoGrid As New DiseñoGrid
        grdEventos.DataSource = Nothing
        UltimosEventos.Clear()
        lSql = Replace(lSql, "SELECT", "SELECT DISTINCT ")
        lSql = Replace(lSql, ", CRM_HojasRuta.strNumHojaRuta, CRM_HojasRuta.fecDiaEvento, CRM_HojasRuta.memObservaciones", "")
        Dim dtUltimosEventos As DataTable = objFunciones.LlenarDataTable(lSql)

        Dim drDatos As DataRow
        Dim fFechaIni As New Date
        Dim fFechaFin As New Date
        Dim fFechas As String
        Dim nNum As Integer


        If dtUltimosEventos.Rows.Count > 0 Then
            drDatos = dtUltimosEventos.Rows(0)
            nNum = 0
            For Each drDatos In dtUltimosEventos.Rows

                ' The start and end dates are fetched per event with two lookups, each passing 2
                ' in the same argument position.
                fFechaIni = objFunciones.Vinculo("CRM_Eventos", "fFechaEvento", "numID", drDatos("nIdEvento"), , 2, "")
                fFechaFin = objFunciones.Vinculo("CRM_Eventos", "fFechaEventoFin", "numID", drDatos("nIdEvento"), , 2, "")

                ' Both dates use the dd/MM/yyyy pattern joined by " - ".
                fFechas = Format(fFechaIni, "dd/MM/yyyy") & " - " & Format(fFechaFin, "dd/MM/yyyy")
                With UltimosEventos
                    ' Each tile stores the client name prefixed with "· ", the date range and the
                    ' event id that ItemPress reads back.
                    .Add(New cUltimosEventos() With {.strNombreCliente = "· " & drDatos("strNombreCliente"),
                                                     .fFechas = fFechas,
                                                     .nIdEvento = drDatos("nIdEvento")})

                End With
            Next
        End If

        ' The orientation is set before the data source is rebound.
        grdEventosView.OptionsTiles.Orientation = Orientation.Horizontal
        grdEventos.DataSource = UltimosEventos

    End Sub

    ''' <summary>
    ''' Pressing a tile keeps its event id in nIdEventoTemp and shows the work-day check and the
    ''' add-day panel.
    ''' </summary>
    Private Sub grdEventosView_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemPress

        nIdEventoTemp = grdEventosView.GetFocusedRowCellValue("nIdEvento")
        chkDiaTrabajo.Visible = True
        PanelAñadirDia.Visible = True


    End Sub

    ''' <summary>
    ''' Hides the event list, the search box and every add-day control, leaving only the button that
    ''' reopens the panel.
    ''' </summary>
    Private Sub sbCerrarPanelEventos_Click(sender As Object, e As EventArgs) Handles sbCerrarPanelEventos.Click
        PanelListadoEventos.Visible = False
        chkDiaTrabajo.Visible = False
        dtFechaTrabajo.Visible = False
        cmdAceptarDiaTrabajo.Visible = False
        sbMostrarPanelEventos.Visible = True

        PanelAñadirDia.Visible = False
        SearchControl1.Visible = False
        sbCerrarPanelEventos.Visible = False
    End Sub

    ''' <summary>
    ''' Shows only the list, search box and close button; the add-day controls stay hidden until a
    ''' tile is pressed.
    ''' </summary>
    Private Sub sbMostrarPanelEventos_Click(sender As Object, e As EventArgs) Handles sbMostrarPanelEventos.Click
        sbMostrarPanelEventos.Visible = False
        PanelListadoEventos.Visible = True
        sbCerrarPanelEventos.Visible = True
        SearchControl1.Visible = True

    End Sub

End Class
