' Saves an event's information sheet for a project and assigns a technician, and optionally an
' operator, to chosen event days. Alta inserts a new CRM_Eventos_Info row and Editar updates the
' existing one; both read the same form controls plus the shared nIdEvento. cmdAceptarOper_Click
' walks the selected rows of the days grid and calls AgregarTecnicoHojaRuta once per day. That
' call finds the day's route sheet, checks the operator's availability, then inserts a route-sheet
' operator row and, when an operator is chosen, an expense row and a calendar row. The operator
' row must be inserted first, because its ID becomes the link stored in the other two rows.
Imports DevExpress.XtraPivotGrid.PivotWorkArea
Imports DevExpress.XtraSpreadsheet.Localization
Imports System.Math
Imports System.Security
Imports System.Web
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid.BandViewInfo
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Data.OleDb

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Daily allowance amount. AgregarTecnicoHojaRuta reads it as a Single for both the route-sheet
    ''' operator row and the expense row, and cmdAceptarOper_Click resets it to 0 after each
    ''' assignment.
    ''' </summary>
    Private WithEvents txtDietas As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Builds two parallel comma-separated lists, column names in strcampos and literal values in
    ''' strvalores, appended in the same order so each value lines up with its column. Adding a
    ''' field means appending to both lists at the same point.
    ''' </summary>
    Private Sub Alta()

        ' With no project selected (ID 0) the method returns before a counter value is taken or
        ' any SQL is run.
        If txtIdProyecto.EditValue = 0 Then
            Exit Sub
        End If

        Dim strcampos As String
        Dim strvalores As String
        Dim sql As String

        ' The counter is read before anything else is built, so numID is always the first column
        ' and value in both lists.
        Dim nId As Long = objFunciones.Contador("CRM_Eventos_Info", "A")
        strvalores = nId
        ' strcampos is never assigned before this line, and VB's & treats Nothing as an empty
        ' string, so the list starts as "numID" with no leading comma. Every later column is
        ' appended with its own leading comma.
        strcampos = strcampos & "numID"

        strvalores = strvalores & "," & nIdEvento
        strcampos = strcampos & ",numIdEvento"

        ' The event name has its single quotes doubled so it can sit inside a quoted SQL literal;
        ' for example O'Neil becomes O''Neil.
        strvalores = strvalores & ",'" & Replace(lblEvento.Text, "'", "''") & "'"
        strcampos = strcampos & ",strEvento"

        strvalores = strvalores & "," & CLng(txtIdProyecto.EditValue)
        strcampos = strcampos & ",numIdProyecto"

        ' The description is built from the project number rather than read from a control;
        ' project 125 gives 'Proyecto Nº 125'. Editar instead writes whatever
        ' txtProyectoSeleccionado shows.
        strvalores = strvalores & ",'" & "Proyecto Nº " & CLng(txtIdProyecto.EditValue) & "'"
        strcampos = strcampos & ",sDescriProyecto"

        ' Dates are sent as quoted text in day/month/year order with two-digit day and month, so
        ' the database must read that order for these columns. Editar uses the same format.
        strvalores = strvalores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        strcampos = strcampos & ",fFechaInicio"

        strvalores = strvalores & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        strcampos = strcampos & ",fFechaFin"

        ' The free-text fields from here on pass through objFunciones.CaracterNoValido rather than
        ' Replace before being quoted.
        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memDireccion.Text) & "'"
        strcampos = strcampos & ",memDireccion"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memGoogleMaps.Text) & "'"
        strcampos = strcampos & ",strGoogleMaps"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memLugarDescarga.Text) & "'"
        strcampos = strcampos & ",memLugarDescarga"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memEscenario.Text) & "'"
        strcampos = strcampos & ",memEscenario"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memCorriente.Text) & "'"
        strcampos = strcampos & ",memCorriente"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memPersonCarga.Text) & "'"
        strcampos = strcampos & ",memPersonCarga"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memObservacionesEvento.Text) & "'"
        strcampos = strcampos & ",memObservacionesEvento"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(txtParkingCamion.Text) & "'"
        strcampos = strcampos & ",strParkingCamion"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(txtAccesoVehiculos.Text) & "'"
        strcampos = strcampos & ",strAccesoVehiculos"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memCitacionEmpresas.Text) & "'"
        strcampos = strcampos & ",memCitacionEmpresas"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memCamerinos.Text) & "'"
        strcampos = strcampos & ",memCamerinos"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memObservacionesHorarios.Text) & "'"
        strcampos = strcampos & ",memObservacionesHorarios"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memObservacionesTransporte.Text) & "'"
        strcampos = strcampos & ",memObservacionesTransporte"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memObservacionesContactos.Text) & "'"
        strcampos = strcampos & ",memObservacionesContactos"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memObservacionesHosp.Text) & "'"
        strcampos = strcampos & ",memObservacionesHosp"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memAlojaObser.Text) & "'"
        strcampos = strcampos & ",memAlojaObser"

        strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(memObservacionesApto.Text) & "'"
        strcampos = strcampos & ",memObservacionesApto"

        ' Only the row insert happens here; nothing in this method checks whether a row already
        ' exists for the same event and project.
        sql = "INSERT INTO CRM_Eventos_Info (" & strcampos & ") VALUES (" & strvalores & ")"

        objFunciones.ExecuteSql(sql)


    End Sub

    ''' <summary>
    ''' Rewrites every information column for the current event. The assignment list starts without
    ''' a comma, and each later assignment adds its own.
    ''' </summary>
    Private Sub Editar()

        Dim sql As String


        sql = "strEvento='" & Replace(lblEvento.Text, "'", "''") & "'"
        sql = sql & ",numIdProyecto=" & CLng(txtIdProyecto.EditValue)
        ' Unlike Alta, the project description is taken from the selected-project text box, so the
        ' two methods can store different sDescriProyecto values for the same project.
        sql = sql & ",sDescriProyecto='" & Replace(txtProyectoSeleccionado.Text, "'", "''") & "'"
        sql = sql & ",fFechaInicio='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sql = sql & ",fFechaFin='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        sql = sql & ",memDireccion='" & objFunciones.CaracterNoValido(memDireccion.Text) & "'"
        sql = sql & ",strGoogleMaps='" & objFunciones.CaracterNoValido(memGoogleMaps.Text) & "'"
        sql = sql & ",memLugarDescarga='" & objFunciones.CaracterNoValido(memLugarDescarga.Text) & "'"
        sql = sql & ",memEscenario='" & objFunciones.CaracterNoValido(memEscenario.Text) & "'"
        sql = sql & ",memCorriente='" & objFunciones.CaracterNoValido(memCorriente.Text) & "'"
        sql = sql & ",memCamerinos='" & objFunciones.CaracterNoValido(memCamerinos.Text) & "'"
        sql = sql & ",memPersonCarga='" & objFunciones.CaracterNoValido(memPersonCarga.Text) & "'"
        sql = sql & ",memCitacionEmpresas='" & objFunciones.CaracterNoValido(memCitacionEmpresas.Text) & "'"
        sql = sql & ",memObservacionesEvento='" & objFunciones.CaracterNoValido(memObservacionesEvento.Text) & "'"
        sql = sql & ",strParkingCamion='" & objFunciones.CaracterNoValido(txtParkingCamion.Text) & "'"
        sql = sql & ",strAccesoVehiculos='" & objFunciones.CaracterNoValido(txtAccesoVehiculos.Text) & "'"
        sql = sql & ",memObservacionesHorarios='" & objFunciones.CaracterNoValido(memObservacionesHorarios.Text) & "'"
        sql = sql & ",memObservacionesTransporte='" & objFunciones.CaracterNoValido(memObservacionesTransporte.Text) & "'"
        sql = sql & ",memObservacionesContactos='" & objFunciones.CaracterNoValido(memObservacionesContactos.Text) & "'"
        sql = sql & ",memObservacionesHosp='" & objFunciones.CaracterNoValido(memObservacionesHosp.Text) & "'"
        sql = sql & ",memAlojaObser='" & objFunciones.CaracterNoValido(memAlojaObser.Text) & "'"
        sql = sql & ",memObservacionesApto='" & objFunciones.CaracterNoValido(memObservacionesApto.Text) & "'"


        ' The row is found by event ID plus the project ID currently in txtIdProyecto, not by
        ' numID. Every row stored under that pair is updated, and none if the pair is not found.
        sql = "UPDATE CRM_Eventos_Info SET " & sql & " WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & CLng(txtIdProyecto.EditValue)

        objFunciones.ExecuteSql(sql)


    End Sub

    Private Sub aceTecnicos_Click(sender As System.Object, e As System.EventArgs) Handles aceTecnicos.Click


        ' Switches the navigation frame to its first page and shows the day-selection panel used
        ' by cmdAceptarOper_Click.
        NavigationFrame1.SelectedPageIndex = 0

        PanelSeleccionDias.Visible = True

    End Sub

    ''' <summary>
    ''' Assigns the chosen technician and operator to each selected day, then reloads the operator
    ''' list and clears the entry fields for the next assignment.
    ''' </summary>
    Private Sub cmdAceptarOper_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptarOper.Click


        ' With no technician chosen, a message is shown and the lookup dropdown is opened, and
        ' nothing is written.
        If slueTecnicos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Técnico", False, False, False, "", "")
            slueTecnicos.ShowPopup()
            Exit Sub
        Else

            ' Processing continues only when ControlSelecciondia returns True; otherwise the click
            ' ends with no inserts.
            Dim controlSelectDia As Boolean = ControlSelecciondia()

            If controlSelectDia = False Then

                Exit Sub

            End If

            Dim numfilas As Integer
            numfilas = grdDiasEventoView.RowCount
            Dim bDiaTrabajo As Boolean

            For i As Integer = 0 To numfilas

                ' Only grid rows whose bolSelected cell is True get an assignment; unselected days
                ' are skipped.
                If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then

                    ' The working-day flag comes from the route sheet that matches this event and
                    ' this row's day. It decides whether AgregarTecnicoHojaRuta adds the
                    ' bDiaTrabajo column.
                    bDiaTrabajo = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Booleano, " And fecDiaEvento='" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'")
                    Dim strnumHrs As String = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, " AND fecDiaEvento='" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'")


                    ' The day is formatted to day/month/year text and converted back with CDate
                    ' before it is passed on.
                    Call AgregarTecnicoHojaRuta(CDate(Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy")), bDiaTrabajo)

                End If

            Next

            ' The list is reloaded once, after all selected days are processed. The fields are
            ' then cleared so the next assignment starts from zeros and empty text.
            Call CargarOperariosEvento()

            txtImporteDia.EditValue = 0.0
            txtDietas.EditValue = 0.0
            slueOperarios.EditValue = 0
            slueTecnicos.EditValue = 0
            txtObservaciones.Text = ""

            txtOperario.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Adds one technician or operator to the route sheet of one event day. If that day has no
    ''' CRM_HojasRuta row for the event, the method does nothing.
    ''' </summary>
    Private Sub AgregarTecnicoHojaRuta(ByVal fDia As Date, ByVal bDiaTrabajo As Boolean)

        Dim ID As Long
        Dim strcampos As String
        Dim strvalores As String
        Dim sql As String


        sql = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento = " & nIdEvento & " AND fecDiaEvento = '" & Format(fDia, "dd/MM/yyyy") & "'"
        Dim dr As DataTable = objFunciones.LlenarDataTable(sql)
        Dim strRowHojaRuta As DataRow
        Dim Resp As MsgBoxResult

        ' Only the first matching route sheet is used; any further rows for the same event and day
        ' are ignored.
        If dr.Rows.Count > 0 Then

            strRowHojaRuta = dr.Rows(0)

            Dim strNumHojaRuta As String = strRowHojaRuta("strNumHojaRuta")

            ' The availability checks run only when an operator is selected (value above 0); a
            ' technician-only entry skips straight to the insert.
            If objFunciones.QuitarNuloN(slueOperarios.EditValue) > 0 Then
                'Comprobamos Disponibilidad

                sql = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & objFunciones.QuitarNuloN(slueOperarios.EditValue) & " AND fecFechaDia='" & Format(fDia, "dd/MM/yyyy") & "'"
                ' Any existing booking of this operator on the same day, in any event, triggers a
                ' confirmation. Only the first row's event is named in the message.
                dr = objFunciones.LlenarDataTable(sql)

                Dim RowEvento As DataRow

                If dr.Rows.Count > 0 Then

                    RowEvento = dr.Rows(0)
                    Dim NomEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", RowEvento("numIdEvento"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

                    Resp = objMsgBoxVoz.Show(txtOperario.Text & vbCrLf & vbCrLf & " Trabaja el día " & Format(fDia, "dd/MM/yyyy") & " en el Evento: " & vbCrLf & vbCrLf & NomEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")

                    ' Answering No ends the method for this day only, before any insert. The
                    ' caller's loop then goes on to the next selected day.
                    If Resp = vbNo Then
                        Exit Sub
                    End If

                End If

                ' A CalendarioGeneral entry starting on this day with a nonzero numCdAsistencia
                ' means the operator is marked busy, and a second confirmation is shown. A value
                ' of 0 is not treated as busy.
                sql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & objFunciones.QuitarNuloN(slueOperarios.EditValue) & " AND fFechaIni ='" & Format(fDia, "dd/MM/yyyy") & "'"
                dr = objFunciones.LlenarDataTable(sql)

                Dim RowAsis As DataRow

                If dr.Rows.Count > 0 Then

                    RowAsis = dr.Rows(0)

                    If RowAsis("numCdAsistencia") <> 0 Then

                        Dim NomAsistencias As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", RowAsis("numCdAsistencia"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

                        Resp = objMsgBoxVoz.Show("El Operario " & txtOperario.Text & " está Ocupado este Día por:" & vbCrLf & vbCrLf & NomAsistencias & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")

                        If Resp = vbNo Then
                            Exit Sub
                        End If

                    End If

                End If

            End If

            ' This ID links the other rows back to the route-sheet operator row: it is written as
            ' numIdHROperario in the expense row and as nIdDocumento in the calendar row.
            ID = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")

            strvalores = ID
            strcampos = "numId"

            strvalores = strvalores & ",'" & Replace(strNumHojaRuta, "'", "''") & "'"
            strcampos = strcampos & ", strNumHojaRuta"

            ' When no operator is selected, 0 is stored as the operator code, so technician-only
            ' rows still insert.
            If objFunciones.QuitarNuloN(slueOperarios.EditValue) > 0 Then
                strvalores = strvalores & "," & objFunciones.QuitarNuloN(slueOperarios.EditValue)
            Else
                strvalores = strvalores & "," & "0"
            End If

            strcampos = strcampos & ",numCdOperario"

            strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(txtOperario.Text) & "'" 'nombre  
            strcampos = strcampos & ",strNomOperario"

            ' The technician lookup's value is stored as numCdCalidad.
            strvalores = strvalores & "," & objFunciones.QuitarNuloN(slueTecnicos.EditValue)
            strcampos = strcampos & ",numCdCalidad"

            strvalores = strvalores & ",'" & Format(fDia, "dd/MM/yyyy") & "'"
            strcampos = strcampos & ",fecFechaDia"

            ' Both amounts are converted with CSng and then passed through PuntosXComas before
            ' going into the value list.
            strvalores = strvalores & "," & objFunciones.PuntosXComas(CSng(txtImporteDia.EditValue), False)
            strcampos = strcampos & ",numImporteDia"

            strvalores = strvalores & "," & objFunciones.PuntosXComas(CSng(txtDietas.EditValue), False)
            strcampos = strcampos & ",numDietas"

            ' The whole-day flag is always written as 1.
            strvalores = strvalores & "," & 1
            strcampos = strcampos & ",bTodoDiaCalendario"

            strvalores = strvalores & "," & nIdEvento
            strcampos = strcampos & ",numIdEvento"

            strvalores = strvalores & "," & CLng(txtIdProyecto.EditValue)
            strcampos = strcampos & ",numIdProyecto"

            strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(txtObservaciones.Text) & "'"
            strcampos = strcampos & ",strObservaciones"

            strvalores = strvalores & ",'" & Replace(objFunciones.QuitarNulo(cboTurnos.Text), "'", "''") & "'"
            strcampos = strcampos & ",strTurno"

            strvalores = strvalores & ",'" & Replace(txtHoraInicio.Text, "'", "''") & "'"
            strcampos = strcampos & ",strHoraInicio"

            strvalores = strvalores & ",'" & Replace(txtHoraFin.Text, "'", "''") & "'"
            strcampos = strcampos & ",strHoraFin"

            ' bDiaTrabajo is added only when the day's route sheet marks it as a working day.
            ' Otherwise the column is left out and gets the table's default.
            If bDiaTrabajo = True Then
                strcampos = strcampos & ",bDiaTrabajo"
                strvalores = strvalores & "," & 1
            End If

            sql = "INSERT INTO CRM_HojasRuta_Operarios (" & strcampos & ") VALUES (" & strvalores & ")"

            objFunciones.ExecuteSql(sql)

            ' The expense row and the calendar entry are created only for a real operator;
            ' technician-only assignments stop after the route-sheet insert.
            If objFunciones.QuitarNuloN(slueOperarios.EditValue) > 0 Then
                Dim ID2 As Long
                ID2 = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")

                strvalores = ID2
                strcampos = "numID"

                strvalores = strvalores & "," & nIdEvento
                strcampos = strcampos & ",numIdEvento"

                strvalores = strvalores & "," & objFunciones.PuntosXComas(CSng(txtImporteDia.EditValue), False)
                strcampos = strcampos & ",numGastos"

                strvalores = strvalores & "," & objFunciones.PuntosXComas(CSng(txtDietas.EditValue), False)
                strcampos = strcampos & ",numDietas"

                If objFunciones.QuitarNuloN(slueOperarios.EditValue) > 0 Then
                    strvalores = strvalores & "," & objFunciones.QuitarNuloN(slueOperarios.EditValue)
                Else
                    strvalores = strvalores & "," & "0"
                End If

                strcampos = strcampos & ",numCdOperario"

                ' The expense concept is the technician lookup's display text, quote-doubled.
                strvalores = strvalores & ",'" & Replace(slueTecnicos.Text, "'", "''") & "'"
                strcampos = strcampos & ",strConcepto"

                strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(txtObservaciones.Text) & "'"
                strcampos = strcampos & ",strNotas"

                strvalores = strvalores & ",'" & Replace(strNumHojaRuta, "'", "''") & "'"
                strcampos = strcampos & ", strNumHojaRuta"

                strvalores = strvalores & ",'" & Format(fDia, "dd/MM/yyyy") & "'"
                strcampos = strcampos & ",fDiaEvento"

                strvalores = strvalores & "," & ID
                strcampos = strcampos & ",numIdHROperario"

                sql = "INSERT INTO CRM_GastosEvento (" & strcampos & ") VALUES (" & strvalores & ")"

                objFunciones.ExecuteSql(sql)


                'INSERTAMOS EN EL CALENDARIO
                Dim ID3 As Integer
                ' The calendar row takes its ID from Contador, not from ContadorPorMaximo as the
                ' two inserts above do.
                ID3 = objFunciones.Contador("CalendarioGeneral", "A")

                strvalores = ID3
                strcampos = "numId"

                strvalores = strvalores & "," & objFunciones.QuitarNuloN(slueOperarios.EditValue)
                strcampos = strcampos & ",numCdOperario"

                ' Here fDia is concatenated directly, so it uses VB's default Date-to-String
                ' conversion rather than the explicit day/month/year format used elsewhere. Start
                ' and end are the same day.
                strvalores = strvalores & ",'" & fDia & "'"
                strcampos = strcampos & ",fFechaIni"

                strvalores = strvalores & ",'" & fDia & "'"
                strcampos = strcampos & ",fFechaFin"

                strvalores = strvalores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtOperario.Text)) & "'"
                strcampos = strcampos & ",strTitulo"

                ' The event name comes from sNombreEvento, and a space is kept inside the closing
                ' quote.
                strvalores = strvalores & ",'" & Replace(objFunciones.QuitarNulo(sNombreEvento), "'", "''") & " '"
                strcampos = strcampos & ",strDescripcion"

                strvalores = strvalores & "," & 1
                strcampos = strcampos & ",bTodoDiaCalendario"

                strvalores = strvalores & ",'" & "OPERARIO EVENTO" & "'"
                strcampos = strcampos & ",sTipoCita"

                strvalores = strvalores & "," & -7278960
                strcampos = strcampos & ",nColor"

                strvalores = strvalores & "," & -16777216
                strcampos = strcampos & ",nColorF"

                ' The route-sheet operator ID is stored here as quoted text, which ties the
                ' calendar entry to that row.
                strvalores = strvalores & ",'" & ID & "'"
                strcampos = strcampos & ",nIdDocumento"


                sql = "INSERT INTO CalendarioGeneral (" & strcampos & ") VALUES (" & strvalores & ")"

                objFunciones.ExecuteSql(sql)

            End If

        End If


    End Sub

End Class
