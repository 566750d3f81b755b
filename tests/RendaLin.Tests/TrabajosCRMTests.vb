' CRM: an event made in the CRM calendar, another user's event reaching the open CRM window, a task sent
' to a user, and the change of connection; new events from the stage bar, an event's invoices mailed and its
' transport's vehicle (codes 26000-26049).
<Collection("Programa")>
Public Class TrabajosCRMTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    <Fact>
    Public Sub UnEventoNuevoDelCalendarioQuedaEnCRM_Eventos()
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmCalendarioCRM" Then Return False
                     Dim sch = Programa.Buscar(Of DevExpress.XtraScheduler.SchedulerControl)(f, "SchedulerControl1")
                     sch.BeginInvoke(Sub() sch.ShowEditAppointmentForm(New DevExpress.XtraScheduler.Appointment With {.Start = #6/20/2027#, .End = #6/21/2027#, .AllDay = True}))
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.GetType().Name <> "CustomAppointmentForm" Then Return False
                     Programa.Buscar(Of Control)(f, "txtNombre").Text = "Boda Prueba"
                     Programa.Clic(f, "cmdGuardar")
                     Return True
                 End Function)
        p.Pulsar("btnCalendarioCRM")
        Assert.Equal("2027-06-20", CDate(p.Sql("SELECT fFechaEvento FROM CRM_Eventos WHERE strNombreCliente='Boda Prueba'")).ToString("yyyy-MM-dd"))
    End Sub

    ' The CRM window subscribes to its events (SqlDependency): an event that another user adds is in its grid
    ' without anyone refreshing it.
    <Fact>
    Public Sub UnEventoDeOtroUsuarioLlegaALaVentanaDelCRM()
        Dim f As RendaLin.Suite.II.frmCRM_II = Nothing
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnCRM").PerformClick()
                           f = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmCRM_II).First()
                       End Sub)
            ' The window shows the user's first stage, which must stand in CRM.
            Dim numEtapa = CInt(p.Sql("SELECT ISNULL(nEtapaInicioCRM, 0) FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
            p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa) SELECT 9310, @p0, 'Etapa 9310' WHERE NOT EXISTS (SELECT 1 FROM CRM WHERE IdEtapa=@p0)", numEtapa)
            p.Cuando(Function(w) w Is f AndAlso Programa.Tabla(f, "grdGrupos").Select("numID=9310").Length > 0)
            p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, strNombreCliente, bolArchivado) VALUES (9310, @p0, 1, 'Evento 9310', 0)", numEtapa)
            Assert.True(p.EsperarPasos())
        Finally
            p.Recoger()
        End Try
    End Sub

    ' The stage bar: a stage's tile lists that stage's events, and its "new" element opens a new event in that stage.
    <Fact>
    Public Sub UnaEtapaDeLaBarraListaSusEventosYAbreUnoNuevo()
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto, bNoMostrarTexto) VALUES (15001, 15001, 'Etapa 15001', 99, -16776961, -1, 0)")
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, strNombreCliente, bolArchivado) VALUES (15001, 15001, 1, 'Evento 15001', 0)")
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, strNombreCliente, bolArchivado) VALUES (15002, 15002, 1, 'Evento 15002', 0)")
        Dim f As RendaLin.Suite.II.frmCRM_II = Nothing
        Dim tile As Control = Nothing
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnCRM").PerformClick()
                           f = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmCRM_II).First()
                           tile = Programa.Buscar(Of Control)(f, "htmlControl15001")
                           TrabajosPlantillasTests.PulsarElemento(tile, "OnClickAbajo")
                       End Sub)
            p.Ejecutar(Sub() Assert.Equal({15001}, Programa.Tabla(f, "grdGrupos").Rows.Cast(Of DataRow).Select(Function(r) CInt(r("numID")))))
            p.Cuando(Function(w)
                         If w.GetType().Name <> "CustomAppointmentForm" Then Return False
                         Programa.Buscar(Of Control)(w, "txtNombre").Text = "Evento 15003"
                         Programa.Clic(w, "cmdGuardar")
                         Return True
                     End Function)
            p.Ejecutar(Sub() TrabajosPlantillasTests.PulsarElemento(tile, "OnClickArriba"))
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes))
        Finally
            p.Recoger()
        End Try
        Assert.Equal(15001, CInt(p.Sql("SELECT IdEtapa FROM CRM_Eventos WHERE strNombreCliente='Evento 15003'")))
    End Sub

    <Fact>
    Public Sub UnaTareaEnviadaQuedaEnTareasUsuarios()
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmTareas" Then Return False
                     Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "slueUsuario").EditValue = 1
                     Programa.Buscar(Of Control)(f, "memTarea").Text = "Llamar al cliente"
                     Dim b = Programa.Buscar(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnviar")
                     b.BeginInvoke(Sub()
                                       b.PerformClick()
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar("btiTareas")
        Assert.Equal("Administrador", p.Sql("SELECT strNombreUsuRecibe FROM TareasUsuarios WHERE strTarea='Llamar al cliente' AND nIdUsuarioEnvia=1 AND strPrioridad='Normal' AND bolRealizada=0"))
    End Sub

    <Fact>
    Public Sub ElCambioDeConexionVuelveAEntrar()
        p.Cuando(Function(f)
                     If f.Text <> "Control de Acceso a usuarios" OrElse Programa.Buscar(Of DevExpress.XtraEditors.ListBoxControl)(f, "listBoxControl").ItemCount = 0 Then Return False
                     Programa.Teclear(Programa.Buscar(Of Control)(f, "txtClave"), "1")
                     Return True
                 End Function)
        p.Pulsar("bbiCambioConexion")
        Dim sTitulo As String = Nothing
        p.Ejecutar(Sub() sTitulo = p.Principal.bbiCambioConexion.Caption)
        Assert.Contains("Usuario: Administrador", sTitulo)
    End Sub
    ' Two new events, one from each of two stage tiles (the first saved once without a name): each is the user's,
    ' listed in the CRM window's stage list (which shows the user's events), and Comisiones → Actualizar gives
    ' each its commission row with that user.
    <Fact>
    Public Sub DosEventosNuevosDeLaBarraSonDelUsuarioYSeComisionan()
        For Each n In {26001, 26002}
            p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto, bNoMostrarTexto) VALUES (@p0, @p0, @p1, 98, -16776961, -1, 0)", n, "Etapa " & n)
        Next
        Dim f As RendaLin.Suite.II.frmCRM_II = Nothing
        p.Mensajes.Clear()
        Try
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnCRM").PerformClick()
                           f = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmCRM_II).First()
                       End Sub)
            For Each n In {26001, 26002}
                Dim sNombre = "Evento " & n, bSinNombre = (n = 26001)
                p.Cuando(Function(w)
                             If w.GetType().Name <> "CustomAppointmentForm" Then Return False
                             Dim fc = CType(w, RendaLin.Suite.II.CustomAppointmentForm)
                             w.BeginInvoke(Sub()
                                               If bSinNombre Then fc.cmdGuardar.PerformClick()
                                               fc.txtNombre.Text = sNombre
                                               fc.cmdGuardar.PerformClick()
                                           End Sub)
                             Return True
                         End Function)
                p.Cuando(Function(w) w Is f AndAlso Programa.Tabla(f, "grdGrupos") IsNot Nothing AndAlso Programa.Tabla(f, "grdGrupos").Select("strNombreCliente='" & sNombre & "'").Length = 1)
                p.Ejecutar(Sub() TrabajosPlantillasTests.PulsarElemento(Programa.Buscar(Of Control)(f, "htmlControl" & n), "OnClickArriba"))
                Assert.True(p.EsperarPasos(), sNombre & ": " & String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
            Next
        Finally
            p.Recoger()
        End Try
        Assert.Equal({"Introduzca un Nombre"}, p.Mensajes)
        p.EnVentana(Of RendaLin.Suite.II.frmComisionesEventos)("btnComisionesEventos", Sub(fc) Programa.Clic(fc, "btnActualizar", False))
        For Each n In {26001, 26002}
            Assert.Equal(n, CInt(p.Sql("SELECT IdEtapa FROM CRM_Eventos WHERE strNombreCliente=@p0 AND numIdUsuario=1", "Evento " & n)))
            Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CRM_Comisiones WHERE strEvento=@p0 AND numIdUsuario=1 AND nIdEtapa=@p1", "Evento " & n, n)))
        Next
    End Sub

    ' An event with a stage, a customer and dates (its route-sheet days are made when its information opens).
    Private Sub EventoCRM(nId As Integer, sNombre As String)
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa) VALUES (@p0, @p0, @p1)", nId, "Etapa " & nId)
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, strEmail, strFormatoFactu) VALUES (@p0, @p1, @p2, @p3)", nId, "Cliente " & nId, "cliente" & nId & "@ejemplo.local", "Factura " & nId)
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin, bolArchivado) " &
              "VALUES (@p0, @p0, 1, @p0, @p1, 'Finca', @p2, @p2, 0)", nId, sNombre, New Date(2031, 4, 12))
    End Sub

    ' In the CRM window, the event is picked in its last events and opened with a double click; then the action
    ' runs on the opened event's page.
    Private Sub AbrirEventoCRM(nId As Integer, accion As Action(Of RendaLin.Suite.II.frmCRM_II))
        p.Cuando(Function(f)
                     If f.Name <> "frmCRM_II" Then Return False
                     Dim g = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdEventos")
                     Dim v = CType(g.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                     Dim h As Integer = v.LocateByValue("numID", nId)
                     If h < 0 Then Return False
                     v.FocusedRowHandle = h
                     Dim t = g.Controls.OfType(Of DataGridView)().First()
                     Dim e As New DataGridViewCellMouseEventArgs(0, h, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                     g.BeginInvoke(Sub() GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {e}))
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.Name <> "frmCRM_II" Then Return False
                     Dim g = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdGrupos")
                     Dim v = CType(g.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                     If v.FocusedRowHandle < 0 OrElse CInt(v.GetFocusedRowCellValue("numID")) <> nId Then Return False
                     v.FocusedColumn = v.Columns("strNombreCliente")
                     Programa.DobleClic(g)
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.Name <> "frmCRM_II" OrElse CType(Programa.Buscar(Of Control)(f, "NavigationMAIN"), DevExpress.XtraBars.Navigation.NavigationFrame).SelectedPageIndex <> 1 Then Return False
                     accion(CType(f, RendaLin.Suite.II.frmCRM_II))
                     Return True
                 End Function)
    End Sub

    ' An event's two sales invoices, ticked on the invoices level of its documents, go by mail to the customer in
    ' one message, each with its report (the customer's invoice format).
    <Fact>
    Public Sub LasFacturasMarcadasDelEventoSeEnvianPorCorreo()
        EventoCRM(26010, "Evento 26010")
        p.Sql("INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sSql) VALUES ('Factura 26010', 'Factura de Ventas', 1, 'SELECT * FROM FacClientes')")
        For Each s In {"F26010", "F26011"}
            p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, numIdEvento, numTotalImporte) VALUES (@p0, 'F', @p1, 26010, 'Cliente 26010', 26010, 100)", s, New Date(2031, 4, 1))
        Next
        Dim aCorreos = p.Correos(Sub()
                                   AbrirEventoCRM(26010, Sub(f)
                                                             ' The invoices level of the event's documents (quotes are level 0).
                                                             Dim v = CType(f.grdDocumentosView.GetDetailView(0, 1), DevExpress.XtraGrid.Views.Grid.GridView)
                                                             For h = 0 To v.RowCount - 1
                                                                 v.SelectRow(h)
                                                             Next
                                                             ' The user's click on that level gives it the focus.
                                                             GetType(DevExpress.XtraGrid.Views.Base.BaseView).GetMethod("AvisarFoco", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v, {True})
                                                             Programa.Clic(f, "cmdEnviarEmail", False)
                                                         End Sub)
                                   p.Pulsar("btnCRM")
                               End Sub)
        Dim sCorreo = Assert.Single(aCorreos)
        Assert.Contains("cliente26010@ejemplo.local", sCorreo)
        For Each s In {"F26010", "F26011"}
            Assert.Contains("Factura de Ventas " & s & ".pdf", sCorreo)
        Next
    End Sub

    ' The event's transport: a vehicle picked in its list is refused with no day ticked; with the event's day ticked,
    ' each of two vehicles gives a transport row with its plate, type and brand.
    <Fact>
    Public Sub ElTransporteDelEventoGuardaLaMatricula()
        EventoCRM(26020, "Evento 26020")
        ' The event starts at a time of day: leaving its information and opening it again adds no second route sheet.
        p.Sql("UPDATE CRM_Eventos SET fFechaEvento=@p0, fFechaEventoFin=@p0 WHERE numID=26020", New Date(2031, 4, 12, 10, 30, 0))
        p.Sql("INSERT INTO ControlVehiculos (numId, strMarca, strModelo, strTipoCV, strMatricula) VALUES (26020, 'Marca', 'Modelo', 'Furgoneta', '2602BCD')")
        p.Sql("INSERT INTO ControlVehiculos (numId, strMarca, strModelo, strTipoCV, strMatricula) VALUES (26021, 'Marca 2', 'Modelo', 'Camión', '2603BCD')")
        p.Mensajes.Clear()
        AbrirEventoCRM(26020, Sub(f) Programa.Clic(f, "cmdInfoEvento"))
        p.Cuando(Function(f)
                     If f.Name <> "frmCRM_II" OrElse CType(Programa.Buscar(Of Control)(f, "NavigationMAIN"), DevExpress.XtraBars.Navigation.NavigationFrame).SelectedPageIndex <> 2 Then Return False
                     Dim c = CType(f, RendaLin.Suite.II.frmCRM_II).CtlInfoEvento1
                     c.aceTransporte.PerformClick()
                     For Each nVehiculo In {26020, 26021}
                         ' The vehicle's row picked in the lookup's list: the list opened, its row clicked, the list closed.
                         c.slueVehiculo.ShowPopup()
                         c.slueVehiculo.Controls.OfType(Of ComboBox)().First().SelectedIndex = CType(c.slueVehiculo.Properties.PopupView, DevExpress.XtraGrid.Views.Grid.GridView).LocateByValue("numId", nVehiculo)
                         c.slueVehiculo.ClosePopup()
                         c.cmdAceptaVehiculo.PerformClick()
                         If nVehiculo = 26020 Then c.grdDiasEventoView.SelectRow(0) : c.cmdAceptaVehiculo.PerformClick()
                     Next
                     c.cmdSalir.PerformClick()
                     Programa.Clic(f, "cmdInfoEvento")
                     Return True
                 End Function)
        p.Cuando(Function(f) f.Name = "frmCRM_II" AndAlso CType(Programa.Buscar(Of Control)(f, "NavigationMAIN"), DevExpress.XtraBars.Navigation.NavigationFrame).SelectedPageIndex = 2)
        p.Pulsar("btnCRM")
        Assert.Equal({"Seleccione un Día"}, p.Mensajes)
        For Each s In {"2602BCD Furgoneta Marca", "2603BCD Camión Marca 2"}
            Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CRM_Eventos_Vehiculos WHERE numIdEvento=26020 AND strMatricula + ' ' + strTipo + ' ' + strMarca=@p0", s)))
        Next
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CRM_HojasRuta WHERE nIdEvento=26020")))
    End Sub

    ' An expense of the event whose amount is cleared in its grid is stored as 0.
    <Fact>
    Public Sub ElImporteBorradoDeUnGastoDelEventoQuedaACero()
        EventoCRM(26030, "Evento 26030")
        p.Sql("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, numGastos, fDiaEvento, strConcepto) VALUES (26030, 26030, 0, 100, @p0, 'Flores')", New Date(2031, 4, 12))
        AbrirEventoCRM(26030, Sub(f)
                                  ' A cleared cell holds a null value.
                                  f.GridGastosView.SetRowCellValue(f.GridGastosView.LocateByValue("numID", 26030), "numGastos", DBNull.Value)
                              End Sub)
        p.Pulsar("btnCRM")
        Assert.Equal(0D, CDec(p.Sql("SELECT numGastos FROM CRM_GastosEvento WHERE numID=26030")))
    End Sub
End Class
