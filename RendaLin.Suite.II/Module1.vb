' Holds module-wide Google Calendar state that any code in the project can read or overwrite: a
' service, a calendar list entry, a user credential, and three event ID strings.
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data

Module Module1

    Public CalendarService1 As CalendarService
    Public calendarEntry1 As CalendarListEntry
    Public credential1 As UserCredential
    Public strIdNuevoEvento As String
    Public strIdEventoTransporte As String
    Public strIdEventoHR As String

End Module
