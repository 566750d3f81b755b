' Enlace con Google Calendar: calendarios y citas del usuario (sobre stubs/Google, que los guarda en local).
Imports Google.Apis
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services

Public Class clsGestionCalendarioGoogle

    ' Cita que se escribe o borra: los datos que la aplicación rellena antes de EscribirCalendario.
    Public Class Cita
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String
        Public Property Description As String
        Public Property AllDay As Boolean
        Public ReadOnly Property CustomFields As New Dictionary(Of String, Object)
    End Class

    ' El combo del formulario principal que lista los calendarios; su Text es el calendario de trabajo.
    Public cboCalendarioSeleccionado As New ComboBox
    Public apt As Cita

    Public Sub ConectarGoogleCalendario()
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub
        credential1 = AutorizarUsuarioLocal({"calendar"})
        CalendarService1 = New CalendarService(New BaseClientService.Initializer With {.HttpClientInitializer = credential1, .ApplicationName = Application.ProductName})
        cboCalendarioSeleccionado.Items.Clear()
        For Each entrada As CalendarListEntry In CalendarService1.CalendarList.List().Execute().Items
            cboCalendarioSeleccionado.Items.Add(entrada.Summary)
        Next
    End Sub

    Public Sub CreateApt()
        apt = New Cita
    End Sub

    ' nColor > 0 es el ColorId de la cita. Con CustomFields("eventId") se modifica esa cita; si no, se crea y
    ' su Id queda en strIdNuevoEvento.
    Public Sub EscribirCalendario(cita As Cita, nColor As Integer)
        Dim evento As New [Event] With {.Summary = cita.Subject, .Description = cita.Description,
                                        .Start = FechaEvento(cita.Start, cita.AllDay), .End = FechaEvento(cita.End, cita.AllDay)}
        If nColor > 0 Then evento.ColorId = CStr(nColor)
        Dim sIdCalendario As String = IdCalendario(True)
        Dim oIdEvento As Object = Nothing
        If cita.CustomFields.TryGetValue("eventId", oIdEvento) AndAlso CStr(oIdEvento) <> "" Then
            CalendarService1.Events.Update(evento, sIdCalendario, CStr(oIdEvento)).Execute()
        Else
            strIdNuevoEvento = CalendarService1.Events.Insert(evento, sIdCalendario).Execute().Id
        End If
    End Sub

    ' Una cita que ya no está en el calendario no da error.
    Public Sub EliminarCalendario(cita As Cita, sIdEvento As String)
        Dim sIdCalendario As String = IdCalendario(False)
        If sIdCalendario = "" Then Exit Sub
        If CalendarService1.Events.List(sIdCalendario).Execute().Items.Any(Function(ev) ev.Id = sIdEvento) Then
            CalendarService1.Events.Delete(sIdCalendario, sIdEvento).Execute()
        End If
    End Sub

    Private Function FechaEvento(fecFecha As Date, bTodoElDia As Boolean) As EventDateTime
        If bTodoElDia Then Return New EventDateTime With {.Date = fecFecha.ToString("yyyy-MM-dd")}
        Return New EventDateTime With {.DateTime = fecFecha}
    End Function

    ' Id del calendario cuyo nombre es cboCalendarioSeleccionado.Text (queda en calendarEntry1); con bCrear,
    ' si no existe se crea.
    Private Function IdCalendario(bCrear As Boolean) As String
        If CalendarService1 Is Nothing Then ConectarGoogleCalendario()
        If CalendarService1 Is Nothing Then Return ""
        Dim sNombre As String = cboCalendarioSeleccionado.Text
        calendarEntry1 = CalendarService1.CalendarList.List().Execute().Items.FirstOrDefault(Function(c) String.Equals(c.Summary, sNombre, StringComparison.OrdinalIgnoreCase))
        If calendarEntry1 Is Nothing AndAlso bCrear Then
            Dim cal As Data.Calendar = CalendarService1.Calendars.Insert(New Data.Calendar With {.Summary = sNombre}).Execute()
            calendarEntry1 = New CalendarListEntry With {.Id = cal.Id, .Summary = cal.Summary}
            cboCalendarioSeleccionado.Items.Add(sNombre)
        End If
        Return If(calendarEntry1 Is Nothing, "", calendarEntry1.Id)
    End Function

End Class
