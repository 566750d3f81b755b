' Turns CRM events into Google Calendar entries and removes them, working through the shared
' objGoogleCalendario object. Each call first sets the calendar name in cboCalendarioSeleccionado,
' then calls CreateApt to get a fresh apt, fills apt, and finally calls EscribirCalendario or
' EliminarCalendario. Both methods stop early when the user's GoogleCalendario setting is off or
' no calendar name is set. After a write, strIdNuevoEvento is copied into
' CRM_Eventos.strIdEventoCalendario when it is non-empty, and then cleared.
Imports System.Data.SqlClient
Imports System.Globalization

Module modElimiCrearAptGoogleCalen
    '//APOINTMENTS
    Public Sub EliminarEventoGoogle(sCalendario As String, sIdEvento As String)
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub
        If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then Exit Sub

        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            objGoogleCalendario.cboCalendarioSeleccionado.Text = sCalendario

            '//Eliminamos Evento del calendario de google
            objGoogleCalendario.CreateApt()
            ' The event id goes into apt's eventId custom field and is also passed to
            ' EliminarCalendario, on a freshly created apt.
            objGoogleCalendario.apt.CustomFields("eventId") = sIdEvento
            objGoogleCalendario.EliminarCalendario(objGoogleCalendario.apt, sIdEvento)
        End If

    End Sub
    ''' <summary>
    ''' Reads one CRM_Eventos row by numID and builds one all-day appointment from it. The
    ''' description lists transport days, staff days, the materials of each linked budget and the
    ''' event data. Nothing happens when no row matches.
    ''' </summary>
    Public Sub CrearEventoGoogle(nIdEvento As Long)
        Dim sqlStr As String
        Dim dtblEventos As DataTable
        Dim drowEvento As DataRow

        sqlStr = "SELECT CRM_Eventos.IdEtapa, CRM_Eventos.numIdUsuario, CRM_Eventos.nCdEvento, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.strNombreCliente, 
                CRM_Eventos.fFechaEventoFin, Eventos.sNombreEvento, CRM_Eventos.sContacto, ConfiguracionUsuarios.strUsuario, CRM_Eventos.nCdCliente, Clientes.strNombre AS Cliente, 
                CRM_Eventos.strObserva FROM CRM_Eventos INNER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente LEFT OUTER JOIN ConfiguracionUsuarios ON CRM_Eventos.numIdUsuario = ConfiguracionUsuarios.numIdUsuario LEFT OUTER JOIN Eventos ON CRM_Eventos.nCdEvento = Eventos.nCdEvento WHERE numID=" & nIdEvento
        dtblEventos = objFunciones.LlenarDataTable(sqlStr)

        If dtblEventos.Rows.Count > 0 Then
            drowEvento = dtblEventos.Rows(0)

            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = CStr(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", drowEvento("IdEtapa"), 0, 1, ""))
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", drowEvento("nCdEvento"), 0, 1, "")
            End If

            If objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub
            If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then Exit Sub

            '//Crear Evento en Google Calendar
            objGoogleCalendario.CreateApt()

            Dim sDescripcion As String
            Dim drowHRTrans As DataRow
            Dim dtblHRTrans As DataTable


            '//Datos Transporte
            sqlStr = "SELECT numID, strNumHojaRuta, fDia, strMatricula, strTipo, nIdEvento, strHoraIni, strHoraFin, strMarca, strHorario, strIdEventoCalendario, numImporteVehiculo, strNotas FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento =" & nIdEvento & " ORDER BY fDia"
            dtblHRTrans = objFunciones.LlenarDataTable(sqlStr)

            ' When there are no transport rows, sDescripcion stays Nothing. VB string
            ' concatenation treats Nothing as an empty string, so the later appends still work.
            If dtblHRTrans.Rows.Count > 0 Then
                sDescripcion = "Transporte: " & vbCrLf
                drowHRTrans = dtblHRTrans.Rows(0)

                For Each drowHRTrans In dtblHRTrans.Rows
                    ' Adds one line per vehicle row, in fDia order. A line for Notas follows only
                    ' when strNotas is neither null nor empty.
                    sDescripcion = sDescripcion & "Día: " & drowHRTrans("fDia") & " " & drowHRTrans("strHorario") & " " & drowHRTrans("strHoraIni") & " - " & drowHRTrans("strHoraFin") & " " & drowHRTrans("strTipo") & " " & drowHRTrans("strMarca") & " Matrícula: " & drowHRTrans("strMatricula") & vbCrLf

                    If objFunciones.QuitarNulo(drowHRTrans("strNotas")) <> "" Then
                        sDescripcion = sDescripcion & "Notas: " & objFunciones.QuitarNulo(drowHRTrans("strNotas")) & vbCrLf
                    End If
                Next
            End If

            '//Datos Personal
            Dim drowHRPers As DataRow
            Dim dtblHRPers As DataTable

            sqlStr = "SELECT strNomOperario, fecFechaDia, numImporteDia, strObservaciones FROM CRM_HojasRuta_Operarios WHERE numIdEvento =" & nIdEvento & " ORDER BY fecFechaDia, strNomOperario"
            dtblHRPers = objFunciones.LlenarDataTable(sqlStr)

            If dtblHRPers.Rows.Count > 0 Then
                sDescripcion = sDescripcion & "Personal: " & vbCrLf
                drowHRPers = dtblHRPers.Rows(0)

                For Each drowHRPers In dtblHRPers.Rows
                    ' Staff lines are sorted by day and then by name, and show the date as
                    ' dd/MM/yyyy.
                    sDescripcion = sDescripcion & "Día: " & Format(drowHRPers("fecFechaDia"), "dd/MM/yyyy") & " " & drowHRPers("strNomOperario") & vbCrLf
                Next
            End If

            '//Datos Presupuestos asociado
            Dim drowPresup As DataRow
            Dim dtblPresup As DataTable
            Dim drowMatePres As DataRow
            Dim dtblMatePres As DataTable

            sqlStr = "SELECT strNumPresupuesto, strEstado FROM PreClientes WHERE numIdEvento =" & nIdEvento & " ORDER BY strNumPresupuesto"
            dtblPresup = objFunciones.LlenarDataTable(sqlStr)

            If dtblPresup.Rows.Count > 0 Then
                For Each drowPresup In dtblPresup.Rows
                    ' For each budget, a line break goes before the whole text gathered so far,
                    ' then the budget header is appended with its state in upper case.
                    sDescripcion = vbCrLf & sDescripcion & vbCrLf & "Material Presupueto Nº " & drowPresup("strNumPresupuesto") & "  (" & UCase(drowPresup("strEstado")) & ")" & vbCrLf

                    ' Materials are matched by budget number, with quotes doubled inside the
                    ' literal.
                    sqlStr = "SELECT numCantidad, strDescripcion FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(drowPresup("strNumPresupuesto").ToString(), "'", "''") & "'"
                    dtblMatePres = objFunciones.LlenarDataTable(sqlStr)

                    If dtblMatePres.Rows.Count > 0 Then
                        For Each drowMatePres In dtblMatePres.Rows
                            sDescripcion = sDescripcion & "Cantidad: " & drowMatePres("numCantidad") & " " & drowMatePres("strDescripcion") & vbCrLf
                        Next
                    End If
                Next
            End If

            ' Start is sent as "dd/MM/yyyy HH:mm:ss" text, not as a Date.
            objGoogleCalendario.apt.Start = CStr(Format(drowEvento("fFechaEvento"), "dd/MM/yyyy") & " " & Format(drowEvento("fFechaEvento"), "HH:mm:ss"))
            ' For a multi-day event, End is moved one day after fFechaEventoFin and keeps its
            ' time. An event ending on the 5th at 18:00 gets End on the 6th at 18:00:00. AllDay is
            ' set just below.
            If drowEvento("fFechaEvento") <> drowEvento("fFechaEventoFin") Then
                Dim datFechaFin As Date = drowEvento("fFechaEventoFin")
                objGoogleCalendario.apt.End = CStr(Format(datFechaFin.AddDays(1), "dd/MM/yyyy") & " " & Format(datFechaFin, "HH:mm:ss"))
            Else
                objGoogleCalendario.apt.End = CStr(Format(drowEvento("fFechaEventoFin"), "dd/MM/yyyy") & " " & Format(drowEvento("fFechaEventoFin"), "HH:mm:ss"))
            End If

            ' The subject uses the client name stored on the event, while "Cliente" in the
            ' description comes from the joined Clientes row.
            objGoogleCalendario.apt.Subject = CStr(drowEvento("strNombreCliente"))
            sDescripcion = sDescripcion & vbCrLf & "Cliente: " & drowEvento("Cliente") & vbCrLf & " -Evento: " & drowEvento("sNombreEvento") & vbCrLf & " -Lugar: " & drowEvento("sLugar") & vbCrLf & " -Usuario: " & drowEvento("strUsuario") & vbCrLf & " -Solicitado por: " & drowEvento("sContacto") & vbCrLf & " -Observaciones: " & drowEvento("strObserva")
            objGoogleCalendario.apt.Description = sDescripcion
            objGoogleCalendario.apt.AllDay = True

            objGoogleCalendario.EscribirCalendario(objGoogleCalendario.apt, 0)

            If strIdNuevoEvento <> "" Then
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strIdEventoCalendario='" & Replace(strIdNuevoEvento, "'", "''") & "' WHERE numID=" & nIdEvento)
            End If

            ' Clearing the id here stops a later call from writing a stale id into another event.
            strIdNuevoEvento = ""

        End If

    End Sub
End Module
