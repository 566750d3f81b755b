Imports Google.Apis.Calendar.v3.Data
Imports RendaLin.Suite.II

' Google: a CRM event's appointment in its calendar, and a sales document kept in the event's Drive folder
' (both in the local stand-in the program connects to). An event changed in the calendar: codes 26060-26069;
' events from the CRM calendar with a customer: 31200-31209.
<Collection("Programa")>
Public Class TrabajosGoogleTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Moving an event's card to another stage in the events view writes its appointment in the event type's
    ' calendar; moving it again deletes that appointment and writes it anew.
    <Fact>
    Public Sub CambiarLaEtapaEscribeLaCitaEnElCalendario()
        For Each s In {"INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9500, 'Cliente Google')",
                       "INSERT INTO Eventos (nCdEvento, sNombreEvento, strCalendarioGoogle) VALUES (9500, 'Boda', 'Calendario 9500')",
                       "INSERT INTO CRM (ID, IdEtapa, sNombreEtapa) VALUES (9500, 9500, 'Etapa 9500')",
                       "INSERT INTO CRM (ID, IdEtapa, sNombreEtapa) VALUES (9501, 9501, 'Etapa 9501')",
                       "INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin, bolArchivado) VALUES (9500, 9500, 1, 9500, 9500, 'Evento Google', 'Finca', '2030-05-10', '2030-05-11', 0)"}
            p.Sql(s)
        Next
        Dim Cambiar = Sub(sEtapa As String) p.Cuando(Function(f)
                                                         If f.Name <> "frmVistaEventos" Then Return False
                                                         Dim v = CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdEventos").MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                                                         Dim h As Integer = v.LocateByValue("numID", 9500L)
                                                         v.FocusedRowHandle = h
                                                         v.SetRowCellValue(h, "sNombreEtapa", sEtapa)
                                                         Return True
                                                     End Function)
        Dim Citas = Function() As IList(Of [Event])
                        Dim l As IList(Of [Event]) = Nothing
                        p.Ejecutar(Sub() l = CalendarService1.Events.List(CalendarService1.CalendarList.List().Execute().Items.First(Function(c) c.Summary = "Calendario 9500").Id).Execute().Items)
                        Return l
                    End Function
        p.Ejecutar(Sub()
                       objConfiguracion.struConfiUsuarios.GoogleCalendario = True
                       objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = True
                   End Sub)
        Try
            Cambiar("Etapa 9501")
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnCrmVistaEventos").PerformClick())
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
            Dim sId1 As String = p.Sql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE numID=9500")
            Assert.Equal("Evento Google", Citas().Single(Function(ev) ev.Id = sId1).Summary)
            Assert.Equal(9501, CInt(p.Sql("SELECT IdEtapa FROM CRM_Eventos WHERE numID=9500")))
            Cambiar("Etapa 9500")
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
            Dim sId2 As String = p.Sql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE numID=9500")
            Assert.NotEqual(sId1, sId2)
            Dim l = Citas()
            Assert.DoesNotContain(l, Function(ev) ev.Id = sId1)
            Assert.Equal("2030-05-10", l.Single(Function(ev) ev.Id = sId2).Start.Date)
        Finally
            p.Ejecutar(Sub()
                           objConfiguracion.struConfiUsuarios.GoogleCalendario = False
                           objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False
                       End Sub)
            p.Recoger()
        End Try
    End Sub

    ' Saving an order linked to an event whose documents go to Drive puts the order's PDF, in the customer's
    ' format, in the event's Drive folder (the order is opened from its search, edited and validated).
    <Fact>
    Public Sub GuardarElPedidoLoSubeALaCarpetaDelEvento()
        Dim sCarpeta As String = Nothing, sRutaPdf As String = Nothing
        p.Ejecutar(Sub()
                       sRutaPdf = objConfiguracion.struConfiUsuarios.RutaPDF
                       objConfiguracion.struConfiUsuarios.RutaPDF = IO.Path.GetTempPath().TrimEnd("/"c)
                       objConfiguracion.struConfiUsuarios.bGoogleDrive = True
                       objGoogleDrive.ConectarGoogleDrive()
                       sCarpeta = objGoogleDrive.service.Files.Create(New Google.Apis.Drive.v3.Data.File With {.Name = "Evento 9501", .MimeType = "application/vnd.google-apps.folder"}).Execute().Id
                   End Sub)
        For Each s In {"INSERT INTO Clientes (numCdCliente, strNombre, strFormatoPedi) VALUES (9501, 'Cliente Drive', 'Pedido 9500')",
                       "INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sSql) VALUES ('Pedido 9500', 'Pedido de Ventas', 1, 'SELECT * FROM PedClientes')",
                       "INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, strNombreCliente, strIdCarpetaDrive) VALUES (9501, 9500, 1, 9501, 'Evento Drive', '" & sCarpeta & "')",
                       "INSERT INTO PedClientes (strNumPedido, strSerie, fecFecha, numCdCliente, strNomCliente, numIdEvento, bSubidoDrive) VALUES ('P2026009500', 'P', '2026-12-01', 9501, 'Cliente Drive', 9501, 1)",
                       "INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCantidad, numPrecio, numImporte) VALUES (9500, 'P2026009500', 'REF9500', 'Linea 9500', 1, 100, 100)"}
            p.Sql(s)
        Next
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmBusquedasDocs" Then Return False
                     Dim grid = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "GridControl")
                     Dim v = CType(grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                     v.FocusedRowHandle = v.LocateByValue("strNumPedido", "P2026009500")
                     Programa.DobleClic(grid)
                     Return True
                 End Function)
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items("btnPedidosV").PerformClick())
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
            p.Ejecutar(Sub()
                           Dim f = Application.OpenForms.OfType(Of frmPedidosClientes).First()
                           Assert.Equal("P2026009500", f.txtNumeroDoc.Text)
                           CType(CallByName(f.CtlBarraMtoGestion1, "aceEditar", CallType.Get), DevExpress.XtraBars.Navigation.AccordionControlElement).PerformClick()
                           CType(CallByName(f.CtlBarraMtoGestion1, "aceValidar", CallType.Get), DevExpress.XtraBars.Navigation.AccordionControlElement).PerformClick()
                       End Sub)
            Dim l As IList(Of Google.Apis.Drive.v3.Data.File) = Nothing
            p.Ejecutar(Sub()
                           Dim lista = objGoogleDrive.service.Files.List()
                           lista.Q = "'" & sCarpeta & "' in parents"
                           l = lista.Execute().Files
                       End Sub)
            Dim fich = l.Single()
            Assert.Equal("P2026009500 - Pedido Cliente.pdf", fich.Name)
            Assert.True(fich.Size > 0, String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            p.Ejecutar(Sub()
                           objConfiguracion.struConfiUsuarios.RutaPDF = sRutaPdf
                           objConfiguracion.struConfiUsuarios.bGoogleDrive = False
                       End Sub)
            p.Recoger()
        End Try
    End Sub

    ' The vehicles window with the user's Drive on: its Drive button shows the Drive panel and, pressed again, the
    ' revisions list.
    <Fact>
    Public Sub ElBotonDeDriveDeVehiculosMuestraSuPanel()
        Dim sPaginas = ""
        p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.bGoogleDrive = True)
        Try
            p.EnVentana(Of frmControlVehiculos)("btnControlVehiculos", Sub(f)
                                                                            f.nbGoogleDrive.PerformClick()
                                                                            sPaginas = CStr(f.NavigationUtilidades.SelectedPageIndex)
                                                                            f.nbGoogleDrive.PerformClick()
                                                                            sPaginas &= " " & f.NavigationUtilidades.SelectedPageIndex
                                                                        End Sub)
        Finally
            p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.bGoogleDrive = False)
        End Try
        Assert.Equal("1 0", sPaginas)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
    End Sub

    ' CRM events (new from the events view, the user's Google calendar on): two saved, one with no place, are listed
    ' in the view and written to their event type's calendar.
    <Fact>
    Public Sub DosEventosNuevosSeListanYVanAlCalendario()
        For Each s In {"INSERT INTO Clientes (numCdCliente, strNombre) VALUES (16050, 'Cliente 16050')",
                       "INSERT INTO Eventos (nCdEvento, sNombreEvento, strCalendarioGoogle) VALUES (16050, 'Boda 16050', 'Calendario 16050')",
                       "INSERT INTO CRM (ID, IdEtapa, sNombreEtapa) VALUES (16050, 16050, 'Etapa 16050')"}
            p.Sql(s)
        Next
        For Each sLugar In {"Finca 16050", ""}
            p.Cuando(Function(f)
                         If f.GetType() IsNot GetType(CustomAppointmentForm) Then Return False
                         Dim fc = CType(f, CustomAppointmentForm)
                         fc.txtNombre.Text = "Evento 16050 " & sLugar
                         fc.slueCliente.EditValue = 16050 : fc.slueEvento.EditValue = 16050 : fc.slueGrupos.EditValue = 16050
                         fc.dtFecha.EditValue = #6/10/2031# : fc.dtFechaFin.EditValue = #6/10/2031#
                         fc.txtLugar.Text = sLugar
                         Programa.Clic(f, "cmdGuardar")
                         Return True
                     End Function)
        Next
        Dim lista As List(Of String) = Nothing, citas As IList(Of [Event]) = Nothing
        p.Ejecutar(Sub()
                       objConfiguracion.struConfiUsuarios.GoogleCalendario = True
                       objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = True
                   End Sub)
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnCrmVistaEventos").PerformClick()
                           Dim f = Application.OpenForms.OfType(Of frmVistaEventos)().First()
                           Programa.Clic(f, "cmdNuevo", False)
                           Programa.Clic(f, "cmdNuevo", False)
                           lista = CType(Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdEventos").DataSource, IEnumerable).Cast(Of Object)().Select(Function(o) CStr(CallByName(o, "strNombreCliente", CallType.Get))).ToList()
                           citas = CalendarService1.Events.List(CalendarService1.CalendarList.List().Execute().Items.First(Function(c) c.Summary = "Calendario 16050").Id).Execute().Items
                       End Sub, 60)
        Finally
            p.Recoger()
            p.Ejecutar(Sub()
                           objConfiguracion.struConfiUsuarios.GoogleCalendario = False
                           objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False
                       End Sub)
        End Try
        Assert.Contains("Evento 16050 Finca 16050", lista)
        Assert.Contains("Evento 16050 ", lista)
        For Each sNombre In {"Evento 16050 ", "Evento 16050 Finca 16050"}
            Dim sId = CStr(p.Sql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE strNombreCliente=@p0", sNombre))
            Assert.Equal(sNombre, citas.Single(Function(c) c.Id = sId).Summary)
        Next
        Assert.Equal("", p.Sql("SELECT sLugar FROM CRM_Eventos WHERE strNombreCliente='Evento 16050 '"))
    End Sub

    ' CRM calendar, the user's Google calendar on: two new events, each with its customer picked in the form's list (the
    ' first saved with no name is refused), keep the customer's code and are written to their stage's calendar.
    <Fact>
    Public Sub DosEventosDelCalendarioGuardanElCodigoDelClienteYVanAGoogle()
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, strCalendarioAsociado) VALUES (31200, 31200, 'Etapa 31200', 'Calendario 31200')")
        For Each n In {31200, 31201}
            p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (@p0, @p1)", n, "Cliente " & n)
            p.Cuando(Function(f)
                         If f.GetType() IsNot GetType(frmCalendarioCRM) Then Return False
                         Dim sch = Programa.Buscar(Of DevExpress.XtraScheduler.SchedulerControl)(f, "SchedulerControl1")
                         sch.BeginInvoke(Sub() sch.ShowEditAppointmentForm(New DevExpress.XtraScheduler.Appointment With {.Start = #6/20/2031#, .End = #6/21/2031#, .AllDay = True}))
                         Return True
                     End Function)
            p.Cuando(Function(f)
                         If f.GetType() IsNot GetType(CustomAppointmentForm) Then Return False
                         Dim fc = CType(f, CustomAppointmentForm)
                         If n = 31200 Then Programa.Clic(f, "cmdGuardar", False)
                         fc.txtNombre.Text = "Evento " & n
                         fc.slueGrupos.EditValue = 31200
                         ' The customer's row picked in the list: the list opened, its row clicked, the list closed.
                         fc.slueCliente.ShowPopup()
                         fc.slueCliente.Controls.OfType(Of ComboBox)().First().SelectedIndex = CType(fc.slueCliente.Properties.PopupView, DevExpress.XtraGrid.Views.Grid.GridView).LocateByValue("numCdCliente", n)
                         fc.slueCliente.ClosePopup()
                         Programa.Clic(f, "cmdGuardar")
                         Return True
                     End Function)
        Next
        p.Mensajes.Clear()
        p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.GoogleCalendario = True)
        Try
            p.Pulsar("btnCalendarioCRM")
        Finally
            p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.GoogleCalendario = False)
        End Try
        Assert.Equal({"Introduzca un Nombre"}, p.Mensajes)
        Dim citas As IList(Of [Event]) = Nothing
        For Each n In {31200, 31201}
            Assert.Equal(CStr(n), CStr(p.Sql("SELECT nCdCliente FROM CRM_Eventos WHERE strNombreCliente=@p0", "Evento " & n)))
            Dim sId = CStr(p.Sql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE strNombreCliente=@p0", "Evento " & n))
            p.Ejecutar(Sub() citas = CalendarService1.Events.List(CalendarService1.CalendarList.List().Execute().Items.First(Function(c) c.Summary = "Calendario 31200").Id).Execute().Items)
            Assert.Equal("Evento " & n, citas.Single(Function(c) c.Id = sId).Summary)
        Next
    End Sub

    ' CRM calendar in notes mode: a new note (its end before its start is refused) takes the company's stage and event
    ' type for notes, and is shown on its date.
    <Fact>
    Public Sub UnaNotaNuevaSeMuestraEnSuFecha()
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento, bMostrar) VALUES (16060, 'Nota 16060', 1)")
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, bMostrar, bMostrarCalendario) VALUES (16060, 16060, 'Notas 16060', 1, 1)")
        p.Sql("UPDATE ConfiguracionGeneral SET bCalendarioNotas=1, nEtapaCalenNotas=16060, nEventoCalenNotas=16060 WHERE Id=1")
        p.Cuando(Function(f)
                     If f.GetType() IsNot GetType(CustomAppointmentNota) Then Return False
                     Dim fn = CType(f, CustomAppointmentNota)
                     f.BeginInvoke(Sub()
                                       fn.txtNombre.Text = "Nota 16060"
                                       fn.dtFechaFin.EditValue = #7/14/2031#
                                       fn.cmdGuardar.PerformClick()
                                       fn.dtFechaFin.EditValue = #7/15/2031#
                                       fn.cmdGuardar.PerformClick()
                                   End Sub)
                     Return True
                 End Function)
        Dim citas As List(Of Date) = Nothing
        p.Mensajes.Clear()
        Try
            p.EnVentana(Of frmCalendarioCRM)("btnCalendarioCRM", Sub(f)
                                                                   f.SchedulerControl1.ShowEditAppointmentForm(New DevExpress.XtraScheduler.Appointment With {.Start = #7/15/2031#, .End = #7/16/2031#, .AllDay = True})
                                                                   citas = f.SchedulerControl1.Storage.Appointments.Items.Where(Function(a) a.Subject = "Nota 16060").Select(Function(a) a.Start.Date).ToList()
                                                               End Sub)
        Finally
            p.Sql("UPDATE ConfiguracionGeneral SET bCalendarioNotas=0, nEtapaCalenNotas=0, nEventoCalenNotas=0 WHERE Id=1")
        End Try
        Assert.Contains("La Fecha de Inicio no puede ser Mayor", p.Mensajes)
        Assert.Equal({#7/15/2031#}, citas)
        Assert.Equal(16060, CInt(p.Sql("SELECT nCdEvento FROM CRM_Eventos WHERE strNombreCliente='Nota 16060'")))
    End Sub
    ' An event made in the CRM calendar and then changed twice there (the user's Google calendar on, its stage's
    ' calendar): that calendar keeps one appointment, with the last name and date; a change whose start is after its
    ' end is refused first.
    <Fact>
    Public Sub UnEventoCambiadoDosVecesDejaUnaCitaEnGoogle()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (26060, 'Cliente 26060')")
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento, bMostrar) VALUES (26060, 'Boda 26060', 1)")
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, strCalendarioAsociado, bMostrar, bMostrarCalendario) VALUES (26060, 26060, 'Etapa 26060', 'Calendario 26060', 1, 1)")
        Dim Ficha = Sub(sNombre As String, fecDia As Date, bFechaMal As Boolean)
                        p.Cuando(Function(f)
                                     If f.GetType() IsNot GetType(CustomAppointmentForm) Then Return False
                                     Dim fc = CType(f, CustomAppointmentForm)
                                     fc.slueCliente.EditValue = 26060 : fc.slueGrupos.EditValue = 26060 : fc.slueEvento.EditValue = 26060
                                     fc.txtNombre.Text = sNombre
                                     f.BeginInvoke(Sub()
                                                       If bFechaMal Then
                                                           fc.dtFecha.EditValue = fecDia.AddDays(2) : fc.dtFechaFin.EditValue = fecDia
                                                           fc.cmdGuardar.PerformClick()
                                                       End If
                                                       fc.dtFecha.EditValue = fecDia : fc.dtFechaFin.EditValue = fecDia
                                                       fc.cmdGuardar.PerformClick()
                                                   End Sub)
                                     Return True
                                 End Function)
                    End Sub
        ' The calendar's appointments (the local stand-in keeps those of earlier runs).
        Dim Citas = Function() As List(Of [Event])
                        Dim l As New List(Of [Event])
                        p.Ejecutar(Sub()
                                       Dim cal = CalendarService1.CalendarList.List().Execute().Items.FirstOrDefault(Function(c) c.Summary = "Calendario 26060")
                                       If cal IsNot Nothing Then l.AddRange(CalendarService1.Events.List(cal.Id).Execute().Items)
                                   End Sub)
                        Return l
                    End Function
        p.Ejecutar(Sub()
                       objConfiguracion.struConfiUsuarios.GoogleCalendario = True
                       objGoogleCalendario.ConectarGoogleCalendario()
                   End Sub)
        Dim aAntes = Citas().Select(Function(c) c.Id).ToList()
        p.Mensajes.Clear()
        Try
            p.EnVentana(Of frmCalendarioCRM)("btnCalendarioCRM", Sub(f)
                                                                   Ficha("Evento 26060", #5/10/2032#, False)
                                                                   f.SchedulerControl1.ShowEditAppointmentForm(New DevExpress.XtraScheduler.Appointment With {.Start = #5/10/2032#, .End = #5/11/2032#, .AllDay = True})
                                                                   For Each c In {("Evento 26060 B", #5/12/2032#, True), ("Evento 26060 C", #5/14/2032#, False)}
                                                                       Dim nId = CLng(p.Sql("SELECT numID FROM CRM_Eventos WHERE nCdCliente=26060"))
                                                                       Ficha(c.Item1, c.Item2, c.Item3)
                                                                       f.SchedulerControl1.ShowEditAppointmentForm(f.SchedulerControl1.Storage.Appointments.Items.First(Function(a) CLng(a.Id) = nId))
                                                                   Next
                                                               End Sub)
            Dim cita = Assert.Single(Citas().Where(Function(c) Not aAntes.Contains(c.Id)))
            Assert.Equal({"La Fecha de Inicio no puede ser Mayor"}, p.Mensajes)
            Assert.Equal("Evento 26060 C", cita.Summary)
            Assert.Equal("2032-05-14", cita.Start.Date)
            Assert.Equal(cita.Id, p.Sql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE nCdCliente=26060"))
        Finally
            p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.GoogleCalendario = False)
        End Try
    End Sub
End Class
