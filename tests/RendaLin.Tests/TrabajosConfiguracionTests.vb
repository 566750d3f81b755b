' Drives the running program through its main ribbon, using the shared Programa fixture: a ribbon
' click opens a window, and a callback acts in it and closes it. Each window callback is
' registered with p.Cuando before the click. The callback receives each Form and returns True only
' for the window it handles. The click is then run through p.Ejecutar, p.EsperarPasos is asserted,
' and p.Recoger runs last. Results are read back with p.Sql from the database and from the
' messages collected in p.Mensajes. CreaUnUsuario leaves the session as the Administrador user
' with password "1", so the tests after it still run as user 1.
Imports System.Reflection

' Users, general settings, clocking in and the windows that the user's own settings open.
<Collection("Programa")>
Public Class TrabajosConfiguracionTests
    ''' <summary>
    ''' The shared fixture, injected by the "Programa" collection, so every test class in it works
    ''' on the same program instance and database.
    ''' </summary>
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Logs in with password "1" only when no main window exists yet, so a session left by an
        ' earlier class is reused.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Clicks the ribbon item; paso acts in the window that opens (name sVentana) and closes it.
    Private Sub Abrir(sBoton As String, sVentana As String, Optional paso As Action(Of Form) = Nothing)
        ' Registered before the click because the window opens while the click runs; any other
        ' window returns False and stays unhandled.
        p.Cuando(Function(f)
                     If f.Name <> sVentana Then Return False
                     ' With no step the window is simply closed; a step given here is responsible
                     ' for closing or finishing the window itself.
                     If paso IsNot Nothing Then paso(f) Else f.Close()
                     Return True
                 End Function)
        Try
            ' The ribbon item is looked up by name, so a missing name fails here, before any
            ' window opens.
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick())
            ' When the callback never ran, the failure text lists the captured messages and errors
            ' to show what the program said instead.
            Assert.True(p.EsperarPasos(), sBoton & " no abrió " & sVentana & ". " & String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            ' Runs in Finally so that the fixture is cleaned up for the next test even when the
            ' assertion fails.
            p.Recoger()
        End Try
    End Sub

    Private Shared Function Miembro(f As Form, sNombre As String) As Object
        ' Reads a property by reflection, public or not; a name that is not an instance property
        ' makes GetProperty return Nothing and the call throw.
        Return f.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    <Fact>
    Public Sub CreaUnUsuario()
        Abrir("btnCrearUsu", "frmNuevoUsuario", Sub(f)
                                                     ' The name, password and warehouse typed here are
                                                     ' the same values the SELECT below filters on, so a
                                                     ' row is found only if all three were saved.
                                                     Programa.Buscar(Of Control)(f, "txtUsuario").Text = "Usuario Nuevo"
                                                     Programa.Buscar(Of Control)(f, "txtContraUsu").Text = "clave"
                                                     Programa.Buscar(Of DevExpress.XtraEditors.SearchLookUpEdit)(f, "slueAlmacen").EditValue = 1
                                                     Dim b = Programa.Buscar(Of DevExpress.XtraEditors.SimpleButton)(f, "nbGuardar")
                                                     ' The save click is posted with BeginInvoke, so it
                                                     ' runs after this callback has returned True.
                                                     b.BeginInvoke(Sub() b.PerformClick())
                                                 End Sub)
        ' The department is not typed in the window, so this checks the value the save gives a new
        ' user.
        Assert.Equal("ADMINISTRACIÓN", p.Sql("SELECT strDepartamento FROM ConfiguracionUsuarios WHERE strUsuario='Usuario Nuevo' AND strClave='clave' AND numAlmaPredetV=1"))
        ' The new user, picked in the login list, enters with its password after a wrong one; then the first user again.
        Try
            Dim sTitulo As String = Nothing
            ' One login callback is queued per password: "mala" is tried first and must raise the
            ' wrong-password message, then "clave" gets in.
            CambiarDeUsuario("Usuario Nuevo", "mala", "clave")
            ' The caption is read on the UI thread through p.Ejecutar; it carries the name of the
            ' user now logged in.
            p.Ejecutar(Sub() sTitulo = p.Principal.bbiCambioConexion.Caption)
            Assert.Contains("!!!Contraseña Incorrecta!!!", p.Mensajes)
            Assert.Contains("Usuario: Usuario Nuevo", sTitulo)
        Finally
            ' Runs even when an assertion fails, so later tests are still logged in as
            ' Administrador.
            CambiarDeUsuario("Administrador", "1")
        End Try
    End Sub

    ' bbiCambioConexion: the user's item in the login list is clicked, then each password typed (with no pending tasks,
    ' whose window the login would open).
    Private Sub CambiarDeUsuario(sUsuario As String, ParamArray claves() As String)
        p.Sql("UPDATE TareasUsuarios SET bolRealizada=1")
        For Each sClave In claves
            ' One callback per password, registered in order, so each appearance of the login
            ' window types the next password.
            p.Cuando(Function(f)
                         Dim lista = Programa.Buscar(Of DevExpress.XtraEditors.ListBoxControl)(f, "listBoxControl")
                         ' Returns False while the list is still empty, so the callback is offered
                         ' the window again once the users are loaded.
                         If f.Text <> "Control de Acceso a usuarios" OrElse lista.ItemCount = 0 Then Return False
                         ' First throws when the user is not in the list, which fails the test
                         ' instead of clicking the wrong item.
                         Dim i = Enumerable.Range(0, lista.ItemCount).First(Function(n) CType(lista.Items(n), RendaLin.Suite.II.cUser).Usuario = sUsuario)
                         lista.SelectedIndex = i
                         Dim r = lista.GetItemRectangle(i)
                         ' Calls the protected OnMouseClick by reflection, at a point 2 pixels
                         ' inside the item's rectangle, so the list's click handling sees that
                         ' item.
                         GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lista, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0)})
                         Programa.Teclear(Programa.Buscar(Of Control)(f, "txtClave"), sClave)
                         Return True
                     End Function)
        Next
        ' Cleared so that the caller's asserts see only the messages raised by this change of
        ' user.
        p.Mensajes.Clear()
        p.Pulsar("bbiCambioConexion")
    End Sub

    ' A stage lookup left with no choice saves as 0 with the rest.
    <Fact>
    Public Sub GuardaLaConfiguracionGeneral()
        ' Seeds 7 first, so a 0 read afterwards can only come from the saved empty lookup.
        p.Sql("UPDATE ConfiguracionGeneral SET nCambioEtapaCobrado=7 WHERE Id=1")
        Abrir("btnConfigGral", "frmConfiGeneral", Sub(f)
                                                      ' The admin password is typed first; the edits and
                                                      ' the save are posted so that they run after the
                                                      ' typing has been handled.
                                                      Programa.Teclear(Programa.Buscar(Of Control)(f, "txtClaveAdmin"), "1")
                                                      f.BeginInvoke(Sub()
                                                                        Programa.Buscar(Of Control)(f, "txtPoblacionEmp").Text = "Villanueva"
                                                                        CType(Miembro(f, "slueCambioEtapaCobrado"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = Nothing
                                                                        CType(Miembro(f, "nbGuardar"), DevExpress.XtraBars.Navigation.NavElement).PerformClick()
                                                                    End Sub)
                                                  End Sub)
        Assert.Equal("Villanueva", p.Sql("SELECT sPoblacionEmp FROM ConfiguracionGeneral WHERE Id=1"))
        ' The company name is not touched in the window, so this checks that saving keeps fields
        ' the user did not change.
        Assert.Equal("RendaLin", p.Sql("SELECT sNombreEmpresa FROM ConfiguracionGeneral WHERE Id=1"))
        Assert.Equal(0, CInt(p.Sql("SELECT nCambioEtapaCobrado FROM ConfiguracionGeneral WHERE Id=1")))
    End Sub

    <Fact>
    Public Sub GuardaLaConfiguracionDelUsuario()
        Abrir("btnConfigUsu", "frmConfiUsuarios", Sub(f)
                                                      ' The panel holds one FlowLayoutPanel per field,
                                                      ' tagged with its column name; the second child of
                                                      ' the strDepartamento panel is taken as its editor.
                                                      Dim txt = CType(Miembro(f, "pnlCampos"), Control).Controls.OfType(Of FlowLayoutPanel)().First(Function(c) CStr(c.Tag) = "strDepartamento").Controls(1)
                                                      txt.Text = "VENTAS"
                                                      Dim b = CType(Miembro(f, "btnGuardar"), DevExpress.XtraEditors.SimpleButton)
                                                      ' Save and close run together in one posted call,
                                                      ' after the text change above.
                                                      b.BeginInvoke(Sub()
                                                                        b.PerformClick()
                                                                        f.Close()
                                                                    End Sub)
                                                  End Sub)
        Assert.Equal("VENTAS", p.Sql("SELECT strDepartamento FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
    End Sub

    ' The user's operator clocks in, then out.
    <Fact>
    Public Sub FichaEntradaYSalida()
        ' A linked operator is added only when user 1 has none, so repeated runs don't duplicate
        ' it.
        If p.Sql("SELECT COUNT(*) FROM Operarios WHERE numCdUsuario=1") = 0 Then p.Sql("INSERT INTO Operarios (numCodigo, strNombre, numCdUsuario) VALUES (9501, 'Operario Uno', 1)")
        Abrir("btnFichar", "frmFicharNew", Sub(f)
                                               Dim b = CType(Miembro(f, "btnFichar"), DevExpress.XtraEditors.SimpleButton)
                                               ' The first click clocks in and the second clocks
                                               ' out; only then does the row get an exit time.
                                               b.PerformClick()
                                               b.PerformClick()
                                               f.Close()
                                           End Sub)
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM HorarioLaboral WHERE strNombre='Operario Uno' AND sHoraSalida IS NOT NULL")))
    End Sub

    ' The old attendance window (the attendance window's "Antiguo" button) totals an operator's days in hours and
    ' minutes: two days of 8:45 each make 17:30 (rows 9510-9511).
    <Fact>
    Public Sub ElControlHorarioSumaHorasYMinutos()
        ' Rows 9510 and 9511 belong to this operator alone, so the grid total covers just these
        ' two days.
        p.Sql("INSERT INTO Operarios (numCodigo, strNombre) VALUES (9510, 'Operario 9510')")
        For Each n In {10, 11}
            ' Each day runs from 8:00 to 16:45, which is 8 h 45 min.
            p.Sql("INSERT INTO ControlHorario (numID, numCdOperario, strNombre, fDia, sHoraEntradaMa, sHoraSalidaMa) VALUES (@p0, 9510, 'Operario 9510', @p1, @p2, @p3)", 9500 + n, New Date(2031, 3, n), New Date(2031, 3, n, 8, 0, 0), New Date(2031, 3, n, 16, 45, 0))
        Next
        Dim nTotal As Object = Nothing
        Abrir("cmdAsistenciaPersonal", "frmControlHorarioNew", Sub(f)
                                                                   Programa.Clic(f, "SimpleButton1", False)
                                                                   ' The old window is found among the open forms after
                                                                   ' the button click, because the click does not
                                                                   ' return it.
                                                                   Dim h = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmControlHorario)().First()
                                                                   h.dtDeFecha.EditValue = #3/10/2031# : h.dtAFecha.EditValue = #3/11/2031#
                                                                   h.btnAceptar.PerformClick()
                                                                   ' The footer sum is read before the window closes.
                                                                   nTotal = h.GridDetallesView.Columns("nHorasTotalDia").SummaryItem.SummaryValue
                                                                   h.Close()
                                                                   f.Close()
                                                               End Sub)
        ' 8:45 + 8:45 = 17 h 30 min, which the summary holds as 17.30 (hours, then minutes as
        ' hundredths), not 17.5; the check uses 2 decimals.
        Assert.Equal(17.3, CDbl(nTotal), 2)
    End Sub

    ' Each window opens for a user whose settings allow it: a lock password, the finance access, a linked operator.
    <Fact>
    Public Sub AbreLasVentanasQueElUsuarioTienePermitidas()
        ' The lock password '77' and the finance access are set on user 1 before any window opens,
        ' because the windows read these settings.
        p.Sql("UPDATE ConfiguracionUsuarios SET sClaveBlocSalidasAlma='77', bAccesoEstraFinan=1 WHERE numIdUsuario=1")
        If p.Sql("SELECT COUNT(*) FROM Operarios WHERE numCdUsuario=1") = 0 Then p.Sql("INSERT INTO Operarios (numCodigo, strNombre, numCdUsuario) VALUES (9501, 'Operario Uno', 1)")
        ' The lock window stays until its password unlocks it.
        Dim bBloqueado As Boolean
        Abrir("btnBloqueoAlmacen", "frmBloqueoAlmacen", Sub(f)
                                                           ' Read inside the step while the window is still
                                                           ' open, to prove that opening it set the lock.
                                                           bBloqueado = CBool(p.Sql("SELECT bBlocSalidasAlma FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
                                                           Programa.Teclear(Programa.Buscar(Of Control)(f, "txtDesbloqueo"), "77")
                                                       End Sub)
        Assert.True(bBloqueado)
        ' After '77' is typed the flag is cleared in the database.
        Assert.False(CBool(p.Sql("SELECT bBlocSalidasAlma FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
        ' Each of these only has to open for user 1; with no step, Abrir just closes it.
        Abrir("btnCierreGastosMes", "frmEstratComerFinanciera")
        Abrir("btnCalenGeral", "frmCalendarioGeneral")
    End Sub

    <Fact>
    Public Sub CierraLasVentanasAbiertas()
        Dim n As Integer
        ' All clicks run in one UI call; the count is taken before Cerrar Ventanas, so n covers
        ' the main window plus the two just opened.
        p.Ejecutar(Sub()
                       p.Principal.RibbonControl1.Items("btnFactuPorAños").PerformClick()
                       p.Principal.RibbonControl1.Items("btnResumenDispoPed").PerformClick()
                       n = Application.OpenForms.Count
                       p.Principal.RibbonControl1.Items("btnCerrarVentanas").PerformClick()
                   End Sub)
        Dim abiertas As New List(Of String)
        ' The main window is left out; every other form still open is listed by name.
        p.Ejecutar(Sub() abiertas = Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot p.Principal).Select(Function(f) f.Name).ToList())
        Assert.True(n >= 3)
        Assert.Empty(abiertas)
    End Sub

    ' A window that refuses to close (a carrier being made, its required fields empty) stays open; the others close,
    ' with Cerrar Ventanas as before the update download.
    <Theory>
    <InlineData("btnCerrarVentanas")>
    <InlineData("BarButtonItem9")>
    Public Sub CierraLasVentanasSalvoLaQueNoSeDejaCerrar(sBoton As String)
        Dim abiertas As New List(Of String)
        Try
            ' The opening, the refusal and the listing all happen in one UI call, before any
            ' cleanup.
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnTransportistas").PerformClick()
                           ' aceAltas starts a new carrier, leaving its required fields empty,
                           ' which is what makes the window refuse to close.
                           Application.OpenForms.OfType(Of RendaLin.Suite.II.frmTransportistas)().First().CtlBarraMto.aceAltas.PerformClick()
                           p.Principal.RibbonControl1.Items("btnFactuPorAños").PerformClick()
                           p.Principal.RibbonControl1.Items(sBoton).PerformClick()
                           abiertas = Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot p.Principal).Select(Function(f) f.Name).ToList()
                       End Sub, 30)
        Finally
            ' Its required fields still empty, it goes on refusing to close: it is disposed, so that no later test finds it.
            p.Ejecutar(Sub() Application.OpenForms.OfType(Of RendaLin.Suite.II.frmTransportistas)().First().Dispose())
            p.Recoger()
        End Try
        ' Exactly one window is left, and it is the carrier window; the yearly invoices window was
        ' closed.
        Assert.Equal({"frmTransportistas"}, abiertas)
    End Sub

    ' Leaving the program while a window is open is refused, and the rental notices stay open.
    <Fact>
    Public Sub NoSaleConVentanasAbiertasYDejaLosAvisos()
        Dim bAvisos As Boolean
        Try
            ' Cleared so the refusal message asserted below comes from this close attempt.
            p.Mensajes.Clear()
            p.Ejecutar(Sub()
                           p.Principal.RibbonControl1.Items("btnAvisosAlquileres").PerformClick()
                           p.Principal.RibbonControl1.Items("btnFactuPorAños").PerformClick()
                           ' Closing the main window while another window is open should be
                           ' refused, with the notices window still open.
                           p.Principal.Close()
                           bAvisos = Application.OpenForms.OfType(Of RendaLin.Suite.II.frmAvisosAlquilerNEW)().Any()
                       End Sub)
        Finally
            p.Recoger()
        End Try
        ' Matched with Contains, since the refusal text may carry more words around "Imposible
        ' Finalizar".
        Assert.Contains(p.Mensajes, Function(m) m.Contains("Imposible Finalizar"))
        Assert.True(bAvisos)
    End Sub
End Class
