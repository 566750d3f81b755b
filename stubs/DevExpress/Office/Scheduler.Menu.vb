' Stand-in for DevExpress (area Office): the popup menus of XtraScheduler.SchedulerControl, built on Utils.Menu and shown
' on right click; PopupMenuShowing and PreparePopupMenu are raised for the menu and each submenu.
Imports DevExpress.Utils.Menu

Namespace DevExpress.XtraScheduler
    Public Enum SchedulerMenuItemId
        DefaultMenu
        AppointmentMenu
        MoreCommands
        CustomizeStatus
        OpenAppointment
        NewAppointment
        NewAllDayEvent
        NewEvent
        NewRecurringAppointment
        NewRecurringEvent
        CopyAppointment
        GotoToday
        GotoDate
    End Enum
    Public Class SchedulerMenuItem
        Inherits DXMenuItem
        Public Property Id As SchedulerMenuItemId
        Public Sub New(ByVal texto As String, ByVal clave As SchedulerMenuItemId, ByVal accion As EventHandler)
            MyBase.New(texto, accion)
            Id = clave
        End Sub
    End Class
    Public Class SchedulerPopupMenu
        Inherits DXPopupMenu
        Public Property Id As SchedulerMenuItemId
        Public Sub New(ByVal clave As SchedulerMenuItemId, Optional ByVal texto As String = "")
            Id = clave : Caption = texto
        End Sub
        Public Function GetPopupMenuById(ByVal clave As SchedulerMenuItemId) As SchedulerPopupMenu
            If Id = clave Then Return Me
            For Each m In Items.OfType(Of SchedulerPopupMenu)()
                Dim r = m.GetPopupMenuById(clave)
                If r IsNot Nothing Then Return r
            Next
            Return Nothing
        End Function
        Public Function GetMenuItemById(ByVal clave As SchedulerMenuItemId) As DXMenuItem
            Dim r As DXMenuItem = Items.OfType(Of SchedulerMenuItem)().FirstOrDefault(Function(i) i.Id = clave)
            If r IsNot Nothing Then Return r
            Return Items.OfType(Of SchedulerPopupMenu)().Select(Function(m) If(m.Id = clave, m, m.GetMenuItemById(clave))).FirstOrDefault(Function(i) i IsNot Nothing)
        End Function
        Public Function RemoveMenuItem(ByVal clave As SchedulerMenuItemId) As Boolean
            Dim i = GetMenuItemById(clave)
            If i Is Nothing Then Return False
            For Each m In {Me}.Concat(Items.OfType(Of SchedulerPopupMenu)())
                If m.Items.Contains(i) Then m.Items.Remove(i) : Return True
            Next
            Return False
        End Function
    End Class
    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Property Menu As SchedulerPopupMenu
        Public Sub New(ByVal m As SchedulerPopupMenu)
            Menu = m
        End Sub
    End Class
    Public Delegate Sub PopupMenuShowingEventHandler(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)
    Public Class PreparePopupMenuEventArgs
        Inherits PopupMenuShowingEventArgs
        Public Sub New(ByVal m As SchedulerPopupMenu)
            MyBase.New(m)
        End Sub
    End Class
    Public Delegate Sub PreparePopupMenuEventHandler(ByVal sender As Object, ByVal e As PreparePopupMenuEventArgs)

    Partial Public Class SchedulerControl
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event PreparePopupMenu As PreparePopupMenuEventHandler
        Private Sub IniciarMenu()
            AddHandler lista.MouseUp, AddressOf Lista_MouseUp
        End Sub
        Private Function DiaElegido() As Date
            If lista.SelectedItems.Count = 0 Then Return fInicio
            Dim t = lista.SelectedItems(0).Tag
            Return If(TypeOf t Is Appointment, CType(t, Appointment).Start.Date, CDate(t))
        End Function
        Private Sub NuevaCita(ByVal todoElDia As Boolean)
            Dim d = DiaElegido()
            ' A timed appointment always runs from 9:00 to 10:00 on the chosen day, and an all-day
            ' one runs from that day's midnight to the next; DevExpress takes both ends from the
            ' selected time cells instead.
            Dim apt As New Appointment With {.Start = If(todoElDia, d, d.AddHours(9)), .End = If(todoElDia, d.AddDays(1), d.AddHours(10)), .AllDay = todoElDia}
            almacen?.Appointments.CreateCustomFields(apt)
            ShowEditAppointmentForm(apt)
        End Sub
        Private Sub Avisar(ByVal m As SchedulerPopupMenu)
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(m))
            RaiseEvent PreparePopupMenu(Me, New PreparePopupMenuEventArgs(m))
            For Each s In m.Items.OfType(Of SchedulerPopupMenu)().ToList()
                Avisar(s)
            Next
        End Sub
        Private Sub Lista_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim it = lista.GetItemAt(e.X, e.Y)
            If it IsNot Nothing AndAlso Not it.Selected Then lista.SelectedItems.Clear() : it.Selected = True
            Dim m As SchedulerPopupMenu
            ' This Estado submenu stays empty unless a handler fills it, whereas DevExpress lists
            ' the available appointment statuses in it.
            Dim estado As New SchedulerPopupMenu(SchedulerMenuItemId.CustomizeStatus, "Estado")
            If it IsNot Nothing AndAlso TypeOf it.Tag Is Appointment Then
                m = New SchedulerPopupMenu(SchedulerMenuItemId.AppointmentMenu)
                m.Items.Add(New SchedulerMenuItem("&Abrir", SchedulerMenuItemId.OpenAppointment, Sub() ShowEditAppointmentForm(CType(it.Tag, Appointment))))
                m.Items.Add(estado)
                m.Items.Add(New SchedulerPopupMenu(SchedulerMenuItemId.MoreCommands, "Más comandos"))
            Else
                m = New SchedulerPopupMenu(SchedulerMenuItemId.DefaultMenu)
                m.Items.Add(New SchedulerMenuItem("&Nueva cita", SchedulerMenuItemId.NewAppointment, Sub() NuevaCita(False)))
                m.Items.Add(New SchedulerMenuItem("Nuevo &evento de día completo", SchedulerMenuItemId.NewAllDayEvent, Sub() NuevaCita(True)))
                m.Items.Add(New SchedulerMenuItem("Nuevo evento", SchedulerMenuItemId.NewEvent, Sub() NuevaCita(True)))
                ' "Nuevo evento periódico" builds the same all-day appointment as "Nuevo evento de
                ' día completo" and sets no recurrence, unlike DevExpress's NewRecurringEvent
                ' command.
                m.Items.Add(New SchedulerMenuItem("Nuevo evento periódico", SchedulerMenuItemId.NewRecurringEvent, Sub() NuevaCita(True)))
                                m.Items.Add(New SchedulerMenuItem("Ir a &hoy", SchedulerMenuItemId.GotoToday, Sub() Start = Today))
                m.Items.Add(New SchedulerMenuItem("Ir a fecha", SchedulerMenuItemId.GotoDate, Sub() Start = DiaElegido()))
                m.Items.Add(estado)
            End If
            Avisar(m)
            If m.Visible Then m.ShowPopup(lista, e.Location)
        End Sub
    End Class
End Namespace
