' Stand-in for DevExpress (area Office): DevExpress.XtraScheduler. The storage keeps the appointments it reads from its
' DataSource through the mappings; SchedulerControl lists them day by day for the active view's dates and raises the
' events the forms handle (view info, flyout, edit form, popup menus). DateNavigator is a plain month calendar.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraScheduler
    Public Enum SchedulerViewType
        Day
        Week
        Month
        Timeline
        WorkWeek
        FullWeek
        Gantt
        Agenda
        Year
    End Enum
    Public Enum SchedulerGroupType
        None
        [Date]
        Resource
    End Enum
    Public Enum FirstDayOfWeek
        SystemDefault
        Sunday
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
        Saturday
    End Enum
    Public Enum AppointmentType
        Normal
        Pattern
        Occurrence
        ChangedOccurrence
        DeletedOccurrence
    End Enum

    Public Class CustomFieldCollection
        Private ReadOnly lista As New List(Of KeyValuePair(Of String, Object))
        Private Function Indice(ByVal nombre As String) As Integer
            Return lista.FindIndex(Function(p) String.Equals(p.Key, nombre, StringComparison.OrdinalIgnoreCase))
        End Function
        Default Public Property Item(ByVal nombre As String) As Object
            Get
                Dim i = Indice(nombre)
                Return If(i < 0, Nothing, lista(i).Value)
            End Get
            Set(value As Object)
                Dim i = Indice(nombre)
                If i < 0 Then lista.Add(New KeyValuePair(Of String, Object)(nombre, value)) Else lista(i) = New KeyValuePair(Of String, Object)(nombre, value)
            End Set
        End Property
        Default Public Property Item(ByVal i As Integer) As Object
            Get
                Return lista(i).Value
            End Get
            Set(value As Object)
                lista(i) = New KeyValuePair(Of String, Object)(lista(i).Key, value)
            End Set
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return lista.Count
            End Get
        End Property
        Friend ReadOnly Property Nombres As IEnumerable(Of String)
            Get
                Return lista.Select(Function(p) p.Key)
            End Get
        End Property
    End Class

    Public Class Appointment
        Public Property Id As Object
        Public Property Type As AppointmentType
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String = ""
        Public Property Location As String = ""
        Public Property Description As String = ""
        Public Property AllDay As Boolean
        Public ReadOnly Property CustomFields As New CustomFieldCollection
    End Class

    Public Class AppointmentCustomFieldMapping
        Public Property Name As String
        Public Property Member As String
        Public Sub New()
        End Sub
        Public Sub New(ByVal nombre As String, ByVal campo As String)
            Name = nombre : Member = campo
        End Sub
    End Class

    Public Class AppointmentMappingInfo
        Public Property AppointmentId As String = ""
        Public Property Start As String = ""
        Public Property [End] As String = ""
        Public Property Subject As String = ""
        Public Property Location As String = ""
        Public Property Description As String = ""
    End Class

    ' Citas: se leen de DataSource con Mappings y CustomFieldMappings; Filter usa la sintaxis de DataView
    Public Class AppointmentStorage
        Private oOrigen As Object, sFiltro As String = ""
        Private ReadOnly todas As New List(Of Appointment), visibles As New List(Of Appointment)
        Friend Event Cambiado As EventHandler
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New DXCollection(Of AppointmentCustomFieldMapping)
        ''' <summary>
        ''' The storage here only reads DataSource and never writes appointments, ids or custom
        ''' fields back to it, so this flag has no effect. The real storage posts changes made
        ''' through it to the data source.
        ''' </summary>
        Public Property CommitIdToDataSource As Boolean = True
        ''' <summary>
        ''' The list is read once, when DataSource is assigned. Rows added to it or changed later
        ''' are not seen until the property is set again, whereas the real storage follows the
        ''' list's change notifications.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return oOrigen
            End Get
            Set(value As Object)
                oOrigen = value
                Cargar()
            End Set
        End Property
        ''' <summary>
        ''' The string goes to DataTable.Select, so it follows DataView expression syntax over the
        ''' columns Subject, Location, Description, Start, End and the custom field names. The real
        ''' storage reads its own criteria language, so an expression that is valid in only one of
        ''' the two behaves differently.
        ''' </summary>
        Public Property Filter As String
            Get
                Return sFiltro
            End Get
            Set(value As String)
                sFiltro = If(value, "")
                Filtrar()
            End Set
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return visibles.Count
            End Get
        End Property
        Public ReadOnly Property Items As IList(Of Appointment)
            Get
                Return visibles.AsReadOnly()
            End Get
        End Property
        Public Sub CreateCustomFields(ByVal apt As Appointment)
            For Each m In CustomFieldMappings
                If Not apt.CustomFields.Nombres.Contains(m.Name) Then apt.CustomFields(m.Name) = Nothing
            Next
        End Sub
        Private Sub Cargar()
            todas.Clear()
            Dim lista = TryCast(If(oOrigen Is Nothing, Nothing, ListBindingHelper.GetList(oOrigen, "")), IList)
            If lista IsNot Nothing Then
                Dim props = ListBindingHelper.GetListItemProperties(lista)
                Dim leer = Function(fila As Object, campo As String) As Object
                               If String.IsNullOrEmpty(campo) Then Return Nothing
                               Dim pd = props.Find(campo, True)
                               Dim v = If(pd Is Nothing, Nothing, pd.GetValue(fila))
                               Return If(IsDBNull(v), Nothing, v)
                           End Function
                For Each fila In lista
                    Dim apt As New Appointment With {.Id = leer(fila, Mappings.AppointmentId)}
                    Dim fIni = leer(fila, Mappings.Start), fFin = leer(fila, Mappings.End)
                    apt.Start = If(fIni Is Nothing, Date.MinValue, CDate(fIni))
                    apt.End = If(fFin Is Nothing, apt.Start.AddHours(1), CDate(fFin))
                    apt.Subject = Convert.ToString(leer(fila, Mappings.Subject))
                    apt.Location = Convert.ToString(leer(fila, Mappings.Location))
                    apt.Description = Convert.ToString(leer(fila, Mappings.Description))
                                        For Each m In CustomFieldMappings
                        apt.CustomFields(m.Name) = leer(fila, m.Member)
                    Next
                    todas.Add(apt)
                Next
            End If
            Filtrar()
        End Sub
        ' El filtro se evalúa sobre una tabla con los campos propios de cada cita
        Private Sub Filtrar()
            visibles.Clear()
            If sFiltro.Trim() = "" OrElse todas.Count = 0 Then
                visibles.AddRange(todas)
            Else
                Dim t As New DataTable
                t.Columns.Add("__n", GetType(Integer))
                For Each nombre In New String() {"Subject", "Location", "Description"}
                    t.Columns.Add(nombre, GetType(String))
                Next
                t.Columns.Add("Start", GetType(Date)) : t.Columns.Add("End", GetType(Date))
                For Each nombre In todas.SelectMany(Function(a) a.CustomFields.Nombres).Distinct(StringComparer.OrdinalIgnoreCase)
                    Dim n = nombre
                    Dim muestra = todas.Select(Function(a) a.CustomFields(n)).FirstOrDefault(Function(v) v IsNot Nothing)
                    If Not t.Columns.Contains(n) Then t.Columns.Add(n, If(muestra Is Nothing, GetType(String), muestra.GetType()))
                Next
                For i = 0 To todas.Count - 1
                    Dim a = todas(i), r = t.NewRow()
                    r("__n") = i : r("Subject") = a.Subject : r("Location") = a.Location : r("Description") = a.Description
                    r("Start") = a.Start : r("End") = a.End
                    For Each nombre In a.CustomFields.Nombres
                        If a.CustomFields(nombre) IsNot Nothing Then r(nombre) = a.CustomFields(nombre)
                    Next
                    t.Rows.Add(r)
                Next
                visibles.AddRange(t.Select(sFiltro).Select(Function(r) todas(CInt(r("__n")))))
            End If
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub
    End Class

    Partial Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As New AppointmentStorage
        Friend Event Cambiado As EventHandler
        Public Sub New()
            AddHandler Appointments.Cambiado, Sub(s, e) RaiseEvent Cambiado(Me, e)
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            Me.New()
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        Public Function CreateAppointment(ByVal tipo As AppointmentType, ByVal inicio As Date, ByVal duracion As TimeSpan, ByVal asunto As String) As Appointment
            Return New Appointment With {.Type = tipo, .Start = inicio, .End = inicio + duracion, .Subject = asunto}
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Vistas y opciones: guardan lo que se les pone
    Public Class TimeRuler
    End Class
    Public Class TimeScale
        Public Property Width As Integer = 100
    End Class
    Public Class AppointmentDisplayOptions
        Public Property AppointmentAutoHeight As Boolean
        Public Property StretchAppointments As Boolean
    End Class
    Public Class SchedulerViewBase
        Public Property Enabled As Boolean = True
        Public Property UseOptimizedScrolling As Boolean = True
        Public ReadOnly Property TimeRulers As New DXCollection(Of TimeRuler)
        Public ReadOnly Property AppointmentDisplayOptions As New AppointmentDisplayOptions
        Private ReadOnly escala As New TimeScale
        Public Function GetBaseTimeScale() As TimeScale
            Return escala
        End Function
    End Class
    Public Class DayView : Inherits SchedulerViewBase : End Class
    Public Class WorkWeekView : Inherits SchedulerViewBase : End Class
    Public Class FullWeekView : Inherits SchedulerViewBase : End Class
    Public Class WeekView : Inherits SchedulerViewBase : End Class
    Public Class MonthView : Inherits SchedulerViewBase : End Class
    Public Class TimelineView : Inherits SchedulerViewBase : End Class
    Public Class YearView : Inherits SchedulerViewBase : End Class
    Public Class GanttView : Inherits SchedulerViewBase : End Class
    Public Class AgendaView : Inherits SchedulerViewBase : End Class
    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New DayView
        Public ReadOnly Property WorkWeekView As New WorkWeekView
        Public ReadOnly Property FullWeekView As New FullWeekView With {.Enabled = False}
        Public ReadOnly Property WeekView As New WeekView
        Public ReadOnly Property MonthView As New MonthView
        Public ReadOnly Property TimelineView As New TimelineView
        Public ReadOnly Property YearView As New YearView With {.Enabled = False}
        Public ReadOnly Property GanttView As New GanttView With {.Enabled = False}
        Public ReadOnly Property AgendaView As New AgendaView With {.Enabled = False}
        Public Function Vista(ByVal tipo As SchedulerViewType) As SchedulerViewBase
            Return {CType(DayView, SchedulerViewBase), WeekView, MonthView, TimelineView, WorkWeekView, FullWeekView, GanttView, AgendaView, YearView}(tipo)
        End Function
    End Class
    Public Class NavigationButtonOptions
        Public Property NextCaption As String = ""
        Public Property PrevCaption As String = ""
    End Class
    Public Class SchedulerOptionsView
        Public Property FirstDayOfWeek As FirstDayOfWeek
        Public Property EnableAnimation As Boolean
        Public ReadOnly Property NavigationButtons As New NavigationButtonOptions
    End Class
    Public Class SchedulerOptionsPrint
        Public Property PrintStyle As Printing.SchedulerPrintStyleKind
    End Class
    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class
    Public Class NavigatorButtons
        Public ReadOnly Property Remove As New NavigatorButton
    End Class
    Public Class ResourceNavigator
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    ' Argumentos de los eventos
    Public Class AppointmentViewInfo
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New(ByVal apt As Appointment)
            Appointment = apt
        End Sub
    End Class
    Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits EventArgs
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
        Public Sub New(ByVal info As AppointmentViewInfo)
            ViewInfo = info
        End Sub
    End Class
    Public Delegate Sub AppointmentViewInfoCustomizingEventHandler(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs)
    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property OpenRecurrenceForm As Boolean
        Public Property Handled As Boolean
        Public Sub New(ByVal apt As Appointment)
            Appointment = apt
        End Sub
    End Class
    Public Delegate Sub AppointmentFormEventHandler(ByVal sender As Object, ByVal e As AppointmentFormEventArgs)
    Public Class CustomizeAppointmentFlyoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property Subject As String
        Public Property Location As String
        Public Property Start As Date
        Public Property [End] As Date
        Public Property ShowSubject As Boolean = True
        Public Property ShowLocation As Boolean = True
        Public Property ShowStartDate As Boolean = True
        Public Property ShowEndDate As Boolean = True
        ''' <summary>
        ''' ShowReminder and ShowStatus are kept, but Texto never reads them, since the flyout here
        ''' is a plain tool tip. In the real flyout these hide its reminder and status parts.
        ''' </summary>
        Public Property ShowReminder As Boolean = True
        Public Property ShowStatus As Boolean = True
        Public Sub New(ByVal apt As Appointment)
            Appointment = apt : Subject = apt.Subject : Location = apt.Location : Start = apt.Start : [End] = apt.End
        End Sub
        Friend Function Texto() As String
            Dim l As New List(Of String)
            If ShowSubject Then l.Add(Subject)
            If ShowLocation AndAlso Location <> "" Then l.Add(Location)
            If ShowStartDate Then l.Add(Start.ToString("g"))
            If ShowEndDate Then l.Add([End].ToString("g"))
            Return String.Join(vbNewLine, l)
        End Function
    End Class
    Public Delegate Sub CustomizeAppointmentFlyoutEventHandler(ByVal sender As Object, ByVal e As CustomizeAppointmentFlyoutEventArgs)

    ' Calendario: una fila por día del intervalo de la vista activa y una por cada cita de ese día
    Partial Public Class SchedulerControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private WithEvents almacen As SchedulerStorage
        Private tipoVista As SchedulerViewType = SchedulerViewType.Day
        Private fInicio As Date = Today
        Private ReadOnly lista As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False, .ShowItemToolTips = True}
        Private ReadOnly lblIntervalo As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property OptionsPrint As New SchedulerOptionsPrint
        Public ReadOnly Property PrintStyles As New DXCollection(Of Printing.SchedulerPrintStyle)
        Public ReadOnly Property ResourceNavigator As New ResourceNavigator
        ''' <summary>
        ''' This is only stored; Mostrar always lists appointments day by day with no grouping. In
        ''' the real control this groups the view by date or by resource.
        ''' </summary>
        Public Property GroupType As SchedulerGroupType
        Public Event AppointmentViewInfoCustomizing As AppointmentViewInfoCustomizingEventHandler
        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Public Event CustomizeAppointmentFlyout As CustomizeAppointmentFlyoutEventHandler
        Public Event VisibleIntervalChanged As EventHandler
        Public Sub New()
            lista.Columns.Add("Inicio", 130) : lista.Columns.Add("Fin", 130) : lista.Columns.Add("Asunto", 300) : lista.Columns.Add("Lugar", 200)
            Dim barra As New TableLayoutPanel With {.Dock = DockStyle.Top, .Height = 28, .ColumnCount = 3}
            barra.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 40)) : barra.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100)) : barra.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 40))
            Dim btnAnt As New Button With {.Text = "<", .Dock = DockStyle.Fill}, btnSig As New Button With {.Text = ">", .Dock = DockStyle.Fill}
            AddHandler btnAnt.Click, Sub() Desplazar(-1)
            AddHandler btnSig.Click, Sub() Desplazar(1)
            barra.Controls.Add(btnAnt, 0, 0) : barra.Controls.Add(lblIntervalo, 1, 0) : barra.Controls.Add(btnSig, 2, 0)
            Controls.Add(lista) : Controls.Add(barra)
            AddHandler lista.DoubleClick, AddressOf Lista_DoubleClick
            IniciarMenu()
            AddHandler lista.ItemMouseHover, Sub(s, e) If TypeOf e.Item.Tag Is Appointment Then e.Item.ToolTipText = TextoFlyout(CType(e.Item.Tag, Appointment))
            Size = New Size(400, 300)
        End Sub
        Partial Private Sub IniciarMenu()
        End Sub
        Public Property DataStorage As SchedulerStorage
            Get
                Return almacen
            End Get
            Set(value As SchedulerStorage)
                almacen = value
                Mostrar()
            End Set
        End Property
        Public Property Storage As SchedulerStorage
            Get
                Return almacen
            End Get
            Set(value As SchedulerStorage)
                DataStorage = value
            End Set
        End Property
        Public Property ActiveViewType As SchedulerViewType
            Get
                Return tipoVista
            End Get
            Set(value As SchedulerViewType)
                If tipoVista = value Then Return
                tipoVista = value
                Mostrar()
            End Set
        End Property
        Public ReadOnly Property ActiveView As SchedulerViewBase
            Get
                Return Views.Vista(tipoVista)
            End Get
        End Property
        Public ReadOnly Property DayView As DayView
            Get
                Return Views.DayView
            End Get
        End Property
        Public ReadOnly Property MonthView As MonthView
            Get
                Return Views.MonthView
            End Get
        End Property
        Public ReadOnly Property TimelineView As TimelineView
            Get
                Return Views.TimelineView
            End Get
        End Property
        Public Property Start As Date
            Get
                Return fInicio
            End Get
            Set(value As Date)
                fInicio = value.Date
                Mostrar()
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property SelectedAppointments As List(Of Appointment)
            Get
                Return lista.SelectedItems.Cast(Of ListViewItem).Select(Function(i) TryCast(i.Tag, Appointment)).Where(Function(a) a IsNot Nothing).ToList()
            End Get
        End Property
        Friend ReadOnly Property PrimerDiaSemana As DayOfWeek
            Get
                Return If(OptionsView.FirstDayOfWeek = FirstDayOfWeek.SystemDefault, Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek, CType(OptionsView.FirstDayOfWeek - 1, DayOfWeek))
            End Get
        End Property
        ' Intervalo de fechas de la vista activa [desde, hasta)
        Public Function Intervalo() As Tuple(Of Date, Date)
            Dim d = fInicio
            Select Case tipoVista
                Case SchedulerViewType.Day : Return Tuple.Create(d, d.AddDays(1))
                Case SchedulerViewType.Week, SchedulerViewType.WorkWeek, SchedulerViewType.FullWeek
                    Dim ini = d.AddDays(-((7 + d.DayOfWeek - PrimerDiaSemana) Mod 7))
                    ' WorkWeek takes the first five days from the week start, so with a
                    ' Sunday-first culture it covers Sunday to Thursday. The real work-week view
                    ' shows the configured work days, Monday to Friday by default.
                    Return Tuple.Create(ini, ini.AddDays(If(tipoVista = SchedulerViewType.WorkWeek, 5, 7)))
                Case SchedulerViewType.Year : Return Tuple.Create(New Date(d.Year, 1, 1), New Date(d.Year + 1, 1, 1))
                Case SchedulerViewType.Month, SchedulerViewType.Gantt : Return Tuple.Create(New Date(d.Year, d.Month, 1), New Date(d.Year, d.Month, 1).AddMonths(1))
                Case Else : Return Tuple.Create(d, d.AddDays(31))
            End Select
        End Function
        Private Sub Desplazar(ByVal n As Integer)
            Select Case tipoVista
                Case SchedulerViewType.Day : Start = fInicio.AddDays(n)
                Case SchedulerViewType.Week, SchedulerViewType.WorkWeek, SchedulerViewType.FullWeek : Start = fInicio.AddDays(7 * n)
                Case SchedulerViewType.Year : Start = fInicio.AddYears(n)
                Case Else : Start = fInicio.AddMonths(n)
            End Select
        End Sub
        Private Sub almacen_Cambiado(ByVal sender As Object, ByVal e As EventArgs) Handles almacen.Cambiado
            Mostrar()
        End Sub
        Friend Function CitasDelIntervalo() As List(Of Appointment)
            Dim r = Intervalo()
            If almacen Is Nothing Then Return New List(Of Appointment)
            Return almacen.Appointments.Items.Where(Function(a) a.Start < r.Item2 AndAlso (a.End > r.Item1 OrElse a.Start >= r.Item1)).OrderBy(Function(a) a.Start).ToList()
        End Function
        Private Sub Mostrar()
            Dim r = Intervalo()
            lblIntervalo.Text = r.Item1.ToString("D") & If(r.Item2.AddDays(-1) > r.Item1, " - " & r.Item2.AddDays(-1).ToString("D"), "")
            Dim citas = CitasDelIntervalo()
            lista.BeginUpdate()
            lista.Items.Clear()
            Dim d = r.Item1
            Do While d < r.Item2
                Dim dia = d
                Dim delDia = citas.Where(Function(a) If(a.Start < r.Item1, r.Item1, a.Start).Date = dia).ToList()
                If delDia.Count = 0 AndAlso tipoVista <> SchedulerViewType.Agenda Then
                    lista.Items.Add(New ListViewItem(dia.ToString("ddd dd/MM/yyyy")) With {.Tag = dia, .ForeColor = Color.Gray})
                End If
                For Each a In delDia
                    Dim it As New ListViewItem({a.Start.ToString("ddd dd/MM/yyyy HH:mm"), a.End.ToString("dd/MM/yyyy HH:mm"), a.Subject, a.Location}) With {.Tag = a, .UseItemStyleForSubItems = True}
                    Dim info As New AppointmentViewInfo(a)
                    RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs(info))
                    If info.Appearance.Options.UseBackColor AndAlso info.Appearance.BackColor.A > 0 Then it.BackColor = Color.FromArgb(255, info.Appearance.BackColor)
                    If info.Appearance.Options.UseForeColor AndAlso info.Appearance.ForeColor.A > 0 Then it.ForeColor = Color.FromArgb(255, info.Appearance.ForeColor)
                    lista.Items.Add(it)
                Next
                d = d.AddDays(1)
            Loop
            lista.EndUpdate()
        End Sub
        Private Function TextoFlyout(ByVal a As Appointment) As String
            Dim e As New CustomizeAppointmentFlyoutEventArgs(a)
            RaiseEvent CustomizeAppointmentFlyout(Me, e)
            Return e.Texto()
        End Function
        ' Doble clic: editar la cita, o una nueva en el día elegido
        Private Sub Lista_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            If lista.SelectedItems.Count = 0 Then Return
            Dim tag = lista.SelectedItems(0).Tag
            Dim apt = TryCast(tag, Appointment)
            If apt Is Nothing Then
                apt = New Appointment With {.Start = CDate(tag), .End = CDate(tag).AddDays(1), .AllDay = True}
                almacen?.Appointments.CreateCustomFields(apt)
            End If
            ShowEditAppointmentForm(apt)
        End Sub
        Public Sub ShowEditAppointmentForm(ByVal apt As Appointment)
            Dim a As New AppointmentFormEventArgs(apt)
            RaiseEvent EditAppointmentFormShowing(Me, a)
            ' When no handler sets Handled, this stub only shows a message box with the
            ' appointment's text, so nothing is edited. The real control opens its appointment
            ' edit form here.
            If Not a.Handled Then MessageBox.Show(apt.Subject & vbNewLine & apt.Start.ToString("g") & " - " & apt.End.ToString("g") & vbNewLine & apt.Location & vbNewLine & apt.Description, Text)
        End Sub
        ' Vista previa: la lista de citas del intervalo
        Public Sub ShowPrintOptionsForm()
            ' PrintStyles, OptionsPrint and GroupType play no part here. The preview is a plain
            ' text list of the visible interval's appointments, one per line, paged by the margin
            ' height. The real method opens the print options dialog for the chosen style.
            Dim filas = CitasDelIntervalo().Select(Function(a) a.Start.ToString("g") & "  " & a.End.ToString("g") & "  " & a.Subject & "  " & a.Location).ToList()
            Dim n = 0
            Using doc As New System.Drawing.Printing.PrintDocument With {.DocumentName = lblIntervalo.Text}
                AddHandler doc.BeginPrint, Sub() n = 0
                AddHandler doc.PrintPage, Sub(s, e)
                                              Dim y As Single = e.MarginBounds.Top
                                              e.Graphics.DrawString(lblIntervalo.Text, New Font(Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, y)
                                              y += Font.Height * 2
                                              Do While n < filas.Count AndAlso y + Font.Height < e.MarginBounds.Bottom
                                                  e.Graphics.DrawString(filas(n), Font, Brushes.Black, e.MarginBounds.Left, y)
                                                  y += Font.Height + 2 : n += 1
                                              Loop
                                              e.HasMorePages = n < filas.Count
                                          End Sub
                Using dlg As New PrintPreviewDialog With {.Document = doc}
                    dlg.ShowDialog()
                End Using
            End Using
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Mostrar()
        End Sub
    End Class

    ' Navegador de fechas: un MonthCalendar que lleva al calendario la fecha elegida
    Public Class CalendarAppearanceObject
        Inherits AppearanceObject
        Public Property FontStyleDelta As FontStyle
    End Class
    Public Class CalendarAppearance
        Public ReadOnly Property DayCellSpecial As New CalendarAppearanceObject
    End Class
    Partial Public Class DateNavigator
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private ReadOnly mes As New MonthCalendar With {.Dock = DockStyle.Fill, .MaxSelectionCount = 1}
        Private WithEvents calendario As SchedulerControl
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property CalendarAppearance As New CalendarAppearance
        Public ReadOnly Property CalendarTimeProperties As New XtraEditors.Repository.RepositoryItemButtonEdit
        ''' <summary>
        ''' ShowMonthHeaders and ShowWeekNumbers are stored but never passed to the MonthCalendar,
        ''' so neither changes what is drawn, unlike in the real navigator.
        ''' </summary>
        Public Property ShowMonthHeaders As Boolean = True
        Public Property ShowWeekNumbers As Boolean
        Public Sub New()
            Controls.Add(mes)
            AddHandler mes.DateSelected, Sub(s, e)
                                             If calendario IsNot Nothing Then calendario.Start = e.Start
                                         End Sub
        End Sub
        Public Property SchedulerControl As SchedulerControl
            Get
                Return calendario
            End Get
            Set(value As SchedulerControl)
                calendario = value
                Marcar()
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return mes.SelectionStart
            End Get
            Set(value As Date)
                mes.SetDate(value)
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return DateTime
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso Not IsDBNull(value) Then DateTime = CDate(value)
            End Set
        End Property
        Public Property FirstDayOfWeek As DayOfWeek
            Get
                Return CType((CInt(mes.FirstDayOfWeek) + 1) Mod 7, DayOfWeek)
            End Get
            Set(value As DayOfWeek)
                mes.FirstDayOfWeek = CType((CInt(value) + 6) Mod 7, Day)
            End Set
        End Property
        ' Los días con citas van en negrita
        Private Sub Marcar() Handles calendario.VisibleIntervalChanged
            If calendario?.Storage Is Nothing Then Return
            mes.BoldedDates = calendario.Storage.Appointments.Items.Select(Function(a) a.Start.Date).Distinct().ToArray()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraScheduler.Printing
    Public Enum SchedulerPrintStyleKind
        [Default]
        Daily
        Weekly
        Monthly
        TriFold
        CalendarDetails
        Memo
    End Enum
    Public Class PrintResourceOptions
        Public Property GroupType As SchedulerGroupType
    End Class
    Public Class SchedulerPrintStyle
        Public ReadOnly Property ResourceOptions As New PrintResourceOptions
    End Class
    Public Class DailyPrintStyle : Inherits SchedulerPrintStyle : End Class
    Public Class WeeklyPrintStyle : Inherits SchedulerPrintStyle : End Class
    Public Class MonthlyPrintStyle : Inherits SchedulerPrintStyle : End Class
    Public Class TriFoldPrintStyle : Inherits SchedulerPrintStyle : End Class
    Public Class CalendarDetailsPrintStyle : Inherits SchedulerPrintStyle : End Class
    Public Class MemoPrintStyle : Inherits SchedulerPrintStyle : End Class
End Namespace
