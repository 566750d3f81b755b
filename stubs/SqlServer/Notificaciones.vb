' Stand-in for SQL Server: the Service Broker queues and query notifications that SqlDependency uses.
' SqlDependency.Start makes a queue; a query sent with a notification request subscribes to the tables
' it reads; a committed change to one of them puts one message for that subscription in its queue,
' where the listener's WAITFOR(RECEIVE ...) takes it. A subscription fires once and is then spent.
Imports System.Security
Imports System.Text.RegularExpressions
Imports System.Threading

Public Class Notificaciones
    Private Class Suscripcion
        Public strId As String, strCola As String, lTablas As HashSet(Of String)
    End Class

    Private Shared ReadOnly dicColas As New Dictionary(Of String, Queue(Of String))(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly lSuscripciones As New List(Of Suscripcion)
    Private Shared ReadOnly oCerrojo As New Object

    Public Shared Sub CrearCola(strCola As String)
        SyncLock oCerrojo
            If Not dicColas.ContainsKey(strCola) Then dicColas(strCola) = New Queue(Of String)
        End SyncLock
    End Sub

    Public Shared Sub BorrarCola(strCola As String)
        SyncLock oCerrojo
            dicColas.Remove(strCola)
            lSuscripciones.RemoveAll(Function(s) s.strCola.Equals(strCola, StringComparison.OrdinalIgnoreCase))
            Monitor.PulseAll(oCerrojo)
        End SyncLock
    End Sub

    ' strOpciones is the request's Service="<queue>";Local Database="<db>".
    Public Shared Sub Suscribir(strId As String, strOpciones As String, lTablas As IEnumerable(Of String))
        Dim m = Regex.Match(strOpciones, "service=""?([^"";]+)", RegexOptions.IgnoreCase)
        If Not m.Success Then Return
        SyncLock oCerrojo
            lSuscripciones.Add(New Suscripcion With {.strId = strId, .strCola = m.Groups(1).Value, .lTablas = New HashSet(Of String)(lTablas, StringComparer.OrdinalIgnoreCase)})
        End SyncLock
    End Sub

    ' dicCambios: each table written by a committed transaction, with insert, update or delete.
    Public Shared Sub Cambios(dicCambios As Dictionary(Of String, String))
        SyncLock oCerrojo
            For Each s In lSuscripciones.Where(Function(x) x.lTablas.Overlaps(dicCambios.Keys)).ToList()
                lSuscripciones.Remove(s)
                Dim q As Queue(Of String) = Nothing
                If Not dicColas.TryGetValue(s.strCola, q) Then Continue For
                q.Enqueue("<qn:QueryNotification xmlns:qn=""http://schemas.microsoft.com/SQL/Notifications/QueryNotification"" type=""change"" source=""data"" info=""" &
                          dicCambios(s.lTablas.First(Function(t) dicCambios.ContainsKey(t))) & """><qn:Message>" & SecurityElement.Escape(s.strId) & "</qn:Message></qn:QueryNotification>")
            Next
            Monitor.PulseAll(oCerrojo)
        End SyncLock
    End Sub

    ' The next message of the queue, waiting up to numMs for one; Nothing when none came.
    Public Shared Function Recibir(strCola As String, numMs As Integer) As String
        Dim numFin = Environment.TickCount64 + numMs
        SyncLock oCerrojo
            Do
                Dim q As Queue(Of String) = Nothing
                If Not dicColas.TryGetValue(strCola, q) Then Throw New ErrorTsql(208, 16, "Invalid object name '" & strCola & "'.")
                If q.Count > 0 Then Return q.Dequeue()
                Dim numResto = numFin - Environment.TickCount64
                If numResto <= 0 Then Return Nothing
                Monitor.Wait(oCerrojo, CInt(numResto))
            Loop
        End SyncLock
    End Function
End Class
