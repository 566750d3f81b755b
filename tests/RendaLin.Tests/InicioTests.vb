' The start and the jobs of the main window, from the program's start: login, then each ribbon item.
<CollectionDefinition("Programa", DisableParallelization:=True)>
Public Class ColeccionPrograma
    Implements ICollectionFixture(Of Programa)
End Class

''' <summary>
''' The collection shares one Programa for all its tests, so every test drives the same frmMain
''' after a single login; windows, messages and steps that one test leaves behind can still be there
''' for the next. That is why tests here filter out earlier windows and end with Recoger.
''' </summary>
<Collection("Programa")>
Public Class InicioTests
    ''' <summary>
    ''' This is the shared fixture that xUnit passes in, the same instance for every test case. It
    ''' already holds the logged-in main window and its window thread.
    ''' </summary>
    Private ReadOnly p As Programa

    ''' <summary>
    ''' xUnit builds a new InicioTests for each test case, and each theory row counts as one, so
    ''' this constructor runs before every test. By then the fixture has already been built.
    ''' </summary>
    Public Sub New(programa As Programa)
        ' Keeping the reference is all the tests need, since all state lives in the fixture.
        p = programa
        ' The news sheet that the update download leaves beside VersionGPSII.ini (shown by bbiInfoVersion).
        Dim libro As New DevExpress.Spreadsheet.Workbook
        ' A new Workbook has one default sheet, so index 0 exists; cell (0, 0) is A1.
        libro.Worksheets(0).Cells(0, 0).Value = "Novedades"
        ' C:/Temp already exists because the fixture's constructor creates it, and the fixture is
        ' built before this constructor runs.
        libro.SaveDocument("C:/Temp/NovedadesGPSII.xls")
    End Sub

    <Fact>
    Public Sub EntraConLaClaveDelUsuarioTrasRechazarUnaMala()
        ' MensajesInicio is the copy of the message-box texts taken right after login. Finding the
        ' wrong-password text shows that the first password was rejected through a box that
        ' Responder answered.
        Assert.Contains(p.MensajesInicio, Function(m) m.Contains("Contraseña Incorrecta"))
        ' Login queues one step per password. None left pending means the login window came up a
        ' second time and took the second password.
        Assert.Equal(0, p.PasosPendientes())
        ' This is filled on the window thread and read here only after Ejecutar has waited for it.
        Dim sTitulo As String = Nothing
        ' The caption belongs to a control on the window thread, so it is read there through
        ' Ejecutar rather than from the test thread.
        p.Ejecutar(Sub() sTitulo = p.Principal.bbiCambioConexion.Caption)
        ' This checks substrings of the caption; the company matches the Empresa value that the
        ' fixture writes into Conexiones.xml.
        Assert.Contains("Usuario: Administrador", sTitulo)
        Assert.Contains("Empresa: RendaLin", sTitulo)
    End Sub

    ' Each ribbon item opens its window (closed again by the user); "*" is any window.
    <Theory>
    <InlineData("btnClientes", "frmClientes")>
    <InlineData("btnProveedores", "frmProveedores")>
    <InlineData("btnOperarios", "frmOperarios")>
    <InlineData("btnTransportistas", "frmTransportistas")>
    <InlineData("btnRepresentantes", "frmRepresentantes")>
    <InlineData("btnAlmacenes", "frmAuxiliar")>
    <InlineData("btnCodPostal", "frmAuxiliar")>
    <InlineData("btnClasificacion", "frmAuxiliar")>
    <InlineData("btnGrupos", "frmAuxiliar")>
    <InlineData("btnSeriesFac", "frmAuxiliar")>
    <InlineData("btnTiposClientes", "frmAuxiliar")>
    <InlineData("btnTecnicos", "frmAuxiliar")>
    <InlineData("btnUndMedida", "frmAuxiliar")>
    <InlineData("btnRutas", "frmAuxiliar")>
    <InlineData("btnZonas", "frmAuxiliar")>
    <InlineData("btnPartEstad", "frmAuxiliar")>
    <InlineData("btnCoef", "frmAuxiliar")>
    <InlineData("btnEan", "frmAlmacenEAN2")>
    <InlineData("btnArticulos", "frmArticulos,frmBusquedaArti")>
    <InlineData("btnTraspasoEntreAlm", "frmTraspasoAlmacenes")>
    <InlineData("btnSubFamilias", "frmAuxiliar")>
    <InlineData("btnFamilias", "frmAuxiliar")>
    <InlineData("btnGruposRef", "frmAuxiliar")>
    <InlineData("btnSubGruposRef", "frmAuxiliar")>
    <InlineData("btnLotes", "frmLotes")>
    <InlineData("btnAgrupaciones", "frmAgrupaciones")>
    <InlineData("btnEvolRef", "frmEvolucionRef")>
    <InlineData("btnDisponibilidad", "frmDisponibilidadMultiAlmacen")>
    <InlineData("btnAvisosAlquileres", "frmAvisosAlquilerNEW")>
    <InlineData("btnEnRevision", "frmOrdenCargaEANRevision")>
    <InlineData("btnAvisosEnvioSat", "*")>
    <InlineData("btnOrdenRepar", "frmSAT")>
    <InlineData("btnSatClientes", "frmSATclientes")>
    <InlineData("cmdAgendPend", "frmAgendaDev")>
    <InlineData("btnEventosActivos", "frmControlEventos")>
    <InlineData("btnDevolMasiva", "frmOrdenCargaEANEntrada")>
    <InlineData("btnInventario", "frmInvenCodBar")>
    <InlineData("btnPresupuestosV", "frmBusquedasDocs,frmPresupuestosClientes")>
    <InlineData("btnPedidosV", "frmBusquedasDocs,frmPedidosClientes")>
    <InlineData("btnAlbaranesV", "frmAlbaranesClientes,frmBusquedasDocs")>
    <InlineData("btnFacturasV", "frmBusquedasDocs,frmFacturasClientes")>
    <InlineData("btnFactuArtiClientes", "frmFacturasAuto")>
    <InlineData("btnInfoDia", "frmInfoDia")>
    <InlineData("btnPresupuestosC", "frmBusquedasDocs,frmPresupuestosProve")>
    <InlineData("btnPedidosC", "frmBusquedasDocs,frmPedidosProve")>
    <InlineData("btnAlbaranesC", "frmAlbaranesProve,frmBusquedasDocs")>
    <InlineData("btnFacturasC", "frmBusquedasDocs,frmFacturasProve")>
    <InlineData("btnDiario", "frmDiario")>
    <InlineData("btnTraspasoAsi", "frmTraspasoAsientos")>
    <InlineData("btnIntroAsientos", "*")>
    <InlineData("btnCtasContables", "frmAuxiliar")>
    <InlineData("btn303", "frmMod303")>
    <InlineData("btn111", "frmMod111")>
    <InlineData("btn347", "frmMod347")>
    <InlineData("btnGestionCajas", "frmGestionCajas")>
    <InlineData("btnIvaCaja", "frmIvaCaja")>
    <InlineData("btnCajas", "frmAuxiliar")>
    <InlineData("btnTesoreriaCli", "frmTesoreria")>
    <InlineData("btnTesoreriaPro", "frmTesoreria")>
    <InlineData("btnFormasPago", "frmAuxiliar")>
    <InlineData("btnImpagados", "frmReclamacionesImpagados")>
    <InlineData("btnRemesaPagare", "frmRemPagare")>
    <InlineData("btnRemesasClientes", "frmRemesasCli")>
    <InlineData("btnCentroAdmin", "frmAuxiliar")>
    <InlineData("btnTiposIva", "frmAuxiliar")>
    <InlineData("btnEstadoEmp", "*")>
    <InlineData("btnEstadVentasRepre", "frmVentasRepresentantes")>
    <InlineData("btnComprasVentas", "frmEstadCliPro")>
    <InlineData("btnEstadCliNuevo", "frmEstadCliNuevos")>
    <InlineData("btnControlVentas", "frmControlVentas")>
    <InlineData("btnComparativaAlq", "frmAnalisisAlquiler")>
    <InlineData("btnFaltasDispo", "frmFaltasDisponibilidad")>
    <InlineData("btnFacturasSinVtos", "frmFacturasSinVtos")>
    <InlineData("btnTodosDoc", "frmTodosLosDocFacturcion")>
    <InlineData("btnArchivarDoc", "*")>
    <InlineData("btnContratos", "frmContratos")>
    <InlineData("btnEliminaCli", "frmEliminarClientes")>
    <InlineData("btnRecodificarRef", "*")>
    <InlineData("btnEliminaPro", "frmEliminarProveedores")>
    <InlineData("btnControlDocumentos", "frmControlDocumentos")>
    <InlineData("btnMailing", "frmMailingNew")>
    <InlineData("btnEtiquetas", "frmEtiquetas")>
    <InlineData("btnEliminaRef", "frmRefSinMovimientos")>
    <InlineData("btnCambiarCliPro", "frmCambiarCodCliPro")>
    <InlineData("btnIncidencias", "*")>
    <InlineData("btnRenombrarRef", "frmRenomRef")>
    <InlineData("btnFusionarRef", "frmFusionarRef")>
    <InlineData("btnFusionarMovAlm", "frmFusionMov")>
    <InlineData("btnHojaCalculo", "*")>
    <InlineData("btnProcesadorTexto", "*")>
    <InlineData("btnPDF", "*")>
    <InlineData("btnUnirPdfs", "*")>
    <InlineData("btnVisorMSGOutlook", "*")>
    <InlineData("btnOrganigramas", "*")>
    <InlineData("btnMapa", "*")>
    <InlineData("btnAlmacenArchivos", "*")>
    <InlineData("btnDiseñadorInf", "*")>
    <InlineData("btnImprimirAuto", "frmImprimirFacturas")>
    <InlineData("btnImportarInf", "*")>
    <InlineData("btnExportarInf", "*")>
    <InlineData("btnEliInformes", "*")>
    <InlineData("btnCalendarioCRM", "frmCalendarioCRM")>
    <InlineData("btnCalendarioHR", "frmCalOper")>
    <InlineData("btnCRM", "*")>
    <InlineData("btnDatosEconomicos", "frmDatosEconomicosCRM")>
    <InlineData("btnOperariosCRM", "frmOperariosCRM_II")>
    <InlineData("btnResumenGastosEventos", "frmResumenGastosEventos")>
    <InlineData("btnEspacios", "frmEspaciosCRM")>
    <InlineData("btnEventos", "frmAuxiliar")>
    <InlineData("btnCategorias", "frmAuxiliar")>
    <InlineData("btnEtapas", "frmAuxiliar")>
    <InlineData("btnWeddingPlanner", "frmWeddingPlanner")>
    <InlineData("btnComisionesEventos", "frmComisionesEventos")>
    <InlineData("btnImportarCRM", "frmImportarCRM_II")>
    <InlineData("btnHojasRuta", "frmAsignarOperariosEvento")>
    <InlineData("btnTodosMovi", "frmTodosLosMoviFacturcion")>
    <InlineData("btnControlVehiculos", "frmControlVehiculos")>
    <InlineData("btnConcepVaca", "frmAuxiliar")>
    <InlineData("btnCerrarDoc", "frmBloquearDoc")>
    <InlineData("btiTareas", "frmTareas")>
    <InlineData("bbiCambioConexion", "DemoDirectXForm")>
    <InlineData("bbiAvisos", "frmAvisos")>
    <InlineData("bbiInfoVersion", "*")>
    <InlineData("btnNominaServAlqCRM", "frmNominaServAlqCRM")>
    <InlineData("btnIvaRepercutido", "frmListadoDocumentos")>
    <InlineData("btnIvaSoportado", "frmListadoDocumentos")>
    <InlineData("btnAlmacenArti", "frmAlmacen")>
    <InlineData("btnEventosRef", "frmEventosPorRef")>
    <InlineData("btnAvisos", "frmAvisos")>
    <InlineData("btnAlertas", "frmNotasAlquier")>
    <InlineData("btnRenumCli", "frmRenumerarClientes")>
    <InlineData("btnArtiClientes", "frmArtiClientes")>
    <InlineData("btnMtoPrev", "frmMtoPreventivo9001")>
    <InlineData("btnEvalProve", "frmEvaluacionPro")>
    <InlineData("btnEvalClientes", "frmEvaluacionCli")>
    <InlineData("btnImagenesArti", "frmImagenesArti")>
    <InlineData("btnCategori", "frmCategorias")>
    <InlineData("cmdAsistenciaPersonal", "frmControlHorarioNew")>
    <InlineData("btnRenumPro", "RenumerarProveedores")>
    <InlineData("btnLlamamientos", "frmLlamamientosOperarios")>
    <InlineData("btnFactuPorAños", "frmFacturacionPorAños")>
    <InlineData("nbReclamacionesAlq", "frmReclamacionesAlquiler")>
    <InlineData("nbFusionarPreCli", "frmFusionarPresuCli")>
    <InlineData("btnConfigUsu", "frmConfiUsuarios")>
    <InlineData("btnConfigGral", "frmConfiGeneral")>
    <InlineData("btnFichar", "frmFicharNew")>
    <InlineData("btnResumenDispoPed", "frmControlDisponibilidad")>
    <InlineData("btnContratosPresu", "frmContratosPresupuestos")>
    <InlineData("btnImportarTarifas", "frmImportadorTarifas")>
    <InlineData("btnCrmVistaEventos", "frmVistaEventos")>
    <InlineData("btnCambiarTarifas", "frmCambiarTarifas")>
    <InlineData("btnPaquetes", "frmPaquetes")>
    <InlineData("BarButtonItem9", "frmDescargarActu")>
    <InlineData("btnNuestrosBancos", "*")>
    <InlineData("btnComparativaPresuCli", "frmComparativaPresu")>
    <InlineData("btnCrearUsu", "frmNuevoUsuario")>
    <InlineData("cmdHistoCompras", "*")>
    <InlineData("cmdHistoVentas", "*")>
    <InlineData("btnEstrategiaComercial", "frmEstrategiaComercial")>
    <InlineData("btnEventosPOrdiasOper", "frmEventosPorDiasOperarios")>
    Public Sub ElBotonDeLaCintaAbreSuVentana(sBoton As String, sVentanas As String)
        ' The step sets this on the window thread; it stays Nothing if no matching window opened
        ' before EsperarPasos gave up.
        Dim abierta As String = Nothing
        ' A list such as "frmBusquedasDocs,frmPresupuestosClientes" splits into two names, and
        ' whichever opens first satisfies the step. "*" splits to {"*"}, but the check on the next
        ' lines skips the list in that case.
        Dim esperadas As String() = sVentanas.Split(","c)
        ' Only a window that the click opens (a window another test left open does not count).
        Dim previas As List(Of Form) = Nothing
        ' The snapshot is taken on the window thread before the click, so only windows opened by
        ' this click can match.
        p.Ejecutar(Sub() previas = Application.OpenForms.Cast(Of Form).ToList())
        ' Revisar's timer tries the step every 100 ms on each visible open form; returning False
        ' leaves it queued for the next window or tick.
        p.Cuando(Function(f)
                     ' The main window and any MDI container stay open; a window from the snapshot
                     ' was opened before this test.
                     If f Is p.Principal OrElse f.IsMdiContainer OrElse previas.Contains(f) Then Return False
                     ' With "*" any new window counts, for items whose window type is not fixed.
                     If sVentanas <> "*" AndAlso Not esperadas.Contains(f.GetType().Name) Then Return False
                     ' The type name is recorded before closing, since the form is gone
                     ' afterwards.
                     abierta = f.GetType().Name
                     ' Closing here also ends a modal window, which lets the click's invoked call
                     ' return. Revisar then dequeues the step because it returned True.
                     f.Close()
                     Return True
                 End Function)
        ' The Try starts after the step is queued, so Recoger in Finally also drops the step if
        ' the click fails.
        Try
            ' The limit is 60 seconds instead of Ejecutar's default of 120. A modal window keeps
            ' PerformClick from returning until the step closes it, and past the limit Ejecutar
            ' throws a TimeoutException.
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick(), 60)
            ' This waits up to 20 seconds for the step and rethrows an exception the step raised.
            ' Its Boolean result is not used; the assertion on abierta decides instead.
            p.EsperarPasos()
            ' Ejecutar clears Errores when the click starts, so the failure text lists only
            ' window-thread errors reported since this click.
            Assert.True(abierta IsNot Nothing, sBoton & " no abrió " & sVentanas & ". " & String.Join(vbLf, p.Errores))
        Finally
            ' This runs even after a timeout or a failed assertion. It drops pending steps and
            ' closes every window but the main one, so the next row starts with only frmMain open.
            p.Recoger()
        End Try
    End Sub
End Class
