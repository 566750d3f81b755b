Partial Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim LevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ctlInfoEvento))
        GridViewPedV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridBandPedV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdDocumentos = New DevExpress.XtraGrid.GridControl()
        grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdDocumentosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdHospView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdHospBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdHosp = New DevExpress.XtraGrid.GridControl()
        NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        txtArtistaApto = New DevExpress.XtraEditors.TextEdit()
        cmdAceptarApto = New DevExpress.XtraEditors.SimpleButton()
        txtMatriculaApto = New DevExpress.XtraEditors.TextEdit()
        txtVehiculoApto = New DevExpress.XtraEditors.TextEdit()
        grdApto = New DevExpress.XtraGrid.GridControl()
        grdAptoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdAptoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        memObservacionesApto = New DevExpress.XtraEditors.MemoEdit()
        txtTituloHosp = New DevExpress.XtraEditors.TextEdit()
        cmdAceptarHosp = New DevExpress.XtraEditors.SimpleButton()
        txtGoogleHosp = New DevExpress.XtraEditors.TextEdit()
        txtDescripcionHosp = New DevExpress.XtraEditors.TextEdit()
        NavigationPage10 = New DevExpress.XtraBars.Navigation.NavigationPage()
        memObservacionesHosp = New DevExpress.XtraEditors.MemoEdit()
        grdHorariosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        memObservacionesHorarios = New DevExpress.XtraEditors.MemoEdit()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        txtEmailContacto = New DevExpress.XtraEditors.TextEdit()
        txtNotasContactos = New DevExpress.XtraEditors.TextEdit()
        txtTelContacto = New DevExpress.XtraEditors.TextEdit()
        txtTituloContacto = New DevExpress.XtraEditors.TextEdit()
        cmdAceptarContacto = New DevExpress.XtraEditors.SimpleButton()
        txtDescripcionContacto = New DevExpress.XtraEditors.TextEdit()
        txtTituloHorario = New DevExpress.XtraEditors.TextEdit()
        deHoraIniHorario = New DevExpress.XtraEditors.TimeEdit()
        deHoraFinHorario = New DevExpress.XtraEditors.TimeEdit()
        cmdAceptaHorario = New DevExpress.XtraEditors.SimpleButton()
        grdContactos = New DevExpress.XtraGrid.GridControl()
        grdContactosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdContactosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        NavigationPage8 = New DevExpress.XtraBars.Navigation.NavigationPage()
        memObservacionesContactos = New DevExpress.XtraEditors.MemoEdit()
        NavigationPage7 = New DevExpress.XtraBars.Navigation.NavigationPage()
        grdAlojaBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        txtAlojaHotel = New DevExpress.XtraEditors.TextEdit()
        txtAlojaHabitacion = New DevExpress.XtraEditors.TextEdit()
        memAlojaDireccion = New DevExpress.XtraEditors.MemoEdit()
        cmdAceptarAloja = New DevExpress.XtraEditors.SimpleButton()
        txtAlojaGoogle = New DevExpress.XtraEditors.TextEdit()
        txtAlojaHoraEntra = New DevExpress.XtraEditors.TimeEdit()
        txtAlojaPersonas = New DevExpress.XtraEditors.TextEdit()
        grdAlojaView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdAloja = New DevExpress.XtraGrid.GridControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        lblEvento = New DevExpress.XtraEditors.MemoEdit()
        cmdSalir = New DevExpress.XtraEditors.SimpleButton()
        txtProyectoSeleccionado = New DevExpress.XtraEditors.MemoEdit()
        LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        dtFecha = New DevExpress.XtraEditors.DateEdit()
        slueProyectos = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueProyectosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtIdProyecto = New DevExpress.XtraEditors.TextEdit()
        cmdDescargarDocOpe = New DevExpress.XtraEditors.SimpleButton()
        cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        slueFormatos = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        memAlojaObser = New DevExpress.XtraEditors.MemoEdit()
        NavigationPage11 = New DevExpress.XtraBars.Navigation.NavigationPage()
        LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        grdHorarios = New DevExpress.XtraGrid.GridControl()
        grdHorariosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        scBuscarPersonal = New DevExpress.XtraEditors.SearchControl()
        GridTecnicos = New DevExpress.XtraGrid.GridControl()
        GridTecnicoslView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridTecnicosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        txtObservaciones = New DevExpress.XtraEditors.TextEdit()
        slueTecnicos = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTecnicos = New DevExpress.XtraGrid.Views.Grid.GridView()
        cmdAceptarOper = New DevExpress.XtraEditors.SimpleButton()
        cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        txtImporteDia = New DevExpress.XtraEditors.TextEdit()
        txtHoraInicio = New DevExpress.XtraEditors.TimeEdit()
        txtDietas = New DevExpress.XtraEditors.TextEdit()
        txtHoraFin = New DevExpress.XtraEditors.TimeEdit()
        cboTurnos = New DevExpress.XtraEditors.ComboBoxEdit()
        txtOperario = New DevExpress.XtraEditors.TextEdit()
        slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueVehiculo = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueVehiculoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        grdDiasEvento = New DevExpress.XtraGrid.GridControl()
        grdDiasEventoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdDiasEventoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        dtFechaTrabajo = New DevExpress.XtraEditors.DateEdit()
        cmdAceptarDiaTrabajo = New DevExpress.XtraEditors.SimpleButton()
        chkDiaTrabajo = New DevExpress.XtraEditors.CheckEdit()
        memObservacionesEvento = New DevExpress.XtraEditors.MemoEdit()
        NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        txtConceptoTransporte = New DevExpress.XtraEditors.TextEdit()
        cmdAceptaVehiculo = New DevExpress.XtraEditors.SimpleButton()
        memObservacionesTransporte = New DevExpress.XtraEditors.MemoEdit()
        txtImporteVehiculo = New DevExpress.XtraEditors.TextEdit()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        txtNotas = New DevExpress.XtraEditors.TextEdit()
        grdVehiculos = New DevExpress.XtraGrid.GridControl()
        grdVehiculosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdVehiculosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        teHoraIniEntrega = New DevExpress.XtraEditors.TimeEdit()
        memLugarDescarga = New DevExpress.XtraEditors.MemoEdit()
        NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        slueDocPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueDocPendientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        cmdAñadirPedido = New DevExpress.XtraEditors.SimpleButton()
        LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        memGoogleMaps = New DevExpress.XtraEditors.MemoEdit()
        NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        lblInfoGeneral = New DevExpress.XtraEditors.LabelControl()
        btnCamerinos = New DevExpress.XtraEditors.SimpleButton()
        NavigationCamerinos = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage18 = New DevExpress.XtraBars.Navigation.NavigationPage()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        memCamerinos = New DevExpress.XtraEditors.MemoEdit()
        NavigationPage17 = New DevExpress.XtraBars.Navigation.NavigationPage()
        memDireccion = New DevExpress.XtraEditors.MemoEdit()
        txtAccesoVehiculos = New DevExpress.XtraEditors.MemoEdit()
        memEscenario = New DevExpress.XtraEditors.MemoEdit()
        memCorriente = New DevExpress.XtraEditors.MemoEdit()
        memPersonCarga = New DevExpress.XtraEditors.MemoEdit()
        txtParkingCamion = New DevExpress.XtraEditors.MemoEdit()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        grdProyectos = New DevExpress.XtraGrid.GridControl()
        grdProyectosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdProyectosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        cmdNuevoProyecto = New DevExpress.XtraEditors.SimpleButton()
        LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage12 = New DevExpress.XtraBars.Navigation.NavigationPage()
        cmdAñadirCableado = New DevExpress.XtraEditors.SimpleButton()
        slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        grdArticulos = New DevExpress.XtraGrid.GridControl()
        grdArticulosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdArticulosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdCableado = New DevExpress.XtraGrid.GridControl()
        grdCableadoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdCableadoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        NavigationPage13 = New DevExpress.XtraBars.Navigation.NavigationPage()
        txtNotasExterna = New DevExpress.XtraEditors.TextEdit()
        memCitacionEmpresas = New DevExpress.XtraEditors.MemoEdit()
        txtEmpresaExterna = New DevExpress.XtraEditors.TextEdit()
        cmdAceptarEmpresaExt = New DevExpress.XtraEditors.SimpleButton()
        txtTelExterna = New DevExpress.XtraEditors.TextEdit()
        grdEmpresasExt = New DevExpress.XtraGrid.GridControl()
        grdEmpresasExtView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdEmpresasExtBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        txtContactoExterna = New DevExpress.XtraEditors.TextEdit()
        LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage14 = New DevExpress.XtraBars.Navigation.NavigationPage()
        PanelAdjuntos = New DevExpress.XtraEditors.PanelControl()
        txtArchivoAdjunto = New DevExpress.XtraEditors.TextEdit()
        txtExtension = New DevExpress.XtraEditors.TextEdit()
        cmdAceptarAdjunto = New DevExpress.XtraEditors.SimpleButton()
        txtNotasAdjunto = New DevExpress.XtraEditors.TextEdit()
        grdPdfEvento = New DevExpress.XtraGrid.GridControl()
        grdPdfEventoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdPdfEventoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        lblFechaCreado = New DevExpress.XtraEditors.LabelControl()
        tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        nbAbrirPDF = New DevExpress.XtraBars.Navigation.NavButton()
        grdAdjuntos = New DevExpress.XtraGrid.GridControl()
        grdAdjuntosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdAdjuntosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        cmdAsignar = New DevExpress.XtraEditors.SimpleButton()
        NavigationFrameMain = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage15 = New DevExpress.XtraBars.Navigation.NavigationPage()
        PanelSeleccionDias = New DevExpress.XtraEditors.PanelControl()
        LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        PanelBotones = New DevExpress.XtraEditors.PanelControl()
        aceAdjuntarArchivos = New DevExpress.XtraEditors.SimpleButton()
        aceEmpresasExternas = New DevExpress.XtraEditors.SimpleButton()
        cmdCableado = New DevExpress.XtraEditors.SimpleButton()
        aceAlojamiento = New DevExpress.XtraEditors.SimpleButton()
        acePaquetes = New DevExpress.XtraEditors.SimpleButton()
        aceTransporte = New DevExpress.XtraEditors.SimpleButton()
        aceMaterial = New DevExpress.XtraEditors.SimpleButton()
        aceHorarios = New DevExpress.XtraEditors.SimpleButton()
        aceTecnicos = New DevExpress.XtraEditors.SimpleButton()
        aceContactos = New DevExpress.XtraEditors.SimpleButton()
        aceEvento = New DevExpress.XtraEditors.SimpleButton()
        LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage16 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlAsignarOperarios1 = New ctlAsignarOperarios()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        openFileDialog1 = New Windows.Forms.FolderBrowserDialog()
        adornerUIManager1 = New DevExpress.Utils.VisualEffects.AdornerUIManager(components)
        BadgeContactos = New DevExpress.Utils.VisualEffects.Badge()
        BadgeEscenarios = New DevExpress.Utils.VisualEffects.Badge()
        BadgeTecnicos = New DevExpress.Utils.VisualEffects.Badge()
        BadgeHorarios = New DevExpress.Utils.VisualEffects.Badge()
        BadgeMaterial = New DevExpress.Utils.VisualEffects.Badge()
        BadgeTransporte = New DevExpress.Utils.VisualEffects.Badge()
        BadgeAloja = New DevExpress.Utils.VisualEffects.Badge()
        BadgePaquetes = New DevExpress.Utils.VisualEffects.Badge()
        BadgeEmpresasExt = New DevExpress.Utils.VisualEffects.Badge()
        BadgeCableado = New DevExpress.Utils.VisualEffects.Badge()
        BadgeAdjuntos = New DevExpress.Utils.VisualEffects.Badge()
        PopupMenu1 = New DevExpress.XtraBars.PopupMenu(components)
        BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(components)
        ddHorarios = New DevExpress.Utils.DragDrop.DragDropEvents(components)
        CType(GridViewPedV, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdDocumentos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdDocumentosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdHospView, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdHosp, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtArtistaApto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtMatriculaApto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtVehiculoApto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdApto, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAptoView, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservacionesApto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTituloHosp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtGoogleHosp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDescripcionHosp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservacionesHosp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservacionesHorarios.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtEmailContacto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNotasContactos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelContacto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTituloContacto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDescripcionContacto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTituloHorario.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(deHoraIniHorario.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(deHoraFinHorario.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdContactos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdContactosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservacionesContactos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage7.SuspendLayout()
        CType(dtFechaFin.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaFin.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAlojaHotel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAlojaHabitacion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memAlojaDireccion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAlojaGoogle.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAlojaHoraEntra.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAlojaPersonas.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAlojaView, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAloja, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(lblEvento.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtProyectoSeleccionado.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueProyectos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueProyectosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtIdProyecto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoFac, ComponentModel.ISupportInitialize).BeginInit()
        CType(memAlojaObser.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage11.SuspendLayout()
        CType(grdHorarios, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdHorariosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(scBuscarPersonal.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridTecnicos, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridTecnicoslView, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtObservaciones.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTecnicos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTecnicos, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImporteDia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtHoraInicio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDietas.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtHoraFin.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboTurnos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtOperario.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueOperarios.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewOperarios, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueVehiculo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueVehiculoView, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdDiasEvento, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdDiasEventoView, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaTrabajo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaTrabajo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkDiaTrabajo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservacionesEvento.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage3.SuspendLayout()
        CType(txtConceptoTransporte.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservacionesTransporte.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImporteVehiculo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNotas.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdVehiculos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdVehiculosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(teHoraIniEntrega.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memLugarDescarga.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage4.SuspendLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(slueDocPendientes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueDocPendientesView, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage5.SuspendLayout()
        NavigationPage6.SuspendLayout()
        CType(memGoogleMaps.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(NavigationFrame1, ComponentModel.ISupportInitialize).BeginInit()
        NavigationFrame1.SuspendLayout()
        NavigationPage1.SuspendLayout()
        NavigationPage2.SuspendLayout()
        CType(NavigationCamerinos, ComponentModel.ISupportInitialize).BeginInit()
        NavigationCamerinos.SuspendLayout()
        NavigationPage18.SuspendLayout()
        CType(memCamerinos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage17.SuspendLayout()
        CType(memDireccion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAccesoVehiculos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memEscenario.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memCorriente.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memPersonCarga.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtParkingCamion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl4, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(grdProyectos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdProyectosView, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage12.SuspendLayout()
        CType(slueFamilias.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFamilias, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdArticulos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdArticulosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdCableado, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdCableadoView, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage13.SuspendLayout()
        CType(txtNotasExterna.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memCitacionEmpresas.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtEmpresaExterna.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelExterna.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdEmpresasExt, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdEmpresasExtView, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtContactoExterna.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage14.SuspendLayout()
        CType(PanelAdjuntos, ComponentModel.ISupportInitialize).BeginInit()
        PanelAdjuntos.SuspendLayout()
        CType(txtArchivoAdjunto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtExtension.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNotasAdjunto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdPdfEvento, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdPdfEventoView, ComponentModel.ISupportInitialize).BeginInit()
        CType(tnpBarra, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAdjuntos, ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAdjuntosView, ComponentModel.ISupportInitialize).BeginInit()
        CType(NavigationFrameMain, ComponentModel.ISupportInitialize).BeginInit()
        NavigationFrameMain.SuspendLayout()
        NavigationPage15.SuspendLayout()
        CType(PanelSeleccionDias, ComponentModel.ISupportInitialize).BeginInit()
        PanelSeleccionDias.SuspendLayout()
        CType(PanelBotones, ComponentModel.ISupportInitialize).BeginInit()
        PanelBotones.SuspendLayout()
        NavigationPage16.SuspendLayout()
        CType(adornerUIManager1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PopupMenu1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BehaviorManager1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' GridViewPedV
        ' 
        GridViewPedV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridBandPedV})
        GridViewPedV.GridControl = grdDocumentos
        GridViewPedV.Name = "GridViewPedV"
        GridViewPedV.OptionsFind.FindDelay = 100
        GridViewPedV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridViewPedV.OptionsSelection.MultiSelect = True
        GridViewPedV.OptionsView.ShowGroupPanel = False
        ' 
        ' GridBandPedV
        ' 
        GridBandPedV.Name = "GridBandPedV"
        GridBandPedV.VisibleIndex = 0
        ' 
        ' grdDocumentos
        ' 
        grdDocumentos.Dock = DockStyle.Fill
        LevelNode1.LevelTemplate = GridViewPedV
        LevelNode1.RelationName = "PedidoV"
        grdDocumentos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode1})
        grdDocumentos.Location = New Point(0, 68)
        grdDocumentos.MainView = grdDocumentosView
        grdDocumentos.Name = "grdDocumentos"
        grdDocumentos.Size = New Size(1615, 732)
        grdDocumentos.TabIndex = 2336
        grdDocumentos.UseEmbeddedNavigator = True
        grdDocumentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdDocumentosView, GridViewPedV})
        ' 
        ' grdDocumentosView
        ' 
        grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdDocumentosBand})
        grdDocumentosView.GridControl = grdDocumentos
        grdDocumentosView.Name = "grdDocumentosView"
        grdDocumentosView.OptionsFind.FindDelay = 100
        grdDocumentosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdDocumentosView.OptionsSelection.MultiSelect = True
        grdDocumentosView.OptionsView.ShowGroupPanel = False
        ' 
        ' grdDocumentosBand
        ' 
        grdDocumentosBand.Name = "grdDocumentosBand"
        grdDocumentosBand.VisibleIndex = 0
        grdDocumentosBand.Width = 75
        ' 
        ' grdHospView
        ' 
        grdHospView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdHospBand})
        grdHospView.GridControl = grdHosp
        grdHospView.Name = "grdHospView"
        grdHospView.OptionsBehavior.Editable = False
        grdHospView.OptionsFind.FindDelay = 100
        grdHospView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdHospView.OptionsSelection.MultiSelect = True
        grdHospView.OptionsView.ShowGroupPanel = False
        ' 
        ' grdHospBand
        ' 
        grdHospBand.Name = "grdHospBand"
        grdHospBand.VisibleIndex = 0
        grdHospBand.Width = 75
        ' 
        ' grdHosp
        ' 
        grdHosp.Location = New Point(6, 217)
        grdHosp.MainView = grdHospView
        grdHosp.Name = "grdHosp"
        grdHosp.Size = New Size(699, 187)
        grdHosp.TabIndex = 2418
        grdHosp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdHospView})
        ' 
        ' NavigationPage9
        ' 
        NavigationPage9.Caption = "NavigationPage9"
        NavigationPage9.Name = "NavigationPage9"
        NavigationPage9.Size = New Size(1615, 800)
        ' 
        ' txtArtistaApto
        ' 
        txtArtistaApto.EditValue = ""
        txtArtistaApto.EnterMoveNextControl = True
        txtArtistaApto.Location = New Point(6, 437)
        txtArtistaApto.Name = "txtArtistaApto"
        txtArtistaApto.Properties.AdvancedModeOptions.Label = "Artista:"
        txtArtistaApto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtArtistaApto.Properties.Appearance.Options.UseFont = True
        txtArtistaApto.Properties.AutoHeight = False
        txtArtistaApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtArtistaApto.Size = New Size(229, 35)
        txtArtistaApto.TabIndex = 2420
        txtArtistaApto.Tag = ""
        ' 
        ' cmdAceptarApto
        ' 
        cmdAceptarApto.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdAceptarApto.Appearance.Options.UseFont = True
        cmdAceptarApto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarApto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAceptarApto.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAceptarApto.Location = New Point(633, 437)
        cmdAceptarApto.Name = "cmdAceptarApto"
        cmdAceptarApto.Size = New Size(72, 35)
        cmdAceptarApto.TabIndex = 2419
        cmdAceptarApto.Text = "Aceptar"
        ' 
        ' txtMatriculaApto
        ' 
        txtMatriculaApto.EditValue = ""
        txtMatriculaApto.EnterMoveNextControl = True
        txtMatriculaApto.Location = New Point(466, 437)
        txtMatriculaApto.Name = "txtMatriculaApto"
        txtMatriculaApto.Properties.AdvancedModeOptions.Label = "Matrícula:"
        txtMatriculaApto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtMatriculaApto.Properties.Appearance.Options.UseFont = True
        txtMatriculaApto.Properties.AutoHeight = False
        txtMatriculaApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtMatriculaApto.Size = New Size(161, 35)
        txtMatriculaApto.TabIndex = 2422
        txtMatriculaApto.Tag = ""
        ' 
        ' txtVehiculoApto
        ' 
        txtVehiculoApto.EditValue = ""
        txtVehiculoApto.EnterMoveNextControl = True
        txtVehiculoApto.Location = New Point(241, 437)
        txtVehiculoApto.Name = "txtVehiculoApto"
        txtVehiculoApto.Properties.AdvancedModeOptions.Label = "Vehículo:"
        txtVehiculoApto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtVehiculoApto.Properties.Appearance.Options.UseFont = True
        txtVehiculoApto.Properties.AutoHeight = False
        txtVehiculoApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtVehiculoApto.Size = New Size(219, 35)
        txtVehiculoApto.TabIndex = 2421
        txtVehiculoApto.Tag = ""
        ' 
        ' grdApto
        ' 
        grdApto.Location = New Point(6, 478)
        grdApto.MainView = grdAptoView
        grdApto.Name = "grdApto"
        grdApto.Size = New Size(699, 187)
        grdApto.TabIndex = 2418
        grdApto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdAptoView})
        ' 
        ' grdAptoView
        ' 
        grdAptoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdAptoBand})
        grdAptoView.GridControl = grdApto
        grdAptoView.Name = "grdAptoView"
        grdAptoView.OptionsBehavior.Editable = False
        grdAptoView.OptionsFind.FindDelay = 100
        grdAptoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdAptoView.OptionsSelection.MultiSelect = True
        grdAptoView.OptionsView.ShowGroupPanel = False
        ' 
        ' grdAptoBand
        ' 
        grdAptoBand.Name = "grdAptoBand"
        grdAptoBand.VisibleIndex = 0
        grdAptoBand.Width = 75
        ' 
        ' memObservacionesApto
        ' 
        memObservacionesApto.Location = New Point(730, 478)
        memObservacionesApto.Name = "memObservacionesApto"
        memObservacionesApto.Properties.AdvancedModeOptions.Label = "Observaciones:"
        memObservacionesApto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memObservacionesApto.Properties.Appearance.Options.UseFont = True
        memObservacionesApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memObservacionesApto.Size = New Size(431, 187)
        memObservacionesApto.TabIndex = 2407
        memObservacionesApto.ToolTipTitle = "Observaciones"
        ' 
        ' txtTituloHosp
        ' 
        txtTituloHosp.EditValue = ""
        txtTituloHosp.EnterMoveNextControl = True
        txtTituloHosp.Location = New Point(6, 176)
        txtTituloHosp.Name = "txtTituloHosp"
        txtTituloHosp.Properties.AdvancedModeOptions.Label = "Título:"
        txtTituloHosp.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTituloHosp.Properties.Appearance.Options.UseFont = True
        txtTituloHosp.Properties.AutoHeight = False
        txtTituloHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTituloHosp.Size = New Size(229, 35)
        txtTituloHosp.TabIndex = 2420
        txtTituloHosp.Tag = ""
        ' 
        ' cmdAceptarHosp
        ' 
        cmdAceptarHosp.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdAceptarHosp.Appearance.Options.UseFont = True
        cmdAceptarHosp.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarHosp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAceptarHosp.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAceptarHosp.Location = New Point(633, 176)
        cmdAceptarHosp.Name = "cmdAceptarHosp"
        cmdAceptarHosp.Size = New Size(72, 35)
        cmdAceptarHosp.TabIndex = 2419
        cmdAceptarHosp.Text = "Aceptar"
        ' 
        ' txtGoogleHosp
        ' 
        txtGoogleHosp.EditValue = ""
        txtGoogleHosp.EnterMoveNextControl = True
        txtGoogleHosp.Location = New Point(466, 176)
        txtGoogleHosp.Name = "txtGoogleHosp"
        txtGoogleHosp.Properties.AdvancedModeOptions.Label = "Enlace Google Maps:"
        txtGoogleHosp.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtGoogleHosp.Properties.Appearance.Options.UseFont = True
        txtGoogleHosp.Properties.AutoHeight = False
        txtGoogleHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtGoogleHosp.Size = New Size(161, 35)
        txtGoogleHosp.TabIndex = 2423
        txtGoogleHosp.Tag = ""
        ' 
        ' txtDescripcionHosp
        ' 
        txtDescripcionHosp.EditValue = ""
        txtDescripcionHosp.EnterMoveNextControl = True
        txtDescripcionHosp.Location = New Point(241, 176)
        txtDescripcionHosp.Name = "txtDescripcionHosp"
        txtDescripcionHosp.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescripcionHosp.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDescripcionHosp.Properties.Appearance.Options.UseFont = True
        txtDescripcionHosp.Properties.AutoHeight = False
        txtDescripcionHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDescripcionHosp.Size = New Size(219, 35)
        txtDescripcionHosp.TabIndex = 2422
        txtDescripcionHosp.Tag = ""
        ' 
        ' NavigationPage10
        ' 
        NavigationPage10.Caption = "NavigationPage10"
        NavigationPage10.Name = "NavigationPage10"
        NavigationPage10.Size = New Size(1615, 800)
        ' 
        ' memObservacionesHosp
        ' 
        memObservacionesHosp.Location = New Point(730, 217)
        memObservacionesHosp.Name = "memObservacionesHosp"
        memObservacionesHosp.Properties.AdvancedModeOptions.Label = "Observaciones:"
        memObservacionesHosp.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memObservacionesHosp.Properties.Appearance.Options.UseFont = True
        memObservacionesHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memObservacionesHosp.Size = New Size(431, 187)
        memObservacionesHosp.TabIndex = 2421
        memObservacionesHosp.ToolTipTitle = "Observaciones Horarios"
        ' 
        ' grdHorariosBand
        ' 
        grdHorariosBand.Name = "grdHorariosBand"
        grdHorariosBand.VisibleIndex = 0
        grdHorariosBand.Width = 75
        ' 
        ' memObservacionesHorarios
        ' 
        memObservacionesHorarios.Location = New Point(6, 585)
        memObservacionesHorarios.Name = "memObservacionesHorarios"
        memObservacionesHorarios.Properties.AdvancedModeOptions.Label = "Observaciones:"
        memObservacionesHorarios.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memObservacionesHorarios.Properties.Appearance.Options.UseFont = True
        memObservacionesHorarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memObservacionesHorarios.Size = New Size(759, 150)
        memObservacionesHorarios.TabIndex = 2408
        memObservacionesHorarios.ToolTipTitle = "Observaciones Horarios"
        ' 
        ' LabelControl11
        ' 
        LabelControl11.AccessibleName = "NOCAMBIAR"
        LabelControl11.Appearance.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New Point(6, 6)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New Size(85, 21)
        LabelControl11.TabIndex = 2353
        LabelControl11.Text = "HORARIOS:"
        ' 
        ' LabelControl13
        ' 
        LabelControl13.AccessibleName = "NOCAMBIAR"
        LabelControl13.Appearance.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New Point(6, 6)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New Size(98, 21)
        LabelControl13.TabIndex = 2414
        LabelControl13.Text = "CONTACTOS:"
        ' 
        ' txtEmailContacto
        ' 
        txtEmailContacto.EditValue = ""
        txtEmailContacto.EnterMoveNextControl = True
        txtEmailContacto.Location = New Point(683, 45)
        txtEmailContacto.Name = "txtEmailContacto"
        txtEmailContacto.Properties.AdvancedModeOptions.Label = "Email:"
        txtEmailContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtEmailContacto.Properties.Appearance.Options.UseFont = True
        txtEmailContacto.Properties.AutoHeight = False
        txtEmailContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtEmailContacto.Size = New Size(197, 35)
        txtEmailContacto.TabIndex = 2426
        txtEmailContacto.Tag = ""
        ' 
        ' txtNotasContactos
        ' 
        txtNotasContactos.EditValue = ""
        txtNotasContactos.EnterMoveNextControl = True
        txtNotasContactos.Location = New Point(886, 45)
        txtNotasContactos.Name = "txtNotasContactos"
        txtNotasContactos.Properties.AdvancedModeOptions.Label = "Notas:"
        txtNotasContactos.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNotasContactos.Properties.Appearance.Options.UseFont = True
        txtNotasContactos.Properties.AutoHeight = False
        txtNotasContactos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtNotasContactos.Size = New Size(303, 35)
        txtNotasContactos.TabIndex = 2425
        txtNotasContactos.Tag = ""
        ' 
        ' txtTelContacto
        ' 
        txtTelContacto.EditValue = ""
        txtTelContacto.EnterMoveNextControl = True
        txtTelContacto.Location = New Point(564, 45)
        txtTelContacto.Name = "txtTelContacto"
        txtTelContacto.Properties.AdvancedModeOptions.Label = "Teléfono:"
        txtTelContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTelContacto.Properties.Appearance.Options.UseFont = True
        txtTelContacto.Properties.AutoHeight = False
        txtTelContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTelContacto.Size = New Size(113, 35)
        txtTelContacto.TabIndex = 2420
        txtTelContacto.Tag = ""
        ' 
        ' txtTituloContacto
        ' 
        txtTituloContacto.EditValue = ""
        txtTituloContacto.EnterMoveNextControl = True
        txtTituloContacto.Location = New Point(6, 45)
        txtTituloContacto.Name = "txtTituloContacto"
        txtTituloContacto.Properties.AdvancedModeOptions.Label = "Nombre:"
        txtTituloContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTituloContacto.Properties.Appearance.Options.UseFont = True
        txtTituloContacto.Properties.AutoHeight = False
        txtTituloContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTituloContacto.Size = New Size(271, 35)
        txtTituloContacto.TabIndex = 2413
        txtTituloContacto.Tag = ""
        ' 
        ' cmdAceptarContacto
        ' 
        cmdAceptarContacto.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdAceptarContacto.Appearance.Options.UseFont = True
        cmdAceptarContacto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarContacto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAceptarContacto.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAceptarContacto.Location = New Point(1195, 45)
        cmdAceptarContacto.Name = "cmdAceptarContacto"
        cmdAceptarContacto.Size = New Size(72, 34)
        cmdAceptarContacto.TabIndex = 2412
        cmdAceptarContacto.Text = "Aceptar"
        ' 
        ' txtDescripcionContacto
        ' 
        txtDescripcionContacto.EditValue = ""
        txtDescripcionContacto.EnterMoveNextControl = True
        txtDescripcionContacto.Location = New Point(283, 45)
        txtDescripcionContacto.Name = "txtDescripcionContacto"
        txtDescripcionContacto.Properties.AdvancedModeOptions.Label = "Cargo:"
        txtDescripcionContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDescripcionContacto.Properties.Appearance.Options.UseFont = True
        txtDescripcionContacto.Properties.AutoHeight = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
