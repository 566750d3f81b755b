' Drives the program's windows by clicking the elements of their HTML templates and tile views,
' then checks the database rows, messages and field texts that the handlers leave behind. Each
' test seeds rows with p.Sql and registers, in order, the window steps it expects with p.Cuando.
' It then starts the flow with p.Pulsar or p.EnVentana. A step returns False for forms it is not
' waiting for, and True once it has acted on one. PulsarElemento and PulsarMosaico raise protected
' click handlers by reflection, and defer them with BeginInvoke when the click opens or closes a
' window.
Imports System.Reflection

' The windows' HTML templates: their elements' clicks do what the windows' handlers say.
<Collection("Programa")>
Public Class TrabajosPlantillasTests
    ''' <summary>
    ''' The xUnit collection fixture, shared by every test class in the "Programa" collection; tests
    ''' in one collection do not run in parallel, so the steps below never race on it.
    ''' </summary>
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Logs in only while Principal is still unset, so later test instances reuse the session
        ' the first one opened.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Clicks the template element (a control named after its id or onclick); bDespues: once the current step returns.
    Friend Shared Sub PulsarElemento(raiz As Control, sElemento As String, Optional bDespues As Boolean = True)
        Dim c = Programa.Buscar(Of Control)(raiz, sElemento)
        ' OnMouseClick is protected, so it is reached by reflection and handed a synthetic left
        ' click of one press at point (1,1), with no real mouse input involved.
        Dim a As Action = Sub() GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
        ' With bDespues the click is queued on the control's thread and runs after the current
        ' step returns, which a click that opens a modal window or closes the form needs so the
        ' step is not blocked; without it the click runs now and the caller can read its effect at
        ' once.
        If bDespues Then c.BeginInvoke(a) Else a()
    End Sub

    ' Clicks the element sElemento of the tile whose sCampo is valor, once the current step returns.
    Private Shared Sub PulsarMosaico(f As Form, sGrid As String, sCampo As String, valor As Object, sElemento As String)
        Dim g = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, sGrid)
        ' The row handle of the tile whose sCampo equals valor is used directly as the row index
        ' of the cell clicked below.
        Dim h = CType(g.MainView, DevExpress.XtraGrid.Views.Tile.TileView).LocateByValue(sCampo, valor)
        ' The first DataGridView among the grid control's child controls receives the cell click;
        ' First throws if there is none.
        Dim t = g.Controls.OfType(Of DataGridView)().First()
        ' The column named sElemento picks the cell, so the template element's name also serves as
        ' a column name; the click is always deferred, as PulsarElemento does with bDespues.
        t.BeginInvoke(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New DataGridViewCellEventArgs(t.Columns(sElemento).Index, h)}))
    End Sub

    ' The login's step: the first user's password (with no pending tasks, whose window the login would open).
    Private Sub Entrar()
        ' Runs when the step is registered, before the login window appears, so the tasks are
        ' already done by the time the login looks for them.
        p.Sql("UPDATE TareasUsuarios SET bolRealizada=1 WHERE nIdUsuarioRecibe=1")
        p.Cuando(Function(f)
                     ' A window with no users listed yet is passed over by returning False,
                     ' leaving it for a later check.
                     If f.Text <> "Control de Acceso a usuarios" OrElse Programa.Buscar(Of DevExpress.XtraEditors.ListBoxControl)(f, "listBoxControl").ItemCount = 0 Then Return False
                     Programa.Teclear(Programa.Buscar(Of Control)(f, "txtClave"), "1")
                     Return True
                 End Function)
    End Sub

    ' The backup notice at login: its close element marks the backups seen, so the next login shows it no more.
    <Fact>
    Public Sub ElAvisoDeCopiaCerradoNoVuelve()
        ' Turns the notice on for this test only; the Finally turns it off again even when an
        ' assertion fails, so later logins in the shared session show no notice.
        p.Sql("UPDATE ConfiguracionGeneral SET bolAvisarCopiaSegFTP=1 WHERE Id=1")
        ' An unseen backup record (bolVisto 0) gives the login a notice to show.
        p.Sql("INSERT INTO InfoCopiaFTP (numID, fecFecha, Hora, bolVisto) VALUES (15001, '2027-01-15', '03:00', 0)")
        Try
            ' Steps run in the order registered: the password step first, then the notice step
            ' below, both driven once the change-connection button is pressed.
            Entrar()
            p.Cuando(Function(f)
                         If Programa.Buscar(Of Control)(f, "memInfoCopia") Is Nothing Then Return False
                         ' Deferred so that the notice form is closed only after the step has
                         ' returned.
                         PulsarElemento(f, "closebutton")
                         Return True
                     End Function)
            ' The change-connection button returns to the login, which plays the two steps
            ' registered above.
            p.Pulsar("bbiCambioConexion")
            ' p.Sql returns the query's first value, here the seen flag of the seeded record.
            Assert.True(CBool(p.Sql("SELECT bolVisto FROM InfoCopiaFTP WHERE numID=15001")))
            ' A notice shown again would keep the login waiting.
            Entrar()
            p.Pulsar("bbiCambioConexion")
        Finally
            p.Sql("UPDATE ConfiguracionGeneral SET bolAvisarCopiaSegFTP=0 WHERE Id=1")
        End Try
    End Sub

    ' The rental notices' boxes each list their own notices; the event control's boxes open their pages.
    <Fact>
    Public Sub LosRecuadrosMuestranLoQueDicen()
        ' One record per flag, so each box is expected to list exactly one of the two.
        p.Sql("INSERT INTO AvisosAlquiler (numID, strNombre, bDevolPend) VALUES (15021, 'Aviso 15021', 1)")
        p.Sql("INSERT INTO AvisosAlquiler (numID, strNombre, bFaltaStock) VALUES (15022, 'Aviso 15022', 1)")
        ' Only ids 15021 to 15022 are kept, so other notices in the database don't change the
        ' joined text; for example, the devolution box gives "15021".
        Dim Avisos As Func(Of Form, String) = Function(f) String.Join(",", Programa.Tabla(f, "grdEventos").Rows.Cast(Of DataRow).Select(Function(r) r("numID")).Where(Function(n) n >= 15021 AndAlso n <= 15022))
        p.EnVentana(Of RendaLin.Suite.II.frmAvisosAlquilerNEW)("btnAvisosAlquileres", Sub(f)
                                                                                           ' Not deferred: the grid must be reloaded before
                                                                                           ' Avisos reads it.
                                                                                           PulsarElemento(f, "OnClickDevol", False)
                                                                                           Assert.Equal("15021", Avisos(f))
                                                                                           PulsarElemento(f, "OnClickFaltaStock", False)
                                                                                           Assert.Equal("15022", Avisos(f))
                                                                                       End Sub)
        p.EnVentana(Of RendaLin.Suite.II.frmControlEventos)("btnEventosActivos", Sub(f)
                                                                                      ' The caption in lblInfo shows which page each box
                                                                                      ' opened.
                                                                                      PulsarElemento(f, "OnClick8", False)
                                                                                      Assert.Equal("ANULAR MATERIAL PENDIENTE DE SALIR", Programa.Buscar(Of Control)(f, "lblInfo").Text)
                                                                                      PulsarElemento(f, "OnClick6", False)
                                                                                      Assert.Equal("NUEVO EVENTO", Programa.Buscar(Of Control)(f, "lblInfo").Text)
                                                                                  End Sub)
    End Sub

    ' The login's options: its options window opens the connections window, whose "new" element clears it for a new
    ' connection; each close element closes its window.
    <Fact>
    Public Sub LasOpcionesDelAccesoAbrenLasConexiones()
        ' Set inside a step and checked only after the whole flow has run.
        Dim sId As String = Nothing
        p.Cuando(Function(f)
                     If f.Text <> "Control de Acceso a usuarios" OrElse Programa.Buscar(Of DevExpress.XtraEditors.ListBoxControl)(f, "listBoxControl") Is Nothing Then Return False
                     ' Deferred, as the info element opens the options window, which would block
                     ' this step.
                     PulsarElemento(f, "infobutton")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If Programa.Buscar(Of Control)(f, "cmdConexiones") Is Nothing Then Return False
                     Programa.Clic(f, "cmdConexiones")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If Programa.Buscar(Of Control)(f, "cboEmpresas") Is Nothing Then Return False
                     ' Immediate, so txtIDcon already shows the id proposed for the new connection
                     ' when it is read.
                     PulsarElemento(f, "newbutton", False)
                     sId = Programa.Buscar(Of Control)(f, "txtIDcon").Text
                     ' Closes the connections window without saving; deferred so the step returns
                     ' first.
                     PulsarElemento(f, "closebutton")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If Programa.Buscar(Of Control)(f, "cmdConexiones") Is Nothing Then Return False
                     ' Closes the options window, after which the login takes the password step
                     ' that Entrar registers.
                     PulsarElemento(f, "closebutton")
                     Return True
                 End Function)
        Entrar()
        p.Pulsar("bbiCambioConexion")
        Assert.Equal("(Auto)", sId)
    End Sub

    ' A tile's element calls its window's handler with the tile's row: the events view's conversations of an event, and
    ' the route sheets' day tile.
    <Fact>
    Public Sub ElElementoDeUnMosaicoLlamaASuManejador()
        ' Stage, event and CRM event share id 15011, and the CRM event is linked to both the stage
        ' and the event through it.
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto, bNoMostrarTexto) VALUES (15011, 15011, 'Etapa 15011', 98, -16776961, -1, 0)")
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (15011, 'Boda 15011')")
        ' p.Sql binds its trailing arguments to @p0, @p1 and so on, in order.
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdEvento, numIdUsuario, strNombreCliente, sLugar, fFechaEvento, bolArchivado) VALUES (15011, 15011, 15011, 1, 'Evento 15011', 'Sala 15011', @p0, 0)", #1/1/2099#)
        p.Cuando(Function(f)
                     If f.Name <> "frmVistaEventos" Then Return False
                     PulsarMosaico(f, "grdEventos", "numID", 15011L, "OnConversaciones")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.Name <> "frmSeguimiento" Then Return False
                     ' The note is typed straight into the text box and added; the window is
                     ' closed after the step returns so the events view can go on.
                     Programa.Buscar(Of Control)(f, "txtConversacion").Text = "Nota 15011"
                     Programa.Clic(f, "sbAñadir")
                     f.BeginInvoke(Sub() f.Close())
                     Return True
                 End Function)
        p.Pulsar("btnCrmVistaEventos")
        ' The note is stored as a follow-up of document '15011' with type "CRM", tying the
        ' conversation to the event whose tile was clicked.
        Assert.Equal("CRM", p.Sql("SELECT strTipoDoc FROM Documentos_Seg WHERE strNumDocumento='15011' AND strComentariosSeg='Nota 15011'"))
        ' The route sheets' day tile: its delete element removes that day's sheet (the question answered yes).
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES ('HR15011', 15011, @p0)", Today)
        p.Cuando(Function(f)
                     If f.Name <> "frmAsignarOperariosEvento" Then Return False
                     PulsarMosaico(f, "TileEventos", "strNumHojaRuta", "HR15011", "OnEliminarHR")
                     Return True
                 End Function)
        ' This step holds only once the sheet's row has been deleted, so the flow started by
        ' btnHojasRuta must remove it for the step to be taken.
        p.Cuando(Function(f) CInt(p.Sql("SELECT COUNT(*) FROM CRM_HojasRuta WHERE strNumHojaRuta='HR15011'")) = 0)
        ' Nothing is asserted after this; the deletion is checked by the step above.
        p.Pulsar("btnHojasRuta")
    End Sub

    ' The CRM window: a checklist step's tile marks the step done for the clicked event; the event's popup opens its quote.
    <Fact>
    Public Sub ElCheckListYLaFichaDeUnEventoDelCRM()
        ' Turns the CRM checklist on for this test; the Finally turns it off even when the window
        ' fails.
        p.Sql("UPDATE ConfiguracionGeneral SET bUsaCkeckListCrm=1 WHERE Id=1")
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto, bNoMostrarTexto) VALUES (15031, 15031, 'Etapa 15031', 97, -16776961, -1, 0)")
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdEvento, numIdUsuario, strNombreCliente, bolArchivado) VALUES (15031, 15031, 15031, 1, 'Evento 15031', 0)")
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (15031, 'Boda 15031')")
        ' One checklist step, for event type 15031, which is also the CRM event's nCdEvento.
        p.Sql("INSERT INTO Eventos_CheckList (nIdCheckList, nIdTipoEvento, sDescriCheckList) VALUES (15031, 15031, 'Paso 15031')")
        Try
            p.EnVentana(Of RendaLin.Suite.II.frmCRM_II)("btnCRM", Sub(f)
                                                                       ' Clicks the OnClickAbajo element of the stage's own
                                                                       ' template control, named after the stage id;
                                                                       ' immediate, so its effect is in place before the
                                                                       ' grid is clicked.
                                                                       PulsarElemento(Programa.Buscar(Of Control)(f, "htmlControl15031"), "OnClickAbajo", False)
                                                                       Dim t = Programa.Buscar(Of DevExpress.XtraGrid.GridControl)(f, "grdGrupos").Controls.OfType(Of DataGridView)().First()
                                                                       ' The first cell is clicked twice: left, whose pass
                                                                       ' works the checklist, then right, after which the
                                                                       ' popup is used.
                                                                       For Each b In {MouseButtons.Left, MouseButtons.Right}
                                                                           Dim m As New MouseEventArgs(b, 1, 1, 1, 0)
                                                                           ' A mouse-down is raised before the cell click, in
                                                                           ' the order a real click gives, so the grid has seen
                                                                           ' which button was pressed.
                                                                           GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {m})
                                                                           GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New DataGridViewCellMouseEventArgs(0, 0, 1, 1, m)})
                                                                           If b = MouseButtons.Left Then
                                                                               Dim ctl = Programa.Buscar(Of Control)(f, "CtlCheckList1")
                                                                               ' Editing is switched on before the step's card is
                                                                               ' clicked.
                                                                               CType(Programa.Buscar(Of Control)(ctl, "chkEditar"), DevExpress.XtraEditors.CheckEdit).Checked = True
                                                                               ' The card element of the step's control, which is
                                                                               ' named after the step's description.
                                                                               PulsarElemento(Programa.Buscar(Of Control)(ctl, "Paso 15031"), "card", False)
                                                                           End If
                                                                       Next
                                                                       ' The popup is found by name among the open forms;
                                                                       ' its quote element runs now, and the message it
                                                                       ' leaves is asserted afterwards.
                                                                       PulsarElemento(Application.OpenForms("HtmlContentPopup"), "Pre", False)
                                                                   End Sub)
        Finally
            p.Sql("UPDATE ConfiguracionGeneral SET bUsaCkeckListCrm=0 WHERE Id=1")
        End Try
        ' bIdChecList set marks the step done for event 15031.
        Assert.True(CBool(p.Sql("SELECT bIdChecList FROM CRM_CheckList WHERE nIdEvento=15031 AND nIdChecList=15031")))
        ' The one step seeded for the event's type is done, so the expected progress is 100.
        Assert.Equal(100, CInt(p.Sql("SELECT nProgresoCL FROM CRM_Eventos WHERE numID=15031")))
        ' No quote was seeded for event 15031, so the quote element shows this message.
        Assert.Contains("Este Evento no tiene ningún Presupuesto Vinculado", p.Mensajes)
    End Sub

    ' The customer's and the supplier's balance windows close with their close element.
    <Fact>
    Public Sub LosSaldosSeCierranConSuElemento()
        ' Each pass registers its steps and runs them with its own button before the next pass
        ' starts, so the captured sFicha is always the current one.
        For Each sFicha In {"Clientes", "Proveedores"}
            p.Cuando(Function(f)
                         If f.Name <> "frm" & sFicha Then Return False
                         ' nbSaldoPend is read by reflection as a property, public or not, and its
                         ' click is deferred until the step returns.
                         Dim nb = CType(f.GetType().GetProperty("nbSaldoPend", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.Navigation.NavElement)
                         f.BeginInvoke(Sub() nb.PerformClick())
                         Return True
                     End Function)
            p.Cuando(Function(f)
                         ' The balance window is recognised as a DirectXForm holding grdApuntes.
                         If Not TypeOf f Is DevExpress.XtraEditors.DirectXForm OrElse Programa.Buscar(Of Control)(f, "grdApuntes") Is Nothing Then Return False
                         PulsarElemento(f, "closebutton")
                         Return True
                     End Function)
            ' Holds once the file's form is back with no DirectXForm left open, which shows that
            ' the close element closed the balance window.
            p.Cuando(Function(f) f.Name = "frm" & sFicha AndAlso Not Application.OpenForms.OfType(Of DevExpress.XtraEditors.DirectXForm).Any())
            p.Pulsar("btn" & sFicha)
        Next
    End Sub

    ' An event's form, opened by a tile's event element: the place typed there is saved to the event.
    Private Sub GuardarEvento(sLugar As String)
        ' Only registers the step; the caller's p.Pulsar runs it later, when the form shows.
        p.Cuando(Function(f)
                     If f.Name <> "CustomAppointmentForm" Then Return False
                     Programa.Buscar(Of Control)(f, "txtLugar").Text = sLugar
                     Programa.Clic(f, "cmdGuardar")
                     Return True
                 End Function)
    End Sub

    ' An event of the user with a route sheet for today.
    Private Sub EventoConHoja(n As Integer)
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (@p0, 'Boda')", n)
        ' @p0 fills both numID and nCdEvento and @p1 both dates; the event has stage 0 and user 1.
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdEvento, numIdUsuario, strNombreCliente, fFechaEvento, fFechaEventoFin, bolArchivado) VALUES (@p0, 0, @p0, 1, 'Evento', @p1, @p1, 0)", n, Today)
        ' The sheet number is "HR" followed by n, for example HR21001, which is how the tests
        ' locate its tile.
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES (@p0, @p1, @p2)", "HR" & n, n, Today)
    End Sub

    ' The route sheets: an operator's day element opens that day's appointment, saved for that day; a sheet's event
    ' element opens its event.
    <Fact>
    Public Sub LasHojasDeRutaAbrenLaCitaDelDiaYElEvento()
        EventoConHoja(21001)
        ' An active operator whose tile is located by numCdOperario 21001.
        p.Sql("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, numCdTecnico, bolActivo, bAdminAppMovil) VALUES (21001, 'Operario', '21001', 21001, 1, 0)")
        p.Cuando(Function(f)
                     If f.Name <> "frmAsignarOperariosEvento" Then Return False
                     PulsarMosaico(f, "TileOperarios", "numCdOperario", 21001L, "idL")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.Name <> "AppointmentGeneral" Then Return False
                     ' The first accept runs immediately with the title still empty, so the window
                     ' is still open for the title typed next.
                     Programa.Clic(f, "cmdAceptar", False)
                     Programa.Buscar(Of Control)(f, "txtTitulo").Text = "Cita 21001"
                     ' The second accept is deferred, as it closes the window.
                     Programa.Clic(f, "cmdAceptar")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.Name <> "frmAsignarOperariosEvento" Then Return False
                     PulsarMosaico(f, "TileEventos", "strNumHojaRuta", "HR21001", "OnEvento")
                     Return True
                 End Function)
        GuardarEvento("Sala 21001")
        p.Pulsar("btnHojasRuta")
        ' Accepted first with no title, the appointment was not saved.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CalendarioGeneral WHERE numCdOperario=21001")))
        ' The expected date is the Monday of the current week: (DayOfWeek + 6) Mod 7 counts the
        ' days since Monday, so Wednesday (3) steps back 2 days and Sunday (0) steps back 6.
        Assert.Equal(Today.AddDays(-((Today.DayOfWeek + 6) Mod 7)), CDate(p.Sql("SELECT fFechaIni FROM CalendarioGeneral WHERE numCdOperario=21001 AND strTitulo='Cita 21001'")).Date)
        ' The place typed in the event form reached the CRM event.
        Assert.Equal("Sala 21001", p.Sql("SELECT sLugar FROM CRM_Eventos WHERE numID=21001"))
    End Sub

    ' The CRM's event selector: a route sheet's event element opens its event.
    <Fact>
    Public Sub ElSelectorDeEventosAbreElEvento()
        EventoConHoja(21002)
        p.Cuando(Function(f)
                     If f.Name <> "frmCRM_II" Then Return False
                     ' bbSelectorEventos is read by reflection as a property and clicked after the
                     ' step returns.
                     Dim b = CType(f.GetType().GetProperty("bbSelectorEventos", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.BarButtonItem)
                     f.BeginInvoke(Sub() b.PerformClick())
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     If f.Name <> "frmSelectorEventos" Then Return False
                     PulsarMosaico(f, "TileEventos", "strNumHojaRuta", "HR21002", "OnEvento")
                     Return True
                 End Function)
        GuardarEvento("Sala 21002")
        ' The CRM button runs the three steps in turn, with the event form saving "Sala 21002".
        p.Pulsar("btnCRM")
        Assert.Equal("Sala 21002", p.Sql("SELECT sLugar FROM CRM_Eventos WHERE numID=21002"))
    End Sub

    ' The events view's tile: its quote, order and invoice elements open the event's documents, its event element the
    ' event's form and its route-sheet element the CRM window on that event.
    <Fact>
    Public Sub LosElementosDeLaVistaDeEventosAbrenLoSuyo()
        p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto, bNoMostrarTexto) VALUES (21003, 21003, 'Etapa 21003', 96, -16776961, -1, 0)")
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (21003, 'Boda 21003')")
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdEvento, numIdUsuario, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin, bolArchivado) VALUES (21003, 21003, 21003, 1, 'Evento 21003', 'Sala', @p0, @p0, 0)", #1/1/2099#)
        ' A quote, an order and an invoice, all linked by numIdEvento 21003 and numbered P21003,
        ' A21003 and F21003.
        p.Sql("INSERT INTO PreClientes (strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, numIdEvento) VALUES ('P21003', @p0, 1, 'Cliente', 21003)", Today)
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente, numIdEvento) VALUES ('A21003', @p0, 1, 'Cliente', 21003)", Today)
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, numIdEvento) VALUES ('F21003', 'A', @p0, 1, 'Cliente', 21003)", Today)
        Dim abiertos As New List(Of String)
        ' Each entry reads element:form:field; the field's text is recorded once that form shows
        ' it.
        For Each par In {"Pre:frmPresupuestosClientes:txtNumeroDoc", "Ped:frmPedidosClientes:txtNumeroDoc", "Fac:frmFacturasClientes:txtNumeroDoc", "OnEvento:CustomAppointmentForm:txtNombre", "OnHojaRuta:frmCRM_II:txtNombre"}
            Dim a = par.Split(":"c)
            p.Cuando(Function(f)
                         If f.Name <> "frmVistaEventos" Then Return False
                         PulsarMosaico(f, "grdEventos", "numID", 21003L, a(0))
                         Return True
                     End Function)
            p.Cuando(Function(f)
                         ' An empty field means the form has not loaded yet, so the step returns
                         ' False and waits for a later check.
                         If f.Name <> a(1) OrElse Programa.Buscar(Of Control)(f, a(2)).Text = "" Then Return False
                         abiertos.Add(Programa.Buscar(Of Control)(f, a(2)).Text)
                         ' Only the event form is closed by the test.
                         If a(0) = "OnEvento" Then f.BeginInvoke(Sub() f.Close())
                         Return True
                     End Function)
        Next
        p.Pulsar("btnCrmVistaEventos")
        ' Five texts in click order: the three document numbers, then the client name shown by
        ' both the event form and the CRM window.
        Assert.Equal("P21003,A21003,F21003,Evento 21003,Evento 21003", String.Join(",", abiertos))
    End Sub

    ' The event control's boxes list the orders of their state (with no event type chosen, all types), and an event
    ' with a time of day on the last day of the dates chosen too.
    <Fact>
    Public Sub LosRecuadrosDelControlDeEventosListanSusPedidos()
        ' An event dated today at midnight, linked to order A21004, which has strTieneOrden 'NO'.
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdEvento, numIdUsuario, strNombreCliente, fFechaEvento, bolArchivado) VALUES (21004, 0, 21004, 1, 'Evento 21004', @p0, 0)", Today)
        p.Sql("INSERT INTO PedClientes (strNumPedido, fecFecha, numCdCliente, strNomCliente, numIdEvento, strTieneOrden) VALUES ('A21004', @p0, 1, 'Cliente', 21004, 'NO')", Today)
        p.Sql("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, numCantidad, numSalidas) VALUES (21004, 'A21004', 'R21004', 2, 1)")
        Dim s As String = "", sHora As String = ""
        p.EnVentana(Of RendaLin.Suite.II.frmControlEventos)("btnEventosActivos", Sub(f)
                                                                                      For Each n In {"OnClick1", "OnClick2", "OnClick3", "OnClick4", "OnClick5"}
                                                                                          PulsarElemento(f, n, False)
                                                                                          ' Each box adds its caption and the number of grid
                                                                                          ' rows holding order A21004, for example "SALIDA DE
                                                                                          ' MATERIAL:1;".
                                                                                          s &= Programa.Buscar(Of Control)(f, "lblInfo").Text & ":" & Programa.Tabla(f, "grdEventos").Select("strNumPedido='A21004'").Length & ";"
                                                                                      Next
                                                                                      ' Moves the event to 10:00 today while the window is
                                                                                      ' open; the clicks below reload the boxes.
                                                                                      p.Sql("UPDATE CRM_Eventos SET fFechaEvento=@p0 WHERE numID=21004", Today.AddHours(10))
                                                                                      ' Sets a range from yesterday to today: an event at
                                                                                      ' 10:00 on the last day must still be listed, so the
                                                                                      ' upper bound has to cover the whole day.
                                                                                      Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "dtDeFecha").EditValue = Today.AddDays(-1)
                                                                                      Programa.Buscar(Of DevExpress.XtraEditors.BaseEdit)(f, "dtAFecha").EditValue = Today
                                                                                      For Each n In {"OnClick1", "OnClick2", "OnClick3", "OnClick4", "OnClick5"}
                                                                                          PulsarElemento(f, n, False)
                                                                                          ' One digit per box; "11111" means every box still
                                                                                          ' lists the order.
                                                                                          sHora &= Programa.Tabla(f, "grdEventos").Select("strNumPedido='A21004'").Length
                                                                                      Next
                                                                                  End Sub)
        Assert.Equal("SALIDA DE MATERIAL:1;DEVOLUCIÓN DE MATERIAL:1;AÑADIR MATERIAL A EVENTO ACTIVO:1;ENVIAR MATERIAL DE UN EVENTO A OTRO:1;EVENTOS SIN ORDEN DE CARGA:1;", s)
        Assert.Equal("11111", sHora)
        ' No box showed any message.
        Assert.Empty(p.Mensajes)
    End Sub

    ' The connections window (from the login's info element and its options window): its ok element adds the connection
    ' typed, once it connects, and its delete element removes the chosen one (the question answered yes).
    <Fact>
    Public Sub LaConexionNuevaSeAñadeYSeElimina()
        ' The connection list file beside the test binaries; bAñadida and fNueva are set inside
        ' the steps and read later.
        Dim sXml = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Conexiones.xml"), bAñadida As Boolean, fNueva As Form = Nothing
        Dim Empresas As Func(Of Form, DevExpress.XtraEditors.ComboBoxEdit) = Function(f) Programa.Buscar(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "cboEmpresas")
        ' Builds a step for the options window that clicks the close element deferred, or any
        ' other button through Programa.Clic.
        Dim Opciones As Func(Of String, Func(Of Form, Boolean)) = Function(sBoton) Function(f)
                                                                                        If Programa.Buscar(Of Control)(f, "cmdConexiones") Is Nothing Then Return False
                                                                                        If sBoton = "closebutton" Then PulsarElemento(f, sBoton) Else Programa.Clic(f, sBoton)
                                                                                        Return True
                                                                                    End Function
        ' The first step takes the first form holding the info element.
        p.Cuando(Function(f)
                     If Programa.Buscar(Of Control)(f, "infobutton") Is Nothing Then Return False
                     PulsarElemento(f, "infobutton")
                     Return True
                 End Function)
        p.Cuando(Opciones("cmdConexiones"))
        p.Cuando(Function(f)
                     If Empresas(f) Is Nothing Then Return False
                     fNueva = f
                     ' New, then ok with no company name, both immediately; this shows the
                     ' "Introduzca el nombre de la Empresa" message asserted at the end.
                     PulsarElemento(f, "newbutton", False)
                     PulsarElemento(f, "ok", False)
                     Empresas(f).Text = "Empresa 21005"
                     ' SQL Server's host,port form, pointing at the test server's port.
                     Programa.Buscar(Of Control)(f, "cboServer").Text = "127.0.0.1," & p.Servidor.Puerto
                     CType(Programa.Buscar(Of Control)(f, "rgSqlConnect"), DevExpress.XtraEditors.RadioGroup).EditValue = False
                     Programa.Buscar(Of Control)(f, "teLogin").Text = "sa"
                     Programa.Buscar(Of Control)(f, "tePassword").Text = ServidorPruebas.Clave
                     Programa.Buscar(Of Control)(f, "cboBDName").Text = "RendaLin"
                     ' Deferred, since the ok may close the window once the connection has been
                     ' made.
                     PulsarElemento(f, "ok")
                     Return True
                 End Function)
        ' The options window opens the connections list a second time.
        p.Cuando(Opciones("cmdConexiones"))
        p.Cuando(Function(f)
                     ' The earlier window is skipped, so only the reopened one is used.
                     If f Is fNueva OrElse Empresas(f) Is Nothing Then Return False
                     ' Reads the file before deleting, to show that the ok saved the connection.
                     bAñadida = IO.File.ReadAllText(sXml).Contains("Empresa 21005")
                     Empresas(f).SelectedIndex = Empresas(f).Properties.Items.IndexOf("Empresa 21005")
                     ' Deferred, since the delete asks a question.
                     PulsarElemento(f, "delbutton")
                     Return True
                 End Function)
        p.Cuando(Function(f)
                     ' Holds only for a list without the company, so the window is closed only
                     ' after the deletion.
                     If Empresas(f) Is Nothing OrElse Empresas(f).Properties.Items.Contains("Empresa 21005") Then Return False
                     PulsarElemento(f, "closebutton")
                     Return True
                 End Function)
        ' Closes the options window, leaving the login to the password step.
        p.Cuando(Opciones("closebutton"))
        Entrar()
        p.Pulsar("bbiCambioConexion")
        Assert.True(bAñadida)
        ' After the delete, the file no longer holds the company.
        Assert.DoesNotContain("Empresa 21005", IO.File.ReadAllText(sXml))
        Assert.Contains("Introduzca el nombre de la Empresa", p.Mensajes)
        Assert.Contains("Conexión de empresa eliminada.", p.Mensajes)
    End Sub
End Class
