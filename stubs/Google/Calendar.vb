' Stand-in for Google Calendar v3 (not served here): calendars and their events kept in
' Calendarios.xml of the local folder (see AlmacenLocal).
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services

Namespace Google.Apis.Calendar.v3.Data

    Public Class CalendarListEntry
        Public Property Id As String
        Public Property Summary As String
    End Class

    Public Class CalendarList
        Public Property Items As IList(Of CalendarListEntry)
    End Class

    Public Class Calendar
        Public Property Id As String
        Public Property Summary As String
    End Class

    Public Class EventDateTime
        ' yyyy-MM-dd for an all-day event, otherwise DateTime.
        Public Property [Date] As String
        Public Property DateTime As Date?
    End Class

    Public Class [Event]
        Public Property Id As String
        Public Property Summary As String
        Public Property Description As String
        Public Property ColorId As String
        Public Property Start As EventDateTime
        Public Property [End] As EventDateTime
    End Class

    Public Class Events
        Public Property Items As IList(Of [Event])
    End Class

End Namespace

Namespace Google.Apis.Calendar.v3

    Public Class CalendarioGuardado
        Public Property Id As String
        Public Property Summary As String
        Public Property Eventos As New List(Of [Event])
    End Class

    Public Class CalendariosGuardados
        Public Property Calendarios As New List(Of CalendarioGuardado)

        Friend Shared Function Cambiar(Of T)(fnCambio As Func(Of CalendariosGuardados, T)) As T
            Dim datos As CalendariosGuardados = Leer(Of CalendariosGuardados)("Calendarios.xml")
            Dim resultado As T = fnCambio(datos)
            Guardar("Calendarios.xml", datos)
            Return resultado
        End Function

        Friend Function Calendario(sIdCalendario As String) As CalendarioGuardado
            Dim cal As CalendarioGuardado = Calendarios.Find(Function(c) c.Id = sIdCalendario)
            ' A missing calendar throws InvalidOperationException here; the Google client library
            ' throws GoogleApiException carrying the server's not-found error.
            If cal Is Nothing Then Throw New InvalidOperationException("Calendar not found: " & sIdCalendario)
            Return cal
        End Function
    End Class

    Public Class CalendarService
        Public ReadOnly Property ApplicationName As String
        Public ReadOnly Property CalendarList As New CalendarListResource
        Public ReadOnly Property Calendars As New CalendarsResource
        Public ReadOnly Property Events As New EventsResource

        Public Sub New(initializer As BaseClientService.Initializer)
            ' Only ApplicationName is taken from the initializer; its credential goes unused here,
            ' while the library signs every request with it.
            ApplicationName = initializer.ApplicationName
        End Sub
    End Class

    Public Class CalendarListResource
        Public Function List() As PeticionLocal(Of CalendarList)
            Return New PeticionLocal(Of CalendarList)(Function() New CalendarList With {
                .Items = Leer(Of CalendariosGuardados)("Calendarios.xml").Calendarios.Select(Function(c) New CalendarListEntry With {.Id = c.Id, .Summary = c.Summary}).ToList()})
        End Function
    End Class

    Public Class CalendarsResource
        Public Function Insert(body As Data.Calendar) As PeticionLocal(Of Data.Calendar)
            Return New PeticionLocal(Of Data.Calendar)(Function() CalendariosGuardados.Cambiar(
                Function(d)
                    body.Id = NuevoId()
                    d.Calendarios.Add(New CalendarioGuardado With {.Id = body.Id, .Summary = body.Summary})
                    Return body
                End Function))
        End Function
    End Class

    Public Class EventsResource
        Public Function List(calendarId As String) As PeticionLocal(Of Events)
            ' All the calendar's events come in one answer with no page token, and the request
            ' takes no filters such as a time range, unlike the library's Events.List.
            Return New PeticionLocal(Of Events)(Function() New Events With {.Items = Leer(Of CalendariosGuardados)("Calendarios.xml").Calendario(calendarId).Eventos})
        End Function

        Public Function Insert(body As [Event], calendarId As String) As PeticionLocal(Of [Event])
            Return New PeticionLocal(Of [Event])(Function() CalendariosGuardados.Cambiar(
                Function(d)
                    body.Id = NuevoId()
                    d.Calendario(calendarId).Eventos.Add(body)
                    Return body
                End Function))
        End Function

        Public Function Update(body As [Event], calendarId As String, eventId As String) As PeticionLocal(Of [Event])
            Return New PeticionLocal(Of [Event])(Function() CalendariosGuardados.Cambiar(
                Function(d)
                    Dim lista As List(Of [Event]) = d.Calendario(calendarId).Eventos
                    Dim nPos As Integer = lista.FindIndex(Function(ev) ev.Id = eventId)
                    If nPos < 0 Then Throw New InvalidOperationException("Event not found: " & eventId)
                    body.Id = eventId
                    lista(nPos) = body
                    Return body
                End Function))
        End Function

        Public Function Delete(calendarId As String, eventId As String) As PeticionLocal(Of String)
            Return New PeticionLocal(Of String)(Function() CalendariosGuardados.Cambiar(
                Function(d)
                    If d.Calendario(calendarId).Eventos.RemoveAll(Function(ev) ev.Id = eventId) = 0 Then Throw New InvalidOperationException("Event not found: " & eventId)
                    Return ""
                End Function))
        End Function
    End Class

End Namespace
