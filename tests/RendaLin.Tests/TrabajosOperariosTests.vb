' Runs the operator windows, their calendar, notices and call-ups, CRM events with their route
' sheets, payments, gallery, contacts and documents, and the operators' payroll through the
' program's own windows, then checks what those windows showed and saved. Each test inserts its
' rows with fixed codes through p.Sql, with Operario and EventoCRM adding the operator and event
' rows that several tests share. It then registers handlers with p.Cuando, each acting on a
' matching form and returning True once it has acted, and opens the first window with p.Pulsar or
' p.EnVentana. Captured strings and later queries are asserted afterwards. Grid clicks and key
' presses are raised through reflection on protected members, and shared Programa state (Mensajes,
' Respuesta, a user setting) is counted from a mark, cleared or restored in Finally blocks.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports RendaLin.Suite.II

' Operarios, calendario de operarios y hojas de ruta (filas de prueba 9800-9899).
<Collection("Programa")>
Public Class TrabajosOperariosTests
    ''' <summary>
    ''' The Programa shared by the "Programa" collection; its Mensajes grows across tests, which is
    ''' why several tests count from a mark n0 or clear it first.
    ''' </summary>
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        ' Entrar("1") is called only when no main window exists yet, so the session opened by an
        ' earlier test is reused.
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Operario activo y freelance (una vez por ejecución).
    Private Sub Operario(n As Integer, sNombre As String)
        ' Guarded so that a code used twice, or a rerun on the same database, inserts the operator
        ' only once; the surname 'Prueba' is what the assertions join to the name, as in "Benito
        ' Prueba" or "Carmen Prueba".
        If CInt(p.Sql("SELECT COUNT(*) FROM Operarios WHERE numCodigo=@p0", n)) = 0 Then
            p.Sql("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, strNif, bolActivo, bolFreelance) VALUES (@p0, @p1, 'Prueba', '9800X', 1, 1)", n, sNombre)
        End If
    End Sub

    ' La primera rejilla de la ventana (las de los controles de usuario no llevan nombre).
    Private Shared Function Rejilla(c As Control) As GridControl
        ' Depth-first: returns c itself when it is a GridControl, otherwise the first grid found
        ' among its children in order, or Nothing; Select is lazy, so the search stops at the
        ' first grid found.
        Return If(TryCast(c, GridControl), c.Controls.Cast(Of Control).Select(Function(h) Rejilla(h)).FirstOrDefault(Function(g) g IsNot Nothing))
    End Function

    ' Evento del CRM (etapa 9800, cliente 9800, espacio 9800) de dos días, del 10 de marzo de 2027 en adelante.
    Private Sub EventoCRM(nId As Integer, sNombre As String)
        ' The customer, stage, event type and space that every test event uses are inserted only
        ' while CRM row 9800 is missing, so they exist once per database.
        If CInt(p.Sql("SELECT COUNT(*) FROM CRM WHERE ID=9800")) = 0 Then
            p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9800, 'Cliente 9800')")
            p.Sql("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa) VALUES (9800, 9800, 'Etapa 9800')")
            p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento, bNoGenerarHR) VALUES (9801, 'Tipo 9801', 0)")
            p.Sql("INSERT INTO CRM_Espacios (numIdEspacio, strEspacio) VALUES (9800, 'Finca 9800')")
        End If
        ' Each call adds a CRM_Eventos row for nId with no guard, so each test passes its own id;
        ' the event belongs to user 1, is not archived and runs 10 and 11 March 2027, the two days
        ' that give two route sheets in LasHojasDeRutaDelEventoSeCreanPorDia.
        p.Sql("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, numIdEspacio, sLugar, fFechaEvento, fFechaEventoFin, bolArchivado) " &
            "VALUES (@p0, 9800, 1, 9800, 9801, @p1, 9800, 'Finca 9800', @p2, @p3, 0)", nId, sNombre, New Date(2027, 3, 10), New Date(2027, 3, 11))
    End Sub

    ' En el CRM abierto desde la cinta, el evento nId se elige en los últimos eventos y se abre con doble clic.
    Private Sub AbrirEventoCRM(nId As Integer)
        ' Two handlers in order: the first clicks the event in grdEventos once it is listed; the
        ' second, in grdGrupos, waits for that click to focus the same event and opens it.
        p.Cuando(Function(f)
                   ' Una vez cargados los últimos eventos.
                   If f.Name <> "frmCRM_II" OrElse CType(Programa.Buscar(Of GridControl)(f, "grdEventos").MainView, DevExpress.XtraGrid.Views.Base.ColumnView).LocateByValue("numID", nId) < 0 Then Return False
                   ClicFila(Programa.Buscar(Of GridControl)(f, "grdEventos"), "numID", nId)
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" Then Return False
                   Dim g = Programa.Buscar(Of GridControl)(f, "grdGrupos")
                   Dim v = CType(g.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                   ' A focused numID that differs, or no focused row at all, means the click has
                   ' not yet reached grdGrupos, so the handler waits.
                   If v.FocusedRowHandle < 0 OrElse CInt(v.GetFocusedRowCellValue("numID")) <> nId Then Return False
                   ' The customer-name column is focused so that the double click lands on that
                   ' cell of the event's row.
                   v.FocusedColumn = v.Columns("strNombreCliente")
                   Programa.DobleClic(g)
                   Return True
               End Function)
    End Sub

    ''' <summary>
    ''' Index of the page shown in the NavigationMAIN frame: the tests wait for 1 once an event is
    ''' open and for 2 after cmdInfoEvento.
    ''' </summary>
    Private Shared Function Pagina(f As Form) As Integer
        Return CType(Programa.Buscar(Of Control)(f, "NavigationMAIN"), DevExpress.XtraBars.Navigation.NavigationFrame).SelectedPageIndex
    End Function

    ' Pulsa (bPulsar) o hace clic con el ratón en la fila de la rejilla donde sCampo vale v.
    Private Shared Sub ClicFila(g As GridControl, sCampo As String, v As Object, Optional bPulsar As Boolean = False)
        Dim vista = CType(g.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim h As Integer = vista.LocateByValue(sCampo, v)
        ' Fails with the field, the value and the grid's name when no row matches.
        Assert.True(h >= 0, sCampo & "=" & v & " no está en " & g.Name)
        vista.FocusedRowHandle = h
        ' The mouse event is raised on the DataGridView inside the GridControl, not on its view.
        Dim t = g.Controls.OfType(Of DataGridView)().First()
        ' Column 0 and row handle h as row index, at point (1,1), left button, one click.
        Dim e As New DataGridViewCellMouseEventArgs(0, h, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        ' OnCellMouseDown and OnCellMouseClick are protected, so they are reached by reflection;
        ' BeginInvoke posts the call, so the handler that calls ClicFila returns before the click
        ' runs.
        g.BeginInvoke(Sub() GetType(DataGridView).GetMethod(If(bPulsar, "OnCellMouseDown", "OnCellMouseClick"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {e}))
    End Sub

    ' Calendario de operarios: el día 15 del mes en curso lleva el evento de la hoja de ruta del operario;
    ' con un año mal escrito sigue igual.
    <Fact>
    Public Sub ElCalendarioDeOperariosMuestraSuEvento()
        Operario(9800, "Ana")
        ' Day 15 exists in every month, so the date is valid whatever today is, and it names the
        ' calendar column "15" read below.
        Dim d As New Date(Now.Year, Now.Month, 15)
        ' The route sheet and the operator's line share event 9800 and that date; 'Boda 9800' is
        ' the text expected in the cell.
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento, strEvento) VALUES ('HR9800', 9800, @p0, 'Boda 9800')", d)
        p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, fecFechaDia, numIdEvento) VALUES (9800, 'HR9800', 9800, @p0, 9800)", d)
        Dim sCelda As String = Nothing
        p.Cuando(Function(f)
                   If f.Name <> "frmCalOper" Then Return False
                   ' Column "15" of operator 9800's row; Select(...)(0) throws when the operator
                   ' isn't listed, which fails the step.
                   sCelda = CStr(Programa.Tabla(f, "GridCalendario").Select("numCdOperario=9800")(0)("15"))
                   ' Un año que no lo es no recarga: sigue el mes mostrado.
                   Programa.Buscar(Of BaseEdit)(f, "txtAño").EditValue = "x"
                   Programa.Buscar(Of SimpleButton)(f, "btnVer").PerformClick()
                   ' The two reads are joined so a single assertion shows the value before and
                   ' after the invalid year.
                   sCelda &= "|" & CStr(Programa.Tabla(f, "GridCalendario").Select("numCdOperario=9800")(0)("15"))
                   Return True
               End Function)
        p.Pulsar("btnCalendarioHR")
        Assert.Equal("Boda 9800|Boda 9800", sCelda)
    End Sub

    ' Avisos: la ITV de un vehículo y la revisión avisada de un operario que vencen pronto.
    <Fact>
    Public Sub LosAvisosListanLoQueVencePronto()
        Operario(9801, "Benito")
        ' Due dates count from today (ITV in 10 days, revision in 5 with bAvisar set), so the
        ' test's data doesn't go stale as time passes.
        p.Sql("INSERT INTO ControlVehiculos (numId, strMarca, strTipoCV, strMatricula, fecFechaITV) VALUES (9800, 'Iveco', 'Camión', '9800ABC', @p0)", Now.Date.AddDays(10))
        p.Sql("INSERT INTO Revisiones (numId, strRevision) VALUES (9800, 'Reconocimiento')")
        p.Sql("INSERT INTO Operarios_Revisiones (numID, numCdOperario, numIdRevision, fecFecha, bAvisar, strNotas) VALUES (9800, 9801, 9800, @p0, 1, 'anual')", Now.Date.AddDays(5))
        Dim aAvisos As String() = Nothing
        p.Cuando(Function(f)
                   If f.Name <> "frmAvisos" Then Return False
                   ' Each notice as "strTipo: strDescripcion"; the assertions expect the vehicle's
                   ' description to read brand, type and plate, and the operator's to read name
                   ' and surname, revision and notes.
                   aAvisos = Programa.Tabla(f, "GridAvisos").AsEnumerable().Select(Function(r) $"{r("strTipo")}: {r("strDescripcion")}").ToArray()
                   Return True
               End Function)
        p.Pulsar("btnAvisos")
        Assert.Contains("ITV: Iveco Camión 9800ABC", aAvisos)
        Assert.Contains("Revisión Operario: Benito Prueba: Reconocimiento anual", aAvisos)
    End Sub

    ' Llamamientos: sin marcar avisa; con el operario marcado crea su llamamiento de hoy y lo lista.
    <Fact>
    Public Sub UnLlamamientoSeCreaParaElOperarioMarcado()
        Operario(9802, "Carmen")
        ' Messages are counted from here, so those raised by earlier tests don't matter.
        Dim n0 = p.Mensajes.Count
        Dim nListados As Integer = -1
        ' The first press of btnCrear comes with no operator marked and must raise the warning
        ' checked at n0.
        p.Cuando(Function(f)
                   If f.Name <> "frmLlamamientosOperarios" Then Return False
                   Programa.Clic(f, "btnCrear")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   ' Runs only after that warning; operator 9802 is marked in the bound table and
                   ' creation is tried again.
                   If f.Name <> "frmLlamamientosOperarios" OrElse p.Mensajes.Count = n0 Then Return False
                   Programa.Tabla(f, "GridOperarios").Select("numCodigo=9802")(0)("bolSelected") = True
                   Programa.Clic(f, "btnCrear")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   ' Waits for a second new message and for the call-up row to exist in the
                   ' database before counting the rows listed for the operator.
                   If f.Name <> "frmLlamamientosOperarios" OrElse p.Mensajes.Count < n0 + 2 OrElse CInt(p.Sql("SELECT COUNT(*) FROM Operarios_Llamamientos WHERE numCodigo=9802")) = 0 Then Return False
                   nListados = Programa.Tabla(f, "GridLlamamientos").Select("numCodigo=9802").Length
                   Return True
               End Function)
        p.Pulsar("btnLlamamientos")
        Assert.Equal("Marque los Operarios", p.Mensajes(n0))
        Assert.Equal(1, nListados)
        ' The call-up is stored under today's date, not accepted, with the operator's name and
        ' surname joined.
        Assert.Equal("Carmen Prueba", p.Sql("SELECT strNombre FROM Operarios_Llamamientos WHERE numCodigo=9802 AND fLlamamiento=@p0 AND bAceptado=0", Now.Date))
    End Sub

    ' Asignar operarios: pulsado el día del evento, el clic en el operario lo pone en la hoja de ruta, sus
    ' gastos y su calendario; otra vez el mismo día avisa de que ya trabaja y, con No, no lo repite.
    <Fact>
    Public Sub ElOperarioPulsadoQuedaAsignadoAlDiaDelEvento()
        p.Sql("INSERT INTO Tecnicos (numCdTecnico, strDescripcion) VALUES (9800, 'Sonido')")
        ' Operator 9810 has technician 9800 and 120 a day; the assertions expect 9800 in the sheet
        ' line's numCdCalidad and 120 as the event expense.
        p.Sql("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, numCdTecnico, numPrecioDia, bolActivo) VALUES (9810, 'Diego', 'Prueba', 9800, 120, 1)")
        p.Sql("INSERT INTO Eventos (nCdEvento, sNombreEvento, bNoGenerarHR) VALUES (9800, 'Tipo 9800', 0)")
        ' The event and its route sheet are both dated today, the day that is pressed in
        ' TileEventos.
        p.Sql("INSERT INTO CRM_Eventos (numID, nCdEvento, IdEtapa, numIdUsuario, strNombreCliente, fFechaEvento, fFechaEventoFin) VALUES (9810, 9800, 1, 1, 'Gala 9810', @p0, @p0)", Now.Date)
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES ('HR9810', 9810, @p0)", Now.Date)
        Dim n0 = p.Mensajes.Count
        p.Cuando(Function(f)
                   If f.Name <> "frmAsignarOperariosEvento" Then Return False
                   ' Pressed (mouse down) rather than clicked; the next handler waits for
                   ' PanelBajo to become visible before choosing the operator.
                   ClicFila(Programa.Buscar(Of GridControl)(f, "TileEventos"), "numID", 9810, True)
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmAsignarOperariosEvento" OrElse Not Programa.Buscar(Of Control)(f, "PanelBajo").Visible Then Return False
                   ClicFila(Programa.Buscar(Of GridControl)(f, "TileOperarios"), "numCdOperario", 9810)
                   Return True
               End Function)
        p.Cuando(Function(f)
                   ' Runs once the first assignment is in CRM_HojasRuta_Operarios; Respuesta is
                   ' set to No before the second click, so the question about the operator already
                   ' working that day is declined.
                   If f.Name <> "frmAsignarOperariosEvento" OrElse CInt(p.Sql("SELECT COUNT(*) FROM CRM_HojasRuta_Operarios WHERE numCdOperario=9810")) = 0 Then Return False
                   p.Respuesta = DialogResult.No
                   ClicFila(Programa.Buscar(Of GridControl)(f, "TileOperarios"), "numCdOperario", 9810)
                   Return True
               End Function)
        ' A pure wait that doesn't touch the form: it returns True once any new message has
        ' arrived.
        p.Cuando(Function(f) p.Mensajes.Count > n0)
        Try
            p.Pulsar("btnHojasRuta")
        Finally
            ' Reset in the Finally so the No doesn't carry into later tests.
            p.Respuesta = DialogResult.Yes
        End Try
        Assert.Contains("Trabaja ese día en el Evento", p.Mensajes(n0))
        ' Exactly one line: the declined second click added none.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CRM_HojasRuta_Operarios WHERE numCdOperario=9810 AND numIdEvento=9810 AND strNumHojaRuta='HR9810' AND numCdCalidad=9800")))
        Assert.Equal(120D, CDec(p.Sql("SELECT numGastos FROM CRM_GastosEvento WHERE numCdOperario=9810 AND numIdEvento=9810")))
        Assert.Equal("OPERARIO EVENTO", p.Sql("SELECT sTipoCita FROM CalendarioGeneral WHERE numCdOperario=9810"))
    End Sub

    ' Hojas de ruta del evento: sin fecha de devolución avisa; con ella crea una hoja por día con la
    ' cabecera del evento, y lo escrito en la rejilla queda en su hoja.
    <Fact>
    Public Sub LasHojasDeRutaDelEventoSeCreanPorDia()
        EventoCRM(9820, "Boda 9820")
        Dim n0 = p.Mensajes.Count
        AbrirEventoCRM(9820)
        p.Cuando(Function(f)
                   ' Page 1 means the event is open in the CRM.
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   ' The end date is cleared first to get the warning about the missing return
                   ' date.
                   Programa.Buscar(Of BaseEdit)(f, "dtFechaFin").EditValue = Nothing
                   Programa.Clic(f, "cmdHojaRuta")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   ' Waits for that warning, then sets the end date back to 11 March 2027 and
                   ' creates the sheets.
                   If f.Name <> "frmCRM_II" OrElse p.Mensajes.Count = n0 Then Return False
                   Programa.Buscar(Of BaseEdit)(f, "dtFechaFin").EditValue = New Date(2027, 3, 11)
                   Programa.Clic(f, "cmdHojaRuta")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmHojaRutaCRM" Then Return False
                   ' Row 0 is the sheet of 10 March, as the last assertion reads it back.
                   Dim v = CType(Rejilla(f).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                   v.SetRowCellValue(0, "strCargaAlmacen", "08:00")
                   f.Close()
                   Return True
               End Function)
        p.Pulsar("btnCRM")
        Assert.Equal("No se Pueden crear Hojas de Ruta SIN la Fecha de Devolución", p.Mensajes(n0))
        ' 10 and 11 March give two sheets, each headed with the event's name, the name of customer
        ' 9800 and the space 'Finca 9800' as address.
        Assert.Equal(2, CInt(p.Sql("SELECT COUNT(*) FROM CRM_HojasRuta WHERE nIdEvento=9820 AND strEvento='Boda 9820' AND strNombreCliente='Cliente 9800' AND strDireccion='Finca 9800'")))
        Assert.Equal("08:00", p.Sql("SELECT strCargaAlmacen FROM CRM_HojasRuta WHERE nIdEvento=9820 AND fecDiaEvento=@p0", New Date(2027, 3, 10)))
    End Sub

    ' Otros pagos del evento (visor): lista los pagos de todos sus operarios con su total, sin alta ni baja.
    <Fact>
    Public Sub ElVisorListaLosOtrosPagosDelEvento()
        EventoCRM(9840, "Congreso 9840")
        For Each n In {9840, 9841}
            ' Two payments of 50 for the same event give the expected count 2 and total 100.
            p.Sql("INSERT INTO CRM_GrupoPagos_Operarios (numID, numIdEvento, strOperario, fecDia, strGrupoGasto, numImporte) VALUES (@p0, 9840, 'Ana Prueba', @p1, 'Parking', 50)", n, New Date(2027, 3, 10))
        Next
        Dim sVisto As String = Nothing
        AbrirEventoCRM(9840)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   ' The expenses summary tab is selected before cmdVerOtrosPagosOper is clicked.
                   Dim t = Programa.Buscar(Of DevExpress.XtraBars.Navigation.TabPane)(f, "TabPane1")
                   t.SelectedPage = Programa.Buscar(Of DevExpress.XtraBars.Navigation.TabNavigationPage)(f, "TabPageResumenGastos")
                   Programa.Clic(f, "cmdVerOtrosPagosOper")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.GetType().Name <> "frmGruposPagosOperHR_Visor" Then Return False
                   ' Row count, total label and whether btnAñadir is visible, joined into one
                   ' string.
                   sVisto = Programa.Tabla(f, "GridPagos").Rows.Count & " " & Programa.Buscar(Of Control)(f, "lblTotal").Text & " " & Programa.Buscar(Of Control)(f, "btnAñadir").Visible
                   f.Close()
                   Return True
               End Function)
        p.Pulsar("btnCRM")
        ' The total reads "100,00" with a comma decimal, and False means the viewer hides
        ' btnAñadir.
        Assert.Equal("2 Total: 100,00 False", sVisto)
    End Sub

    ' Seleccionar operario: al entrar en la casilla de operario de un día vacío de la ficha del evento,
    ' el operario elegido queda en ese día de la hoja de ruta.
    <Fact>
    Public Sub ElOperarioElegidoOcupaElDiaVacio()
        EventoCRM(9830, "Feria 9830")
        Operario(9830, "Elena")
        p.Sql("INSERT INTO CRM_Eventos_Info (numID, numIdEvento, numIdProyecto, sDescriProyecto) VALUES (9830, 9830, 1, 'PROYECTO Nº 1')")
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES ('HR9830', 9830, @p0)", New Date(2027, 3, 10))
        p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, fecFechaDia, numIdEvento, numIdProyecto) VALUES (9830, 'HR9830', 0, @p0, 9830, 1)", New Date(2027, 3, 10))
        AbrirEventoCRM(9830)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   Programa.Clic(f, "cmdInfoEvento")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 2 Then Return False
                   Dim g = Programa.Buscar(Of GridControl)(f, "GridTecnicos")
                   Dim v = CType(g.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                   ' With the operator cell of row 9830 focused, ShowEditor is posted to run after
                   ' this handler returns; the next handler expects frmSeleccionarOperario to
                   ' follow from it.
                   v.FocusedRowHandle = v.LocateByValue("numId", 9830)
                   v.FocusedColumn = v.Columns("numCdOperario")
                   g.BeginInvoke(Sub() v.ShowEditor())
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmSeleccionarOperario" Then Return False
                   Dim v = CType(Programa.Buscar(Of GridControl)(f, "GridOperarios").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                   v.FocusedRowHandle = v.LocateByValue("numCodigo", 9830)
                   Programa.Clic(f, "btnAceptar")
                   Return True
               End Function)
        ' A pure wait until the line's operator is no longer 0.
        p.Cuando(Function(f) CInt(p.Sql("SELECT numCdOperario FROM CRM_HojasRuta_Operarios WHERE numID=9830")) <> 0)
        p.Pulsar("btnCRM")
        Assert.Equal(9830, CInt(p.Sql("SELECT numCdOperario FROM CRM_HojasRuta_Operarios WHERE numID=9830")))
    End Sub

    ' Hoja de ruta de las actuaciones: un presupuesto sin líneas avisa; con ellas lista sus actuaciones
    ' (no las líneas de texto '.') y lo escrito en una crea su hoja de actuación.
    <Fact>
    Public Sub LaHojaDeActuacionSeGuardaPorLinea()
        ' Budget A2027009851 gets no lines; A2027009850 gets actuation ACT9850 and a '.' text line
        ' that the list must leave out.
        For Each s In {"A2027009850", "A2027009851"}
            p.Sql("INSERT INTO PreClientes (strNumPresupuesto, strSerie, fecFecha, numCdCliente, strNomCliente) VALUES (@p0, 'A', @p1, 9800, 'Cliente 9800')", s, New Date(2027, 3, 1))
        Next
        p.Sql("INSERT INTO ConPreClientes (nIdConPreCliente, strNumPresupuesto, strReferencia, strDescripcion, numCantidad) VALUES (9850, 'A2027009850', 'ACT9850', 'Orquesta', 1)")
        p.Sql("INSERT INTO ConPreClientes (nIdConPreCliente, strNumPresupuesto, strReferencia, strDescripcion, numCantidad) VALUES (9851, 'A2027009850', '.', 'Texto', 0)")
        Dim n0 = p.Mensajes.Count
        Dim aRefs As String() = Nothing
        p.Cuando(Function(f)
                   If f.Name <> "frmHojaRutaActuaciones" Then Return False
                   aRefs = Programa.Tabla(f, "GridActuaciones").AsEnumerable().Select(Function(r) CStr(r("strReferencia"))).ToArray()
                   ' Row 0 is ACT9850, the only row listed; its strLugar is what the final query
                   ' reads from HojaRutaActuacion.
                   CType(Programa.Buscar(Of GridControl)(f, "GridActuaciones").MainView, DevExpress.XtraGrid.Views.Grid.GridView).SetRowCellValue(0, "strLugar", "Plaza Mayor")
                   f.Close()
                   Return True
               End Function)
        ' Opens a budget by number, then posts a click on its private nbHojaActuaciones so that
        ' the sheet opens after Ejecutar's action returns.
        Dim Hoja = Sub(sNum As String)
                       p.Ejecutar(Sub() AbrirDocumento("Presupuesto Cliente", sNum))
                       p.Ejecutar(Sub()
                                      Dim f = Application.OpenForms.OfType(Of frmPresupuestosClientes)().First()
                                      Dim nb = f.GetType().GetProperty("nbHojaActuaciones", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                      f.BeginInvoke(Sub() CType(nb, DevExpress.XtraBars.Navigation.NavElement).PerformClick())
                                  End Sub)
                   End Sub
        Try
            ' The budget without lines goes first, so its warning is the message at n0.
            Hoja("A2027009851")
            Hoja("A2027009850")
            Assert.True(p.EsperarPasos(), String.Join(" | ", p.Mensajes) & String.Join(vbLf, p.Errores))
        Finally
            ' Recoger runs even when the wait fails.
            p.Recoger()
        End Try
        Assert.Equal("No se han Encontrado Actuaciones", p.Mensajes(n0))
        Assert.Equal({"ACT9850"}, aRefs)
        Assert.Equal("Plaza Mayor", p.Sql("SELECT strLugar FROM HojaRutaActuacion WHERE nIdConPreCliente=9850"))
    End Sub

    ' Otros pagos del operario en un día: sin grupo de pago no se añade; con él queda el pago en ese día
    ' de la hoja de ruta y su total en el día del operario. Ningún menú abre esta ventana (el menú de la
    ' rejilla de personal no tiene elementos): se llama a su manejador, el único que la abre.
    <Fact>
    Public Sub UnOtroPagoQuedaEnElDiaDelOperario()
        EventoCRM(9860, "Mitin 9860")
        Operario(9860, "Fran")
        p.Sql("INSERT INTO GruposPagosHR (numCdGrupo, strDescripcion) VALUES (9860, 'Parking 9860')")
        p.Sql("INSERT INTO CRM_Eventos_Info (numID, numIdEvento, numIdProyecto, sDescriProyecto) VALUES (9860, 9860, 1, 'PROYECTO Nº 1')")
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES ('HR9860', 9860, @p0)", New Date(2027, 3, 10))
        p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, strNomOperario, fecFechaDia, numIdEvento, numIdProyecto) VALUES (9860, 'HR9860', 9860, 'Fran', @p0, 9860, 1)", New Date(2027, 3, 10))
        Dim nSinGrupo As Integer = -1
        AbrirEventoCRM(9860)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   Programa.Clic(f, "cmdInfoEvento")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 2 Then Return False
                   Dim v = CType(Programa.Buscar(Of GridControl)(f, "GridTecnicos").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                   ' The operator's day is focused before the handler is invoked, with Nothing as
                   ' sender and arguments.
                   v.FocusedRowHandle = v.LocateByValue("numId", 9860)
                   Dim c = Programa.Buscar(Of Control)(f, "CtlInfoEvento1")
                   f.BeginInvoke(Sub() c.GetType().GetMethod("BarButtonItem2_ItemClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {Nothing, Nothing}))
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmGruposPagosOperHR" Then Return False
                   ' Posted so that these steps run after this handler has returned.
                   f.BeginInvoke(Sub()
                                     Programa.Buscar(Of BaseEdit)(f, "txtImporte").EditValue = 30
                                     Programa.Buscar(Of SimpleButton)(f, "btnAñadir").PerformClick()
                                     ' Rows listed after adding without a group: expected 0.
                                     nSinGrupo = Programa.Tabla(f, "GridPagos").Rows.Count
                                     Programa.Buscar(Of BaseEdit)(f, "slueGrupo").EditValue = 9860
                                     Programa.Buscar(Of SimpleButton)(f, "btnAñadir").PerformClick()
                                     f.Close()
                                 End Sub)
                   Return True
               End Function)
        ' Waits until the day's numOtrosPagos is no longer 0.
        p.Cuando(Function(f) CInt(p.Sql("SELECT numOtrosPagos FROM CRM_HojasRuta_Operarios WHERE numID=9860")) <> 0)
        p.Pulsar("btnCRM")
        Assert.Equal(0, nSinGrupo)
        ' The payment row carries the sheet line, event, operator, sheet number, group
        ' description, amount 30 and the day 10 March 2027.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CRM_GrupoPagos_Operarios WHERE numIdHojaRuta=9860 AND numIdEvento=9860 AND numCdOperario=9860 AND strNumHojaRuta='HR9860' AND strGrupoGasto='Parking 9860' AND numImporte=30 AND fecDia=@p0", New Date(2027, 3, 10))))
        Assert.Equal(30, CInt(p.Sql("SELECT numOtrosPagos FROM CRM_HojasRuta_Operarios WHERE numID=9860")))
    End Sub
    ' Galería del evento: lista sus imágenes; aceEliminar sin ninguna marcada no borra nada, con una marcada la borra.
    <Fact>
    Public Sub LaGaleriaDelEventoBorraLaImagenMarcada()
        EventoCRM(9870, "Congreso 9870")
        Dim ms As New IO.MemoryStream
        ' A 4x4 JPEG serves as the image bytes for both rows.
        Using b As New Bitmap(4, 4)
            b.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        For n = 9870 To 9871
            ' Rows 9870 and 9871, with reference '9870' and type 'CRM', are the images the gallery
            ' lists.
            p.Sql("INSERT INTO ImagenesLineasDoc (nID, strReferencia, sTipoDoc, strNumDocumento, imgFoto) VALUES (@p0, '9870', 'CRM', 'CRM', @p1)", n, ms.ToArray())
        Next
        Dim sVisto = ""
        AbrirEventoCRM(9870)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   Dim g = CType(f, frmCRM_II).CtlGaleriaImagenes1, items = g.GalleryControl1.Gallery.Groups(0).Items
                   ' ImageIndex holds each image's nID, so the list reads "9870,9871".
                   sVisto = String.Join(",", items.Select(Function(i) i.ImageIndex))
                   ' The first delete runs with nothing checked; the second runs after item 1,
                   ' image 9871, is checked.
                   g.aceEliminar.PerformClick()
                   items(1).Checked = True
                   g.aceEliminar.PerformClick()
                   Return True
               End Function)
        p.Pulsar("btnCRM")
        Assert.Equal("9870,9871", sVisto)
        ' SUM(nID) is 9870 only when row 9870 alone remains: both rows would give 19741, and no
        ' rows would give NULL.
        Assert.Equal(9870, CInt(p.Sql("SELECT SUM(nID) FROM ImagenesLineasDoc WHERE strReferencia='9870'")))
    End Sub

    ' Contactos del evento (información del evento): sin nombre avisa y no guarda; con él queda en el proyecto del evento.
    <Fact>
    Public Sub UnContactoQuedaEnElEvento()
        EventoCRM(9875, "Cena 9875")
        p.Sql("INSERT INTO CRM_Eventos_Info (numID, numIdEvento, numIdProyecto, sDescriProyecto) VALUES (9875, 9875, 1, 'PROYECTO Nº 1')")
        p.Mensajes.Clear()
        AbrirEventoCRM(9875)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   Programa.Clic(f, "cmdInfoEvento")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 2 Then Return False
                   Dim c = CType(f, frmCRM_II).CtlInfoEvento1
                   ' Accepting with no name raises the only message expected; title and phone are
                   ' then filled in and accepted.
                   c.aceContactos.PerformClick()
                   c.cmdAceptarContacto.PerformClick()
                   c.txtTituloContacto.Text = "Ana 9875" : c.txtTelContacto.Text = "600009875"
                   c.cmdAceptarContacto.PerformClick()
                   Return True
               End Function)
        p.Pulsar("btnCRM")
        Assert.Equal("Introduzca el Nombre", String.Join(" | ", p.Mensajes))
        Assert.Equal("Ana 9875|600009875", CStr(p.Sql("SELECT strTitulo + '|' + strTel FROM CRM_Eventos_Contactos WHERE numIdEvento=9875 AND numIdProyecto=1")))
    End Sub

    ' Hoja de ruta del evento impresa con un PDF adjunto de dos páginas: la segunda, girada un cuarto, sale apaisada como se ve.
    <Fact>
    Public Sub LaHojaDeRutaUneElPdfAdjuntoConSuGiro()
        EventoCRM(9876, "Cena 9876")
        p.Sql("INSERT INTO CRM_Eventos_Info (numID, numIdEvento, numIdProyecto, sDescriProyecto) VALUES (9876, 9876, 1, 'PROYECTO Nº 1')")
        ' Format 'Hoja 9876' of group 'Hojas de Ruta' (bFormato=1) is the one picked in
        ' slueFormatos.
        p.Sql("INSERT INTO InformesNew (sNombreReport, sGrupo, bFormato, sSql) VALUES ('Hoja 9876', 'Hojas de Ruta', 1, 'SELECT numIdEvento FROM CRM_Eventos_Info')")
        ' A LETTER page is 612x792 points.
        Dim ms As New IO.MemoryStream, d As New iTextSharp.text.Document(iTextSharp.text.PageSize.LETTER)
        iTextSharp.text.pdf.PdfWriter.GetInstance(d, ms)
        d.Open() : d.Add(New iTextSharp.text.Paragraph("1"))
        ' SetPageSize takes effect at NewPage, so only page 2 gets the rotated LETTER size.
        d.SetPageSize(iTextSharp.text.PageSize.LETTER.Rotate()) : d.NewPage() : d.Add(New iTextSharp.text.Paragraph("2"))
        d.Close()
        ' Stored as attachment 9876 of the event's project 1, with extension '.pdf'.
        p.Sql("INSERT INTO CRM_Eventos_Adjuntos (numID, numIdEvento, numIdProyecto, strNombreArchivo, strExt, memFichero) VALUES (9876, 9876, 1, 'Plano', '.pdf', @p0)", ms.ToArray())
        AbrirEventoCRM(9876)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   Programa.Clic(f, "cmdInfoEvento")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 2 Then Return False
                   Dim c = CType(f, frmCRM_II).CtlInfoEvento1
                   ' The attachment is marked through the bound table's bolSelected column.
                   CType(c.grdAdjuntos.DataSource, DataTable).Rows(0)("bolSelected") = True
                   c.slueFormatos.EditValue = "Hoja 9876"
                   c.cmdImprimir.PerformClick()
                   Return True
               End Function)
        p.Pulsar("btnCRM")
        ' Reads the file that printing is expected to write, named after the format.
        Dim r As New iTextSharp.text.pdf.PdfReader("C:/Temp/Hoja 9876.pdf")
        ' Pages 2 and 3 are checked against the attachment's two pages, so the check relies on the
        ' report filling one page ahead of them; GetPageSizeWithRotation applies each page's
        ' rotation, so "792x612" shows that the quarter turn was kept.
        Assert.Equal("612x792 792x612", String.Join(" ", {2, 3}.Select(Function(n) r.GetPageSizeWithRotation(n).Width & "x" & r.GetPageSizeWithRotation(n).Height)))
    End Sub

    ' Movimientos del cliente (ficha de clientes): las líneas de sus facturas, no las de otro cliente. Sus artículos:
    ' Supr (confirmado) borra solo la línea elegida, no las de otro cliente.
    <Fact>
    Public Sub LosMovimientosDelClienteListanSusFacturas()
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9880, 'Cliente 9880')")
        For n = 9880 To 9881
            ' Invoice F9880 belongs to customer 9880 and F9881 to 9881, each with one line and one
            ' customer article; only 9880's line must show, and only its article is deleted.
            p.Sql("INSERT INTO FacClientes (strNumFactura, numCdCliente, strNomCliente, fecFecha) VALUES (@p0, @p1, 'Cliente', @p2)", "F" & n, n, New Date(2020, 1, 10))
            p.Sql("INSERT INTO ConFacClientes (nIdConFacCliente, strNumFactura, strReferencia, numCantidad, numPrecio) VALUES (@p0, @p1, @p2, 1, 5)", n, "F" & n, "REF" & n)
            p.Sql("INSERT INTO ClientesArticulos (numID, numIdGrupo, numCdCliente, numCdAlmacen, strReferencia, strDescripcion) VALUES (@p0, 0, @p0, 1, @p1, 'Artículo')", n, "REF" & n)
        Next
        Dim sVisto = ""
        p.EnVentana(Of frmClientes)("btnClientes",
            Sub(f)
                ' The shared search value is set before CargarDocumento, a private method reached
                ' by reflection, loads the card; the assertion on REF9880 checks that customer
                ' 9880 was loaded.
                Funciones.clsFunciones.sItemBuscarKeyDown = "9880"
                f.GetType().GetMethod("CargarDocumento", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
                f.nbMovimientos.PerformClick()
                f.CtlMovimientos1.nbFacV.PerformClick()
                ' References of the invoice lines listed, joined with commas.
                sVisto = String.Join(",", CType(f.CtlMovimientos1.GridControl.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("strReferencia")))
                f.nbArticulos.PerformClick()
                f.GridArtiView.FocusedRowHandle = 0
                ' Delete is raised through the protected Control.OnKeyDown on the inner
                ' DataGridView of the articles grid, with row 0 focused.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GridArti.Controls.OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Delete)})
            End Sub)
        Assert.Equal("REF9880", sVisto)
        ' Of the two article rows, only 9881 may remain.
        Assert.Equal("9881", CStr(p.Sql("SELECT numID FROM ClientesArticulos WHERE numID IN (9880, 9881)")))
    End Sub

    ' Selector de eventos (desde el CRM): lista las hojas de ruta de la semana, no las de la siguiente hasta pasar
    ' a ella, y el doble clic en una abre su evento en el CRM. La vista Gantt muestra el evento con su lugar.
    <Fact>
    Public Sub ElSelectorYLaVistaGanttMuestranElEvento()
        EventoCRM(9865, "Gala 9865")
        ' The event is moved to today so that its sheet HR9865 falls in the current week.
        p.Sql("UPDATE CRM_Eventos SET fFechaEvento=@p0, fFechaEventoFin=@p0 WHERE numID=9865", Now.Date)
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES ('HR9865', 9865, @p0)", Now.Date)
        ' Today plus seven days always falls in the next week, whatever today's weekday, so HR9866
        ' must appear only after cmdSemanaSiguiente.
        p.Sql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento) VALUES ('HR9866', 9865, @p0)", Now.Date.AddDays(7))
        Dim sVisto As String = "", sGantt As String = ""
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" Then Return False
                   Dim b = CType(f, frmCRM_II).BarManager1.Items
                   ' Both views are posted so that they open after this handler returns, the Gantt
                   ' view first.
                   f.BeginInvoke(Sub()
                                     b("bbVistaGantt").PerformClick()
                                     b("bbSelectorEventos").PerformClick()
                                 End Sub)
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmVistaGantt" Then Return False
                   Dim dt = CType(CType(f, frmVistaGantt).GanttControl1.DataSource, DataTable)
                   ' Events of stage 9800 only; the assertion expects "name (place)".
                   sGantt = String.Join(",", dt.Select("IdEtapa=9800").Select(Function(r) r("Evento")))
                   f.Close()
                   Return True
               End Function)
        p.Cuando(Function(f)
                   If f.Name <> "frmSelectorEventos" Then Return False
                   Dim g = Programa.Buscar(Of GridControl)(f, "TileEventos")
                   ' Hojas reads strNumHojaRuta from each bound item late-bound and keeps only the
                   ' HR986 sheets, so other data doesn't count.
                   Dim Hojas = Function() String.Join(",", CType(g.DataSource, IEnumerable).Cast(Of Object).Select(Function(e) CallByName(e, "strNumHojaRuta", CallType.Get)).Where(Function(h) h.StartsWith("HR986")))
                   sVisto = Hojas()
                   Programa.Clic(f, "cmdSemanaSiguiente", False)
                   sVisto &= " " & Hojas()
                   ' HR9866 is pressed (mouse down) in the next week's list and then
                   ' double-clicked.
                   ClicFila(g, "strNumHojaRuta", "HR9866", True)
                   Programa.DobleClic(g)
                   Return True
               End Function)
        ' Waits for a CRM window that shows event 9865.
        p.Cuando(Function(f) f.Name = "frmCRM_II" AndAlso CType(f, frmCRM_II).nIdEvento = 9865)
        Dim nEtapa = 0
        ' The user's nEtpaInicioCRM is saved, set to the test stage 9800 for this test and
        ' restored in the Finally, all through Ejecutar like the other program state.
        p.Ejecutar(Sub() nEtapa = objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
        Try
            p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.nEtpaInicioCRM = 9800)
            p.Pulsar("btnCRM")
        Finally
            p.Ejecutar(Sub() objConfiguracion.struConfiUsuarios.nEtpaInicioCRM = nEtapa)
        End Try
        Assert.Equal("HR9865 HR9866", sVisto)
        Assert.Contains("Gala 9865 (Finca 9800)", sGantt)
    End Sub

    ' Documentos del evento: sin cliente en el evento avisa; con él, el presupuesto, el pedido, el albarán y la factura que
    ' se crean desde el evento se guardan a nombre de su cliente, enlazados al evento y con su línea.
    <Fact>
    Public Sub LosDocumentosDelEventoQuedanEnlazadosAEl()
        ' A tax type, payment form, customer and article of its own (24000), used by the documents
        ' that are created below.
        p.Sql("INSERT INTO TiposIva (numCodigo, numTpcIva) VALUES (24000, 21)")
        p.Sql("INSERT INTO FormasPago (numCdFormaPago, strNombre, numVtos, num1erVto) VALUES (24000, 'CONTADO', 1, '0')")
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago, strRegiIva) VALUES (24000, 'Cliente 24000', 24000, 'General')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, numCdTipoIva, numPVP, bolCompraVenta) VALUES ('REF24000', 'Articulo 24000', 24000, 10, 1)")
        p.Sql("INSERT INTO Almacen1 (IdArticulo, numIdAlmacen, numStock) VALUES ('REF24000', 1, 100)")
        For Each n In {24000, 24001}
            EventoCRM(n, "Boda " & n)
            ' Event 24000 gets customer 24000; event 24001 gets 0, no customer, for the warning
            ' case.
            p.Sql("UPDATE CRM_Eventos SET nCdCliente=@p1 WHERE numID=@p0", n, If(n = 24000, 24000, 0))
        Next
        p.Mensajes.Clear()
        AbrirEventoCRM(24001)
        p.Cuando(Function(f)
                   If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                   Programa.Clic(f, "bbPreCli", False)
                   Return True
               End Function)
        p.Pulsar("btnCRM")
        Assert.Equal("Antes debe Seleccionar un Cliente", String.Join(" | ", p.Mensajes))
        p.Mensajes.Clear()
        AbrirEventoCRM(24000)
        ' Each button gets two handlers, registered in turn: one clicks it in the open event and
        ' one fills the document window it opens; VB gives each loop iteration its own sBoton, so
        ' each lambda clicks its own button.
        For Each sBoton In {"bbPreCli", "bbPedCli", "bbAlbCli", "bbFacCli"}
            p.Cuando(Function(f)
                       If f.Name <> "frmCRM_II" OrElse Pagina(f) <> 1 Then Return False
                       ' bbPreCli goes through Programa.Clic, the other three through
                       ' BarManager1.Items.
                       If sBoton = "bbPreCli" Then Programa.Clic(f, sBoton, False) Else CType(f, frmCRM_II).BarManager1.Items(sBoton).PerformClick()
                       Return True
                   End Function)
            ' Una vez que el botón ha pasado el evento a la ventana del documento.
            p.Cuando(Function(f)
                       Dim e = Programa.Buscar(Of BaseEdit)(f, "txtIdEvento")
                       ' Acts only on a window whose name ends in "Clientes" and whose txtIdEvento
                       ' holds 24000, i.e. one that has received the event.
                       If Not f.Name.EndsWith("Clientes") OrElse e Is Nothing OrElse CStr(e.EditValue) <> "24000" Then Return False
                       Dim r = Programa.Buscar(Of Control)(f, "txtReferencia")
                       r.Text = "REF24000"
                       ' Enter is raised through the protected OnKeyDown of the reference box
                       ' after its text is set.
                       r.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(r, {New KeyEventArgs(Keys.Enter)})
                       Programa.Buscar(Of BaseEdit)(f, "txtCantidad").EditValue = 2
                       Programa.Buscar(Of BaseEdit)(f, "txtPrecio").EditValue = 10
                       Programa.Buscar(Of SimpleButton)(f, "btnOK").PerformClick()
                       ' Validated through the window's CtlBarraMtoGestion1 aceValidar, reached
                       ' late-bound, before the window is closed.
                       CallByName(CallByName(f, "CtlBarraMtoGestion1", CallType.Get), "aceValidar", CallType.Get).PerformClick()
                       f.Close()
                       Return True
                   End Function)
        Next
        p.Pulsar("btnCRM")
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        ' The warning case saved nothing: no budget exists for event 24001.
        Assert.Null(p.Sql("SELECT numCdCliente FROM PreClientes WHERE numIdEvento=24001"))
        ' Each pair gives the table prefix and the number column; "Alb|Albaran" gives AlbClientes
        ' joined to ConAlbClientes on strNumAlbaran, which must have exactly one row for customer
        ' 24000 and event 24000 with two of REF24000.
        For Each d In {"Pre|Presupuesto", "Ped|Pedido", "Alb|Albaran", "Fac|Factura"}.Select(Function(x) x.Split("|"c))
            Assert.Equal(1, CInt(p.Sql($"SELECT COUNT(*) FROM {d(0)}Clientes d JOIN Con{d(0)}Clientes c ON c.strNum{d(1)}=d.strNum{d(1)} WHERE d.numIdEvento=24000 AND d.numCdCliente=24000 AND c.strReferencia='REF24000' AND c.numCantidad=2")))
        Next
    End Sub

    ' La ficha del operario n, abierta con doble clic en su nombre en el listado de la ventana de operarios.
    Private Shared Sub AbrirOperario(f As frmOperarios, n As Integer)
        Dim v = f.CtlBusquedas1.grdBuscarView
        ' The row is located by code and the name column focused, so the double click lands on the
        ' name cell.
        v.FocusedRowHandle = v.LocateByValue("numCodigo", n)
        v.FocusedColumn = v.Columns("strNombre")
        Programa.DobleClic(f.CtlBusquedas1.grdBuscar, False)
    End Sub

    ' Muestras del operario: la cantidad escrita en la rejilla (columna float) queda en su línea, no en la otra.
    <Fact>
    Public Sub LaCantidadDeUnaMuestraSeGuarda()
        ' Operator 36301 gets two sample rows with quantity 1, and only row 36302 is edited.
        Operario(36301, "Irene")
        For Each n In {36301, 36302}
            p.Sql("INSERT INTO Operarios_Material (numID, numCdOperario, numCdAlmacen, strReferencia, strDescripcion, numCantidad) VALUES (@p0, 36301, 1, @p1, 'Camiseta', 1)", n, "R" & n)
        Next
        p.EnVentana(Of frmOperarios)("btnOperarios", Sub(f)
                                                         AbrirOperario(f, 36301)
                                                         f.nbMuestras.PerformClick()
                                                         Dim v = f.grdMuestrasView
                                                         ' 3.0 is a Double, matching the float column.
                                                         v.SetRowCellValue(v.LocateByValue("numID", 36302), "numCantidad", 3.0)
                                                     End Sub)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        ' Row 36301 keeps 1.0, so the edit reached only its own line.
        Assert.Equal(1.0, CDbl(p.Sql("SELECT numCantidad FROM Operarios_Material WHERE numID=36301")))
        Assert.Equal(3.0, CDbl(p.Sql("SELECT numCantidad FROM Operarios_Material WHERE numID=36302")))
    End Sub

    ' Nómina de servicios del mes en curso: el importe escrito en el día de un operario queda en la columna
    ' del mes de su nómina, no en la del otro operario.
    <Fact>
    Public Sub ElImporteDelDiaQuedaEnLaNominaDelMes()
        ' The payroll column of the current month, by index Month - 1; in March it is "nMarzo".
        Dim sMes = {"nEnero", "nFebrero", "nMarzo", "nAbril", "nMayo", "nJunio", "nJulio", "nAgosto", "nSeptiembre", "nOctubre", "nNoviembre", "nDiciembre"}(Now.Month - 1)
        For Each n In {36310, 36311}
            Operario(n, "Nomina " & n)
            ' Each operator worked day 5 of the current month for 60 and has a payroll row for
            ' this year.
            p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, numCdOperario, fecFechaDia, numImporteDia) VALUES (@p0, @p0, @p1, 60)", n, New Date(Now.Year, Now.Month, 5))
            p.Sql("INSERT INTO CRM_Nomina_Operarios (numId, numCdOperario, numAño) VALUES (@p0, @p0, @p1)", n, Now.Year)
        Next
        p.EnVentana(Of frmNominaServAlqCRM)("btnNominaServAlqCRM", Sub(f)
                                                                       Dim v = f.grdNominaView
                                                                       v.FocusedRowHandle = v.LocateByValue("numCdOperario", 36311)
                                                                       ' numDia5 is the day-5 column; 80 replaces the 60
                                                                       ' for operator 36311 only.
                                                                       v.SetRowCellValue(v.FocusedRowHandle, "numDia5", 80.0)
                                                                   End Sub)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        ' Operator 36310's column for this month must read 0 and 36311's must read 80.
        Assert.Equal(0D, CDec(p.Sql($"SELECT {sMes} FROM CRM_Nomina_Operarios WHERE numCdOperario=36310")))
        Assert.Equal(80D, CDec(p.Sql($"SELECT {sMes} FROM CRM_Nomina_Operarios WHERE numCdOperario=36311")))
    End Sub

    ' Nómina de servicios con la rejilla en edición: tras desmarcar un día pagado en el detalle del operario, que
    ' pierde su fecha de pago, la nota escrita luego en otro día también se guarda.
    <Fact>
    Public Sub LaNotaTrasMarcarPagadoUnDiaSeGuarda()
        Operario(36315, "Nomina 36315")
        EventoCRM(36315, "Boda 36315")
        For Each n In {36315, 36316}
            ' Days 5 and 6 of the current month (n - 36310); only 36315 is paid, and both rows
            ' start with a payment date.
            p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, numIdEvento, fecFechaDia, numImporteDia) VALUES (@p0, 'HR36315', 36315, 36315, @p1, 60)", n, New Date(Now.Year, Now.Month, n - 36310))
            p.Sql("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, numIdHROperario, strNumHojaRuta, fDiaEvento, numGastos, bolPagado, fecFechaPago) VALUES (@p0, 36315, 36315, @p0, 'HR36315', @p1, 60, @p2, @p1)", n, New Date(Now.Year, Now.Month, n - 36310), n = 36315)
        Next
        p.EnVentana(Of frmNominaServAlqCRM)("btnNominaServAlqCRM", Sub(f)
                                                                       ' Grid editing is switched on and operator 36315's
                                                                       ' detail expanded before its day rows are edited in
                                                                       ' grdHojasView.
                                                                       f.nbEditarRejilla.PerformClick()
                                                                       f.grdNominaView.ExpandMasterRow(f.grdNominaView.LocateByValue("numCdOperario", 36315))
                                                                       Dim v = f.grdHojasView
                                                                       v.FocusedRowHandle = v.LocateByValue("numID", 36315)
                                                                       ' Day 5 is unchecked as paid first, and only then is
                                                                       ' a note written on day 6.
                                                                       v.SetRowCellValue(v.FocusedRowHandle, "bolPagado", False)
                                                                       v.FocusedRowHandle = v.LocateByValue("numID", 36316)
                                                                       v.SetRowCellValue(v.FocusedRowHandle, "strNotas", "Nota 36316")
                                                                   End Sub)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        Assert.False(CBool(p.Sql("SELECT bolPagado FROM CRM_GastosEvento WHERE numID=36315")))
        ' Now unpaid, day 5's payment date must be NULL.
        Assert.True(IsDBNull(p.Sql("SELECT fecFechaPago FROM CRM_GastosEvento WHERE numID=36315")))
        Assert.Equal("Nota 36316", p.Sql("SELECT strNotas FROM CRM_GastosEvento WHERE numID=36316").ToString())
    End Sub

    ' Nómina de servicios: tras anular con Supr el pago del mes de un operario, la rejilla recargada sigue
    ' mostrando pagado el día pagado de su detalle, y sin pagar el otro.
    <Fact>
    Public Sub AlAnularElPagoDelMesLosDiasPagadosSiguenMarcados()
        Operario(36317, "Nomina 36317")
        EventoCRM(36317, "Boda 36317")
        For Each n In {36317, 36318}
            ' Days 7 and 8 of this month; only 36317's expense is paid, and neither has a payment
            ' date.
            p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, numIdEvento, fecFechaDia, numImporteDia) VALUES (@p0, 'HR36317', 36317, 36317, @p1, 60)", n, New Date(Now.Year, Now.Month, n - 36310))
            p.Sql("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, numIdHROperario, strNumHojaRuta, fDiaEvento, numGastos, bolPagado) VALUES (@p0, 36317, 36317, @p0, 'HR36317', @p1, 60, @p2)", n, New Date(Now.Year, Now.Month, n - 36310), n = 36317)
        Next
        Dim sDias As String = ""
        p.EnVentana(Of frmNominaServAlqCRM)("btnNominaServAlqCRM", Sub(f)
                                                                       Dim v = f.grdNominaView
                                                                       v.FocusedRowHandle = v.LocateByValue("numCdOperario", 36317)
                                                                       ' Delete on the payroll row through the protected
                                                                       ' OnKeyDown; the question it raises is checked
                                                                       ' below.
                                                                       GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grdNomina.Controls.OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Delete)})
                                                                       ' The row is located again after the delete, since
                                                                       ' the grid reloads and the earlier handle may no
                                                                       ' longer point at it.
                                                                       Dim h = v.LocateByValue("numCdOperario", 36317)
                                                                       sDias = v.GetRowCellValue(h, "bolPagado7") & " " & v.GetRowCellValue(h, "bolPagado8")
                                                                   End Sub)
        Assert.StartsWith("¿Desea Anular el Pago de ", String.Join(" | ", p.Mensajes))
        ' bolPagado7 and bolPagado8 read "pagado" and "sinpa": day 7 stays paid and day 8 unpaid.
        Assert.Equal("pagado sinpa", sDias)
    End Sub

    ' Pagos de eventos del operario: en un día con las dietas ya pagadas pregunta y, con No, no las cambia; en otro,
    ' las dietas escritas (columna real) quedan en su gasto y en su día de la hoja de ruta.
    <Fact>
    Public Sub LasDietasDelEventoSeGuardan()
        Operario(36320, "Julia")
        EventoCRM(36320, "Boda 36320")
        For Each n In {36320, 36321}
            ' 10 and 11 March 2027 (n - 36310); both days start with 2 dietas, and only 36320's
            ' are already paid.
            p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, numIdEvento, fecFechaDia, numDietas) VALUES (@p0, 'HR36320', 36320, 36320, @p1, 2)", n, New Date(2027, 3, n - 36310))
            p.Sql("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, numIdHROperario, strNumHojaRuta, fDiaEvento, numDietas, bolPagadoDietas) VALUES (@p0, 36320, 36320, @p0, 'HR36320', @p1, 2, @p2)", n, New Date(2027, 3, n - 36310), n = 36320)
        Next
        Try
            p.EnVentana(Of frmOperarios)("btnOperarios", Sub(f)
                                                             AbrirOperario(f, 36320)
                                                             f.nbPagosEventos.PerformClick()
                                                             Dim v = f.GridEventosView
                                                             For Each n In {36320, 36321}
                                                                 ' No for the paid day declines the change; Yes for
                                                                 ' the other day lets it through.
                                                                 p.Respuesta = If(n = 36320, DialogResult.No, DialogResult.Yes)
                                                                 v.FocusedRowHandle = v.LocateByValue("numID", n)
                                                                 ' 3.5F is a Single for the real column; 3.5 is exact
                                                                 ' in binary, so the later Double comparison can
                                                                 ' match it exactly.
                                                                 v.SetRowCellValue(v.FocusedRowHandle, "numDietas", 3.5F)
                                                             Next
                                                         End Sub)
        Finally
            ' Reset in the Finally so that the No doesn't carry into later tests.
            p.Respuesta = DialogResult.Yes
        End Try
        Assert.StartsWith("El Pago de las dietas de este Evento ya ha sido REALIZADO", String.Join(" | ", p.Mensajes))
        ' Only the paid day raised a question.
        Assert.Single(p.Mensajes)
        For Each s In {"CRM_GastosEvento", "CRM_HojasRuta_Operarios"}
            Assert.Equal(2.0, CDbl(p.Sql($"SELECT numDietas FROM {s} WHERE numID=36320")))
            Assert.Equal(3.5, CDbl(p.Sql($"SELECT numDietas FROM {s} WHERE numID=36321")))
        Next
    End Sub

    ' Pagos de eventos del operario: el importe escrito en un día de una hoja de ruta de dos días queda en ese día
    ' de la hoja de ruta, y el otro día guarda el suyo.
    <Fact>
    Public Sub ElImporteDeUnDiaDeLaHojaDeRutaQuedaSoloEnEseDia()
        Operario(36325, "Lidia")
        EventoCRM(36325, "Boda 36325")
        For Each n In {36325, 36326}
            ' 10 and 11 March 2027 (n - 36315), 60 each, both unpaid.
            p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, numIdEvento, fecFechaDia, numImporteDia) VALUES (@p0, 'HR36325', 36325, 36325, @p1, 60)", n, New Date(2027, 3, n - 36315))
            p.Sql("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, numIdHROperario, strNumHojaRuta, fDiaEvento, numGastos, bolPagado) VALUES (@p0, 36325, 36325, @p0, 'HR36325', @p1, 60, 0)", n, New Date(2027, 3, n - 36315))
        Next
        p.EnVentana(Of frmOperarios)("btnOperarios", Sub(f)
                                                         AbrirOperario(f, 36325)
                                                         f.nbPagosEventos.PerformClick()
                                                         Dim v = f.GridEventosView
                                                         v.FocusedRowHandle = v.LocateByValue("numID", 36326)
                                                         ' 80 is written as numGastos in the payments grid;
                                                         ' the assertion reads it back as that day's
                                                         ' numImporteDia.
                                                         v.SetRowCellValue(v.FocusedRowHandle, "numGastos", 80D)
                                                     End Sub)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        Assert.Equal(60D, CDec(p.Sql("SELECT numImporteDia FROM CRM_HojasRuta_Operarios WHERE numID=36325")))
        Assert.Equal(80D, CDec(p.Sql("SELECT numImporteDia FROM CRM_HojasRuta_Operarios WHERE numID=36326")))
    End Sub

    ' Las ventanas abiertas que se ven, por su tipo (menos la principal).
    Private Shared Function Ventanas() As String
        ' Type names of the visible forms other than frmMain, in OpenForms order, joined with
        ' commas; the tests read from it which windows a double click opened.
        Return String.Join(",", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso Not TypeOf f Is frmMain).Select(Function(f) f.GetType().Name))
    End Function

    ' Doble clic en la celda sColumna de la fila donde sCampo vale valor (sin columna: en la fila).
    Private Shared Sub DobleClicCelda(v As DevExpress.XtraGrid.Views.Grid.GridView, sCampo As String, valor As Object, Optional sColumna As String = Nothing)
        ' The column is focused only when one is given; otherwise the double click acts on
        ' whichever column already has the focus.
        v.FocusedRowHandle = v.LocateByValue(sCampo, valor)
        If sColumna IsNot Nothing Then v.FocusedColumn = v.Columns(sColumna)
        Programa.DobleClic(v.GridControl)
    End Sub

    ' El doble clic abre lo que nombra la celda en la tabla de su rejilla (filas de prueba 39050-39099): el código de un
    ' operario del listado abre ese operario y no la ficha de proveedores; el albarán de la agenda de devoluciones
    ' pendientes abre el del cliente y no el del proveedor; la imagen de una línea de una factura de cliente abre la
    ' galería de esa línea, y la imagen importada en ella se guarda al cerrarla; abierta de nuevo, el botón de agrandar
    ' deja la imagen guardada como está. Ninguno avisa.
    <Fact>
    Public Sub ElDobleClicAbreLoQueNombraLaCelda()
        Operario(39050, "Lucas")
        Operario(39051, "Marta")
        p.Sql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (39050, 'Cliente 39050')")
        For Each n In {39052, 39053}
            p.Sql("INSERT INTO AlbClientes (strNumAlbaran, strSerie, fecFecha, numCdCliente, strNomCliente, bolArchivado) VALUES (@p0, 'A', @p1, 39050, 'Cliente 39050', 0)", "A20270" & n, Today)
            p.Sql("INSERT INTO AgendaPendienteDev (Id, fecPrevistaDevo, strNumAlbaran, numCdCliente, strNombre, strReferencia, strDescripcion, numCantidad, numCdAlmacen, bAnulado) VALUES (@p0, @p1, @p2, 39050, 'Cliente 39050', @p3, 'Foco', 1, 1, 0)", n, Today, "A20270" & n, "R" & n)
        Next
        p.Sql("INSERT INTO FacClientes (strNumFactura, strSerie, fecFecha, numCdCliente, strNomCliente, bolArchivado) VALUES ('A2027039054', 'A', @p0, 39050, 'Cliente 39050', 0)", Today)
        For Each n In {39054, 39055}
            p.Sql("INSERT INTO ConFacClientes (nIdConFacCliente, nNumLineaDocumento, strNumFactura, strReferencia, strDescripcion, numCantidad, numPrecio) VALUES (@p0, @p1, 'A2027039054', @p2, 'Foco', 1, 5)", n, n - 39053, "R" & n)
        Next
        Dim sOperario = "", sAlbaran = "", sGaleria = "", sImagen = "", sReabierta = ""
        ' La imagen que se importa en la galería de la línea.
        Dim sFichero = IO.Path.Combine(IO.Path.GetTempPath(), "galeria-" & Guid.NewGuid().ToString("N") & ".png")
        ' A 150x100 red PNG: the size and colour that are checked after the import.
        Using bmp As New Drawing.Bitmap(150, 100), gr = Drawing.Graphics.FromImage(bmp)
            gr.Clear(Drawing.Color.Red)
            bmp.Save(sFichero, Drawing.Imaging.ImageFormat.Png)
        End Using
        p.Mensajes.Clear()
        p.Cuando(Function(f)
                   If Not TypeOf f Is frmOperarios Then Return False
                   ' Double-clicks the code cell of operator 39051.
                   DobleClicCelda(CType(f, frmOperarios).CtlBusquedas1.grdBuscarView, "numCodigo", 39051, "numCodigo")
                   Return True
               End Function)
        p.Cuando(Function(f)
                   ' Waits until the card shows code 39051, then records the name and the visible
                   ' windows; "Marta frmOperarios" means that no other window opened.
                   If Not TypeOf f Is frmOperarios OrElse CStr(Programa.Buscar(Of BaseEdit)(f, "txtCodigo").EditValue) <> "39051" Then Return False
                   sOperario = Programa.Buscar(Of BaseEdit)(f, "txtNombre").Text & " " & Ventanas()
                   Return True
               End Function)
        p.Pulsar("btnOperarios")
        p.Cuando(Function(f)
                   If Not TypeOf f Is frmAgendaDev Then Return False
                   ' Double-clicks the albarán number cell of pending return 39053.
                   DobleClicCelda(CType(f, frmAgendaDev).grdAgendaDevView, "Id", 39053, "strNumAlbaran")
                   Return True
               End Function)
        ' El albarán que se abra, del cliente o del proveedor.
        p.Cuando(Function(f)
                   If Not f.Name.StartsWith("frmAlbaranes") Then Return False
                   sAlbaran = Programa.Buscar(Of BaseEdit)(f, "txtNumeroDoc").Text & " " & Ventanas()
                   Return True
               End Function)
        p.Pulsar("cmdAgendPend")
        Assert.Equal("Marta frmOperarios", sOperario)
        ' Customer albarán A2027039053 opened next to the agenda, and no other window.
        Assert.Equal("A2027039053 frmAgendaDev,frmAlbaranesClientes", sAlbaran)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        p.Cuando(Function(f)
                   If Not TypeOf f Is frmBusquedasDocs Then Return False
                   ' Invoice A2027039054 is opened from the document search by double-clicking its
                   ' row.
                   DobleClicCelda(CType(f, frmBusquedasDocs).BandedGridView1, "strNumFactura", "A2027039054")
                   Return True
               End Function)
        ' La galería de la segunda línea, abierta desde la factura cuando no hay otra a la vista.
        Dim abrirGaleria = Function(f As Form)
                               ' Used twice; the check for a visible gallery keeps it from firing
                               ' again while the first gallery is still open.
                               If Not TypeOf f Is frmFacturasClientes OrElse CType(f, frmFacturasClientes).txtNumeroDoc.Text <> "A2027039054" OrElse
                                   Application.OpenForms.OfType(Of frmGaleriaImagenes)().Any(Function(g) g.Visible) Then Return False
                               DobleClicCelda(CType(f, frmFacturasClientes).GridDetallesView, "nIdConFacCliente", 39055, "imgImagenes")
                               Return True
                           End Function
        p.Cuando(abrirGaleria)
        p.Cuando(Function(f)
                   If Not TypeOf f Is frmGaleriaImagenes Then Return False
                   Dim g = CType(f, frmGaleriaImagenes)
                   ' The gallery's document type, number, line id and reference.
                   sGaleria = $"{g.sTipoDoc} {g.sNumDocumento} {g.nIdLinea} {g.strReferencia}"
                   Programa.Clic(f, "cmdImagen1")
                   Return True
               End Function)
        ' The file dialog raised by cmdImagen1 is answered with the temporary PNG.
        p.Cuando(Programa.DialogoFichero(sFichero))
        ' Con la imagen en el hueco 1, la galería se cierra; abierta de nuevo, el hueco 1 la muestra (roja en su centro).
        p.Cuando(Function(f)
                   ' Also a wait: it returns False until picImage1 holds an image, then records
                   ' its size and closes the gallery.
                   Dim img = If(TypeOf f Is frmGaleriaImagenes, Programa.Buscar(Of PictureEdit)(f, "picImage1").Image, Nothing)
                   If img Is Nothing Then Return False
                   sImagen = $"{img.Width}x{img.Height}"
                   f.Close()
                   Return True
               End Function)
        p.Cuando(abrirGaleria)
        p.Cuando(Function(f)
                   If Not TypeOf f Is frmGaleriaImagenes Then Return False
                   ' cmdImage1mas is clicked first, then the pixel at the image's centre is
                   ' sampled.
                   Programa.Clic(f, "cmdImage1mas", False)
                   Dim img = CType(Programa.Buscar(Of PictureEdit)(f, "picImage1").Image, Drawing.Bitmap)
                   Dim px = If(img Is Nothing, Drawing.Color.Empty, img.GetPixel(img.Width \ 2, img.Height \ 2))
                   ' Red means R above 200 with G and B under 60; any other colour is written out
                   ' so the failure shows it.
                   sReabierta = If(px.R > 200 AndAlso px.G < 60 AndAlso px.B < 60, "roja", px.ToString())
                   f.Close()
                   Return True
               End Function)
        p.Pulsar("btnFacturasV")
        ' nIdLinea is the line's id 39055, not its line number 2.
        Assert.Equal("ConFacClientes A2027039054 39055 R39055", sGaleria)
        Assert.Equal("150x100", sImagen)
        Assert.Equal("roja", sReabierta)
        Assert.Equal("", String.Join(" | ", p.Mensajes))
        ' Al cerrarse, la galería guarda la fila de imágenes de esa línea, con la imagen.
        Assert.Equal("ConFacClientes A2027039054 R39055", p.Sql("SELECT sTipoDoc + ' ' + strNumDocumento + ' ' + strReferencia FROM ImagenesLineasDoc WHERE nIdConLinea=39055"))
        ' Exactly one image row for the line, and it holds image bytes.
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM ImagenesLineasDoc WHERE nIdConLinea=39055 AND imgFoto IS NOT NULL")))
    End Sub

    ' Citas del operario (filas de prueba 49800-49819): Supr, confirmado, borra la cita del calendario y no la línea de
    ' hoja de ruta que lleva el mismo número.
    <Fact>
    Public Sub LaCitaBorradaSaleDelCalendario()
        Operario(49800, "Nuria")
        ' Calendar entry 49800 and a route-sheet line that also has number 49800, for another
        ' operator; Delete must remove only the calendar entry.
        p.Sql("INSERT INTO CalendarioGeneral (numId, fFechaIni, fFechaFin, numCdOperario, strTitulo, strDescripcion, sTipoCita) VALUES (49800, @p0, @p0, 49800, 'Cita 49800', 'Revisión', 'CITA')", New Date(2027, 4, 6))
        p.Sql("INSERT INTO CRM_HojasRuta_Operarios (numID, strNumHojaRuta, numCdOperario, fecFechaDia) VALUES (49800, 'HR49800', 49801, @p0)", New Date(2027, 4, 6))
        p.EnVentana(Of frmOperarios)("btnOperarios", Sub(f)
                                                         AbrirOperario(f, 49800)
                                                         f.nbCitas.PerformClick()
                                                         f.grdCitasView.FocusedRowHandle = f.grdCitasView.LocateByValue("numId", 49800)
                                                         ' Delete on the inner DataGridView of the
                                                         ' appointments grid, through the protected
                                                         ' OnKeyDown.
                                                         GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grdCitas.Controls.OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Delete)})
                                                     End Sub)
        Assert.Equal(0, CInt(p.Sql("SELECT COUNT(*) FROM CalendarioGeneral WHERE numId=49800")))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CRM_HojasRuta_Operarios WHERE numID=49800")))
    End Sub

    ' La cita que puso la hoja de ruta al asignar el operario a un día del evento (filas de prueba 49820-49839) no se
    ' borra con Supr: se avisa y sigue en el calendario.
    <Fact>
    Public Sub LaCitaDeUnaHojaDeRutaNoSeBorra()
        Operario(49820, "Olga")
        ' Type 'OPERARIO EVENTO' with nIdDocumento set, like the entry that
        ' ElOperarioPulsadoQuedaAsignadoAlDiaDelEvento expects the assignment to write.
        p.Sql("INSERT INTO CalendarioGeneral (numId, fFechaIni, fFechaFin, numCdOperario, strTitulo, strDescripcion, sTipoCita, nIdDocumento) VALUES (49820, @p0, @p0, 49820, 'Olga', 'Evento 49820', 'OPERARIO EVENTO', '49820')", New Date(2027, 4, 7))
        p.EnVentana(Of frmOperarios)("btnOperarios", Sub(f)
                                                         AbrirOperario(f, 49820)
                                                         f.nbCitas.PerformClick()
                                                         f.grdCitasView.FocusedRowHandle = f.grdCitasView.LocateByValue("numId", 49820)
                                                         GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grdCitas.Controls.OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Delete)})
                                                     End Sub)
        ' The warning must be the only message, and the entry must still be there.
        Assert.Equal("No se Permite Eliminar Citas que Vengan de una Hoja de Ruta", String.Join(" | ", p.Mensajes))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM CalendarioGeneral WHERE numId=49820")))
    End Sub

End Class
