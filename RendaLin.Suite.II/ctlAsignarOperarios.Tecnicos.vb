' Assigns workers to an event day and shows who is assigned. Clicking a worker tile reads the
' route sheet number and work-day flag for the event and day, then calls AgregarTecnicoHojaRuta.
' That routine checks the worker's profession, other bookings that day and calendar absences. If
' the checks pass, it inserts linked rows into CRM_HojasRuta_Operarios, CRM_GastosEvento and
' CalendarioGeneral. The lists are then reloaded, and EscribirTecnicosGrid rebuilds the text
' summary on the event tile. nIdEvento, nIdProyecto, fFechaDia and sNombreEvento are read here but
' never set, so they must already hold the current event and day.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    '=============================================================================================================================================
    Private Sub GridTecnicosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridOperariosHRView.RowCellStyle

        ' Rows flagged as a work day get a tan, bold style on every cell. The column checks below
        ' run afterwards, so they override this style on their own cells.
        If gridOperariosHRView.GetRowCellValue(e.RowHandle, "bDiaTrabajo") = True Then
            e.Appearance.BackColor = Color.Tan
            e.Appearance.FontStyleDelta = FontStyle.Bold
            e.Appearance.ForeColor = Color.Black
        End If

        ' This column is matched by caption, not field name, so renaming the caption stops the
        ' colouring. Red marks an empty slot; anything else is green.
        If e.Column.Caption = "Operario" Then
            ' Red needs both an empty name and code 0. For example, an empty name with code 5
            ' still shows green.
            If objFunciones.QuitarNulo(gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNomOperario")) = "" And gridOperariosHRView.GetRowCellValue(e.RowHandle, "numCdOperario") = 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            Else
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If


        ' Only the bConfirmado cell is restyled. Because this runs last, confirmed rows show
        ' yellow on that cell even on a work day.
        If e.Column.FieldName = "bConfirmado" Then
            If gridOperariosHRView.GetRowCellValue(e.RowHandle, "bConfirmado") = True Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

    End Sub
    '=============================================================================================================================================
    Private Sub chkDiaTrabajo_CheckedChanged(sender As Object, e As EventArgs) Handles chkDiaTrabajo.CheckedChanged

        ' Checking shows the date picker and accept button and opens the picker's dropdown at
        ' once. Unchecking hides both controls. AgregarTecnicoHojaRuta unchecks the box after an
        ' insert, which hides them again through this handler.
        If chkDiaTrabajo.Checked = True Then
            dtFechaTrabajo.Visible = True
            cmdAceptarDiaTrabajo.Visible = True
            dtFechaTrabajo.ShowPopup()
        Else
            dtFechaTrabajo.Visible = False
            cmdAceptarDiaTrabajo.Visible = False
        End If

    End Sub
    '=============================================================================================================================================
    Private Sub EscribirTecnicosGrid()

        Dim sSql As String
        Dim dtTabla As DataTable
        Dim drFila As DataRow
        Dim sTecnicos As String
        Dim sEstado As String
        Dim sProyecto As String
        Dim nProyecto As Integer
        Dim nContador As Integer = 0

        sTecnicos = ""
        ' Reads every worker row for the current event on fFechaDia, with the date written as
        ' dd/MM/yyyy text. The left join keeps rows that have no profession, leaving
        ' strDescripcion null. Ordering by project first lets the loop detect a project change by
        ' comparing each row with the previous one.
        sSql = "SELECT CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.bConfirmado, CRM_HojasRuta_Operarios.bAvisado, CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strNomOperario, Tecnicos.strDescripcion " & _
     "FROM CRM_HojasRuta_Operarios LEFT OUTER JOIN " & "Tecnicos ON CRM_HojasRuta_Operarios.numCdCalidad = Tecnicos.numCdTecnico " & _
        "WHERE CRM_HojasRuta_Operarios.fecFechaDia='" & Format(fFechaDia, "dd/MM/yyyy") & "' AND CRM_HojasRuta_Operarios.numIdEvento=" & nIdEvento & " " & _
     "ORDER BY CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.strNomOperario"

        dtTabla = objFunciones.LlenarDataTable(sSql)
        nContador = 0

        If dtTabla.Rows.Count > 0 Then

            For Each drFila In dtTabla.Rows

                ' The project description is looked up once per row, filtered by this event and
                ' the row's own project id.
                sProyecto = objFunciones.Vinculo("CRM_Eventos_Info", "sDescriProyecto", "numIdEvento", nIdEvento, NumTipoDato.numTexto, 1, " AND CRM_Eventos_Info.numIdProyecto=" & drFila("numIdProyecto"))

                ' Later checks overwrite earlier ones, so the symbols have a precedence. With
                ' bAvisado and bConfirmado both true, the row shows "☺". An empty worker name
                ' shows "*** " whatever the other flags say.
                If drFila("bAvisado") = True Then
                    sEstado = "▲"
                End If

                If drFila("bConfirmado") = True Then
                    sEstado = "☺"
                End If

                If objFunciones.QuitarNulo(drFila("strNomOperario")) = "" Then
                    sEstado = "*** "
                End If

                ' A separator and the upper-cased project name are written before the first row
                ' and whenever the project id changes. nProyecto starts at 0, so the counter test
                ' ensures the first row gets a header even when its project id is 0.
                If nProyecto <> drFila("numIdProyecto") Or nContador = 0 Then
                    sTecnicos = sTecnicos & "-----------------------------------------------" & vbCrLf & UCase(sProyecto) & vbCrLf
                End If

                ' Each line holds the status, two spaces, the worker name fitted to 20 characters,
                ' and the profession fitted to 16 characters in parentheses.
                sTecnicos = sTecnicos & sEstado & "  " & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(drFila("strNomOperario")), 20, False, True) & " (" & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(drFila("strDescripcion")), 16, False, True) & ")" & vbCrLf

                ' Clearing the status means a row with none of the three flags shows no symbol,
                ' instead of the previous row's symbol.
                sEstado = ""
                nProyecto = drFila("numIdProyecto")
                nContador = nContador + 1

            Next

        End If

        ' This is written even when the query returns no rows, which sets the focused event tile's
        ' summary to an empty string.
        TileEventosView.SetRowCellValue(RowEventoHandler, "sTecnicos", sTecnicos)

    End Sub
    '=============================================================================================================================================
    Private Sub AgregarTecnicoHojaRuta(ByVal nCdOperario As Long, ByVal sHojaRuta As String, _
                                    ByVal sNombreEvento As String, ByVal bDiaTrabajo As Boolean, ByVal dFecha As Date)

        Dim sSql As String
        Dim dtTabla As DataTable
        Dim drFila As DataRow
        Dim nContador As Long
        Dim nContadorGastos As Long
        Dim sCampos As String
        Dim sValores As String
        Dim sNombreCliente As String
        Dim sAsistencia As String
        Dim iRespuesta As MsgBoxResult
        Dim dtOperario As DataTable
        Dim drOperario As DataRow

        ' Rows(0) is read directly, so nCdOperario must exist in Operarios. The pay, allowances,
        ' full name and profession fetched here feed all three inserts below.
        sSql = "SELECT Operarios.numPrecioDia, Operarios.numDietas, Operarios.strNombre + ' ' + dbo.Operarios.strApellidos AS sOperario, Tecnicos.strDescripcion, Operarios.numCdTecnico FROM Operarios LEFT OUTER JOIN " & _
         "Tecnicos ON Operarios.numCdTecnico = Tecnicos.numCdTecnico WHERE Operarios.numCodigo=" & nCdOperario

        dtOperario = objFunciones.LlenarDataTable(sSql)
        drOperario = dtOperario.Rows(0)

        ' A worker whose profession code is 0 is rejected before any check or insert. The
        ' profession is stored as numCdCalidad and used as the expense concept.
        If drOperario("numCdTecnico") = 0 Then
            objMsgBoxVoz.Show("El Operario " & drOperario("sOperario") & " No tiene Asignada una Profesión" & vbCrLf & "NO se Incluirá en este Evento", False, False, False, "", "")
            Exit Sub
        End If

        ' Finds a booking of this worker on the same date in any event. Only the first match's
        ' client is named. Answering No leaves the database unchanged.
        sSql = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & nCdOperario & " AND fecFechaDia='" & Format(dFecha, "dd/MM/yyyy") & "'"

        dtTabla = objFunciones.LlenarDataTable(sSql)

        If dtTabla.Rows.Count > 0 Then

            drFila = dtTabla.Rows(0)
            sNombreCliente = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", drFila("numIdEvento"), NumTipoDato.numTexto, 1, "")

            iRespuesta = objMsgBoxVoz.Show(drOperario("sOperario") & vbCrLf & vbCrLf & _
                                " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sNombreCliente & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?",
                                False, True, False, "", "")

            If iRespuesta = MsgBoxResult.No Then
                Exit Sub
            End If

        End If

        ' Only the first calendar entry starting on that date is checked, and only a non-zero
        ' numCdAsistencia triggers the warning. Entries this routine inserts never set that
        ' column, so they do not trigger it.
        sSql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & nCdOperario & " AND fFechaIni ='" & Format(dFecha, "dd/MM/yyyy") & "'"
        dtTabla = objFunciones.LlenarDataTable(sSql)


        If dtTabla.Rows.Count > 0 Then

            drFila = dtTabla.Rows(0)

            If drFila("numCdAsistencia") <> 0 Then

                sAsistencia = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", drFila("numCdAsistencia"), NumTipoDato.numTexto, 1, "")

                iRespuesta = objMsgBoxVoz.Show("El Operario " & drOperario("sOperario") & " está Ocupado este Día por:" & vbCrLf &
                                    vbCrLf & sAsistencia & vbCrLf & vbCrLf & "¿Desea Continuar?",
                                    False, True, False, "", "")

                If iRespuesta = MsgBoxResult.No Then
                    Exit Sub
                End If

            End If

        End If

        ' The new id is kept in nContador because the expense row (numIdHROperario) and the
        ' calendar row (nIdDocumento) both point back to it.
        nContador = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")
        sCampos = "numId"
        sValores = nContador

        sCampos = sCampos & ", strNumHojaRuta"
        ' Single quotes are doubled so the route sheet number fits inside the SQL string literal.
        sValores = sValores & ",'" & Replace(sHojaRuta, "'", "''") & "'"

        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & objFunciones.QuitarNuloN(nCdOperario)

        sCampos = sCampos & ",strNomOperario"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(drOperario("sOperario")) & "'"

        sCampos = sCampos & ",numCdCalidad"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drOperario("numCdTecnico"))

        sCampos = sCampos & ",fecFechaDia"
        sValores = sValores & ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",numImporteDia"
        ' Amounts go through PuntosXComas before being placed in the SQL text. The same treatment
        ' is repeated for numDietas and in the expense row.
        sValores = sValores & "," & objFunciones.PuntosXComas(drOperario("numPrecioDia"), False)

        sCampos = sCampos & ",numDietas"
        sValores = sValores & "," & objFunciones.PuntosXComas(drOperario("numDietas"), False)

        sCampos = sCampos & ",bTodoDiaCalendario"
        sValores = sValores & ",1"

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & nIdEvento

        sCampos = sCampos & ",numIdProyecto"
        sValores = sValores & "," & nIdProyecto

        ' The bDiaTrabajo column is added to the insert only when true. Otherwise it is left out
        ' and gets whatever the table gives it.
        If bDiaTrabajo Then
            sCampos = sCampos & ",bDiaTrabajo"
            sValores = sValores & ",1"
        End If

        sSql = "INSERT INTO CRM_HojasRuta_Operarios (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        sCampos = "numID"
        ' The expense row takes its own id from the expense table's maximum. It copies the day
        ' rate as numGastos and the allowances, and uses the profession description as the
        ' concept.
        nContadorGastos = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        sValores = nContadorGastos

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & nIdEvento

        sCampos = sCampos & ",numGastos"
        sValores = sValores & "," & objFunciones.PuntosXComas(drOperario("numPrecioDia"), False)

        sCampos = sCampos & ",numDietas"
        sValores = sValores & "," & objFunciones.PuntosXComas(drOperario("numDietas"), False)

        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & nCdOperario

        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & Replace(drOperario("strDescripcion").ToString(), "'", "''") & "'"

        sCampos = sCampos & ",strNotas"
        sValores = sValores & ",''"

        sCampos = sCampos & ", strNumHojaRuta"
        sValores = sValores & ",'" & Replace(sHojaRuta, "'", "''") & "'"

        sCampos = sCampos & ",fDiaEvento"
        sValores = sValores & ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",numIdHROperario"
        sValores = sValores & "," & nContador

        sSql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' Unchecking the box also fires chkDiaTrabajo_CheckedChanged, which hides the date picker.
        chkDiaTrabajo.Checked = False
        cmdAceptarDiaTrabajo.Visible = False

        ' The calendar id comes from Contador, a different routine from the ContadorPorMaximo used
        ' for the two rows above.
        Dim CdCalendario As Integer = objFunciones.Contador("CalendarioGeneral", "A")

        sCampos = "numId"
        sValores = CdCalendario

        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & nCdOperario

        sCampos = sCampos & ",fFechaIni"
        ' Unlike the other inserts, the date here is concatenated without Format, so its text uses
        ' Visual Basic's default Date-to-String conversion.
        sValores = sValores & ",'" & dFecha & "'"

        sCampos = sCampos & ",fFechaFin"
        sValores = sValores & ",'" & dFecha & "'"

        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(drOperario("sOperario"))) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sNombreEvento), "'", "''") & " '"

        sCampos = sCampos & ",bTodoDiaCalendario"
        sValores = sValores & ",1"

        sCampos = sCampos & ",sTipoCita"
        sValores = sValores & ",'OPERARIO EVENTO'"

        sCampos = sCampos & ",nColor"
        sValores = sValores & ",-7278960"

        sCampos = sCampos & ",nColorF"
        sValores = sValores & ",-16777216"

        sCampos = sCampos & ",nIdDocumento"
        ' The route-sheet row id is written as quoted text, linking this calendar entry to the
        ' assignment.
        sValores = sValores & ",'" & nContador & "'"

        sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub
    '=============================================================================================================================================
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click

        ' Hides the lower panel; nothing else changes here.
        PanelBajo.Visible = False

    End Sub
    '=============================================================================================================================================
    Private Sub TileViewOperarios_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles TileViewOperarios.ItemClick

        Dim nCdOperario As Long
        Dim sHojaRuta As String
        Dim bDiaTrabajo As Boolean
        Dim bAsignar As Boolean
        Dim nFilaTile As Long


        ' The worker code is read from the focused row, which the tile click has already focused.
        nCdOperario = TileViewOperarios.GetFocusedRowCellValue("numCdOperario")
        bAsignar = True

        ' Both lookups filter CRM_HojasRuta by event and by fFechaDia. The date is concatenated
        ' with the default conversion, not formatted dd/MM/yyyy.
        sHojaRuta = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, NumTipoDato.numTexto, 1, " AND fecDiaEvento='" & fFechaDia & "'")
        bDiaTrabajo = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, NumTipoDato.numTexto, NumTipoDato.booleanoTexto, " AND fecDiaEvento='" & fFechaDia & "'")
        ' AgregarTecnicoHojaRuta can return without inserting, either for a missing profession or
        ' a No answer. The refresh below runs in either case.
        AgregarTecnicoHojaRuta(nCdOperario, sHojaRuta, sNombreEvento, bDiaTrabajo, fFechaDia)

        If bAsignar Then
            ' The event's workers and the tile summary are reloaded first. Then the clicked tile's
            ' row handle is saved before that row is deleted and the worker list is reloaded.
            CargarOperariosEvento()
            EscribirTecnicosGrid()
            nFilaTile = e.Item.RowHandle
            TileViewOperarios.DeleteSelectedRows()
            TileViewOperarios.UpdateCurrentRow()
            CargarOperarios()

            ' MoveBy uses the saved row handle as a relative offset from the current focus after
            ' the reload.
            TileViewOperarios.MoveBy(nFilaTile)
        Else
            objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
        End If

    End Sub
    '=============================================================================================================================================
End Class
