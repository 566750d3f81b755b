Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BvCientControl As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewItemSeparator5 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents bvtiAcercaDe As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents bvtiSalir As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents btnClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProveedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTransportistas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRepresentantes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnRutas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZonas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCodPostal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFormasPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUndMedida As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSeriesFac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTecnicos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClasificacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnArticulos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPartEstad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubGruposRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlmacenes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPresupuestosV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidosV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlbaranesV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrdenRepar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPresupuestosC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidosC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlbaranesC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PanelActu = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.tabbedView = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView()
        Me.TimerMensajeGPS = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.XlsNovedades = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.cmdActuualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.cboSelCalendarios = New System.Windows.Forms.ComboBox()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager()
        Me.documentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.Notifi = New DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.BvCientControl = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewItemSeparator5 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.bvtiAcercaDe = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.bvtiSalir = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.NoDocumentsView1 = New DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.GalleryDropDown1 = New DevExpress.XtraBars.Ribbon.GalleryDropDown()
        Me.RepositoryItemRibbonSearchEdit1 = New DevExpress.XtraBars.Ribbon.Internal.RepositoryItemRibbonSearchEdit()
        Me.btnOperarios = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Operarios", .Name = "btnOperarios"}
        Me.btnPDF = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "PDF", .Name = "btnPDF"}
        Me.btnLotes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Lotes", .Name = "btnLotes"}
        Me.btnOrganigramas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Organigramas", .Name = "btnOrganigramas"}
        Me.btnMapa = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Mapa", .Name = "btnMapa"}
        Me.btnImportarInf = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Importar Inf", .Name = "btnImportarInf"}
        Me.btnExportarInf = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Exportar Inf", .Name = "btnExportarInf"}
        Me.btnFacturasSinVtos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Facturas Sin Vtos", .Name = "btnFacturasSinVtos"}
        Me.btnEvolRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Evol Ref", .Name = "btnEvolRef"}
        Me.btnAlmacenArchivos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Almacen Archivos", .Name = "btnAlmacenArchivos"}
        Me.btnNominaServAlq = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Nomina Serv Alq", .Name = "btnNominaServAlq"}
        Me.btnResumenDia = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Resumen Dia", .Name = "btnResumenDia"}
        Me.btnMailing = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Mailing", .Name = "btnMailing"}
        Me.btnFacturaXML = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Factura XML", .Name = "btnFacturaXML"}
        Me.btnEliminaRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Elimina Ref", .Name = "btnEliminaRef"}
        Me.btnComprasVentas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Compras Ventas", .Name = "btnComprasVentas"}
        Me.btnControlDocumentos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Control Documentos", .Name = "btnControlDocumentos"}
        Me.btnCalendarioHR = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Calendario HR", .Name = "btnCalendarioHR"}
        Me.btnEtiquetas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Etiquetas", .Name = "btnEtiquetas"}
        Me.btnCRM = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "CRM", .Name = "btnCRM"}
        Me.btnControlVentas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Control Ventas", .Name = "btnControlVentas"}
        Me.btnEventos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eventos", .Name = "btnEventos"}
        Me.btnImpresionDocu = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Impresion Docu", .Name = "btnImpresionDocu"}
        Me.btnCambiarCliPro = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cambiar Cli Pro", .Name = "btnCambiarCliPro"}
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 4", .Name = "BarButtonItem4"}
        Me.btnDevoLaser = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Devo Laser", .Name = "btnDevoLaser"}
        Me.btnPedidoLaser = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Pedido Laser", .Name = "btnPedidoLaser"}
        Me.btnIvaCaja = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Iva Caja", .Name = "btnIvaCaja"}
        Me.btnCalculoBeneficios = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Calculo Beneficios", .Name = "btnCalculoBeneficios"}
        Me.btnCajas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cajas", .Name = "btnCajas"}
        Me.btnTareas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tareas", .Name = "btnTareas"}
        Me.btiTareas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tareas", .Name = "btiTareas"}
        Me.btnEan = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Ean", .Name = "btnEan"}
        Me.btnEstadArti = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Estad Arti", .Name = "btnEstadArti"}
        Me.btnEliminaCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Elimina Cli", .Name = "btnEliminaCli"}
        Me.btnEliminaPro = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Elimina Pro", .Name = "btnEliminaPro"}
        Me.bbiSalidaManual = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Salida Manual", .Name = "bbiSalidaManual"}
        Me.bbiEntradaManual = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Entrada Manual", .Name = "bbiEntradaManual"}
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 1", .Name = "BarButtonItem1"}
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 2", .Name = "BarButtonItem2"}
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 3", .Name = "BarButtonItem3"}
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 5", .Name = "BarButtonItem5"}
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 6", .Name = "BarButtonItem6"}
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 7", .Name = "BarButtonItem7"}
        Me.btnRecodificarRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Recodificar Ref", .Name = "btnRecodificarRef"}
        Me.btnEstadCliNuevo = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Estad Cli Nuevo", .Name = "btnEstadCliNuevo"}
        Me.bbiAvisos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Avisos", .Name = "bbiAvisos"}
        Me.bbiInfoVersion = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Info Version", .Name = "bbiInfoVersion"}
        Me.btnCoef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Coef", .Name = "btnCoef"}
        Me.btnEspacios = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Espacios", .Name = "btnEspacios"}
        Me.cmdAgendPend = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Agend Pend", .Name = "cmdAgendPend"}
        Me.btnEventosActivos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eventos Activos", .Name = "btnEventosActivos"}
        Me.btnOperariosCRM = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Operarios CRM", .Name = "btnOperariosCRM"}
        Me.btnImportarCRM = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Importar CRM", .Name = "btnImportarCRM"}
        Me.btnCalendarioCRM = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Calendario CRM", .Name = "btnCalendarioCRM"}
        Me.btnMultiMedia = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Multi Media", .Name = "btnMultiMedia"}
        Me.btnCalhrOper = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Calhr Oper", .Name = "btnCalhrOper"}
        Me.btnImpreRec = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Impre Rec", .Name = "btnImpreRec"}
        Me.btnDisponibilidad = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Disponibilidad", .Name = "btnDisponibilidad"}
        Me.bbiEliminRegula = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Elimin Regula", .Name = "bbiEliminRegula"}
        Me.btnCerrarDoc = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cerrar Doc", .Name = "btnCerrarDoc"}
        Me.btnGoogleCalendar = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Google Calendar", .Name = "btnGoogleCalendar"}
        Me.btnConcepVaca = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Concep Vaca", .Name = "btnConcepVaca"}
        Me.btnIncidencias = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Incidencias", .Name = "btnIncidencias"}
        Me.btnTextoBarra = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Texto Barra", .Name = "btnTextoBarra"}
        Me.btnTodosDoc = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Todos Doc", .Name = "btnTodosDoc"}
        Me.btnTodosMovi = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Todos Movi", .Name = "btnTodosMovi"}
        Me.btnInfoDia = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Info Dia", .Name = "btnInfoDia"}
        Me.btnDatosEconomicos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Datos Economicos", .Name = "btnDatosEconomicos"}
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem() With {.Caption = "Ribbon Gallery Bar Item 1", .Name = "RibbonGalleryBarItem1"}
        Me.btnNominaServAlqCRM = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Nomina Serv Alq CRM", .Name = "btnNominaServAlqCRM"}
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 8", .Name = "BarButtonItem8"}
        Me.btnIvaRepercutido = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Iva Repercutido", .Name = "btnIvaRepercutido"}
        Me.btnIvaSoportado = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Iva Soportado", .Name = "btnIvaSoportado"}
        Me.btnDevolMasiva = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Devol Masiva", .Name = "btnDevolMasiva"}
        Me.btnEnRevision = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "En Revision", .Name = "btnEnRevision"}
        Me.btnImprimirAuto = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Imprimir Auto", .Name = "btnImprimirAuto"}
        Me.btnAlmacenArti = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Almacen Arti", .Name = "btnAlmacenArti"}
        Me.SkinPaletteRibbonGalleryBarItem1 = New DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem() With {.Caption = "Skin Palette Ribbon Gallery Bar Item 1", .Name = "SkinPaletteRibbonGalleryBarItem1"}
        Me.SkinRibbonGalleryBarItem1 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem() With {.Caption = "Skin Ribbon Gallery Bar Item 1", .Name = "SkinRibbonGalleryBarItem1"}
        Me.SkinPaletteRibbonGalleryBarItem2 = New DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem() With {.Caption = "Skin Palette Ribbon Gallery Bar Item 2", .Name = "SkinPaletteRibbonGalleryBarItem2"}
        Me.btnComparativaAlq = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Comparativa Alq", .Name = "btnComparativaAlq"}
        Me.btnFaltasDispo = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Faltas Dispo", .Name = "btnFaltasDispo"}
        Me.btnEliInformes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eli Informes", .Name = "btnEliInformes"}
        Me.btnHojasRuta = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Hojas Ruta", .Name = "btnHojasRuta"}
        Me.btnEventosRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eventos Ref", .Name = "btnEventosRef"}
        Me.btnArchivarDoc = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Archivar Doc", .Name = "btnArchivarDoc"}
        Me.btnCategorias = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Categorias", .Name = "btnCategorias"}
        Me.btnAvisosEnvioSat = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Avisos Envio Sat", .Name = "btnAvisosEnvioSat"}
        Me.btnComisionesEventos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Comisiones Eventos", .Name = "btnComisionesEventos"}
        Me.btnControlVehiculos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Control Vehiculos", .Name = "btnControlVehiculos"}
        Me.btnAvisos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Avisos", .Name = "btnAvisos"}
        Me.btnAlertas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Alertas", .Name = "btnAlertas"}
        Me.btnImpagados = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Impagados", .Name = "btnImpagados"}
        Me.btnAgrupaciones = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Agrupaciones", .Name = "btnAgrupaciones"}
        Me.btnEtapas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Etapas", .Name = "btnEtapas"}
        Me.btn111 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "111", .Name = "btn111"}
        Me.btnTraspasoAsi = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Traspaso Asi", .Name = "btnTraspasoAsi"}
        Me.btnRenumCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Renum Cli", .Name = "btnRenumCli"}
        Me.btnVisorMSGOutlook = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Visor MSGOutlook", .Name = "btnVisorMSGOutlook"}
        Me.btnFactuArtiClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Factu Arti Clientes", .Name = "btnFactuArtiClientes"}
        Me.btnArtiClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Arti Clientes", .Name = "btnArtiClientes"}
        Me.btnContratos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Contratos", .Name = "btnContratos"}
        Me.btnMtoPrev = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Mto Prev", .Name = "btnMtoPrev"}
        Me.btnEvalProve = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eval Prove", .Name = "btnEvalProve"}
        Me.btnEvalClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eval Clientes", .Name = "btnEvalClientes"}
        Me.SkinRibbonGalleryBarItem2 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem() With {.Caption = "Skin Ribbon Gallery Bar Item 2", .Name = "SkinRibbonGalleryBarItem2"}
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup() With {.Caption = "Bar Button Group 1", .Name = "BarButtonGroup1"}
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem() With {.Caption = "Bar Sub Item 1", .Name = "BarSubItem1"}
        Me.btnImagenesArti = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Imagenes Arti", .Name = "btnImagenesArti"}
        Me.btnUnirPdfs = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Unir Pdfs", .Name = "btnUnirPdfs"}
        Me.btnWeddingPlanner = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Wedding Planner", .Name = "btnWeddingPlanner"}
        Me.SkinRibbonGalleryBarItem3 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem() With {.Caption = "Skin Ribbon Gallery Bar Item 3", .Name = "SkinRibbonGalleryBarItem3"}
        Me.btnResumenGastosEventos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Resumen Gastos Eventos", .Name = "btnResumenGastosEventos"}
        Me.btnCategori = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Categori", .Name = "btnCategori"}
        Me.cmdAsistenciaPersonal = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Asistencia Personal", .Name = "cmdAsistenciaPersonal"}
        Me.SkinDropDownButtonItem1 = New DevExpress.XtraBars.SkinDropDownButtonItem() With {.Caption = "Skin Drop Down Button Item 1", .Name = "SkinDropDownButtonItem1"}
        Me.btnRenumPro = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Renum Pro", .Name = "btnRenumPro"}
        Me.btnLlamamientos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Llamamientos", .Name = "btnLlamamientos"}
        Me.btnFactuPorAños = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Factu Por Años", .Name = "btnFactuPorAños"}
        Me.nbReclamacionesAlq = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Reclamaciones Alq", .Name = "nbReclamacionesAlq"}
        Me.nbFusionarPreCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Fusionar Pre Cli", .Name = "nbFusionarPreCli"}
        Me.btnInventario = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Inventario", .Name = "btnInventario"}
        Me.btnConfigUsu = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Config Usu", .Name = "btnConfigUsu"}
        Me.btnTraspasoEntreAlm = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Traspaso Entre Alm", .Name = "btnTraspasoEntreAlm"}
        Me.btnFichar = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Fichar", .Name = "btnFichar"}
        Me.btnResumenDispoPed = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Resumen Dispo Ped", .Name = "btnResumenDispoPed"}
        Me.btnContratosPresu = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Contratos Presu", .Name = "btnContratosPresu"}
        Me.btnCerrarVentanas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cerrar Ventanas", .Name = "btnCerrarVentanas"}
        Me.btnSatClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Sat Clientes", .Name = "btnSatClientes"}
        Me.btnImportarTarifas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Importar Tarifas", .Name = "btnImportarTarifas"}
        Me.btnCrmVistaEventos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Crm Vista Eventos", .Name = "btnCrmVistaEventos"}
        Me.btnCambiarTarifas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cambiar Tarifas", .Name = "btnCambiarTarifas"}
        Me.btnPaquetes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Paquetes", .Name = "btnPaquetes"}
        Me.btnClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Clientes", .Name = "btnClientes"}
        Me.btnProveedores = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Proveedores", .Name = "btnProveedores"}
        Me.btnTransportistas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Transportistas", .Name = "btnTransportistas"}
        Me.btnRepresentantes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Representantes", .Name = "btnRepresentantes"}
        Me.btnRutas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Rutas", .Name = "btnRutas"}
        Me.btnZonas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Zonas", .Name = "btnZonas"}
        Me.btnGrupos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Grupos", .Name = "btnGrupos"}
        Me.btnCodPostal = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cod Postal", .Name = "btnCodPostal"}
        Me.btnFormasPago = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Formas Pago", .Name = "btnFormasPago"}
        Me.btnUndMedida = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Und Medida", .Name = "btnUndMedida"}
        Me.btnSeriesFac = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Series Fac", .Name = "btnSeriesFac"}
        Me.btnTecnicos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tecnicos", .Name = "btnTecnicos"}
        Me.btnClasificacion = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Clasificacion", .Name = "btnClasificacion"}
        Me.btnArticulos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Articulos", .Name = "btnArticulos"}
        Me.btnFamilias = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Familias", .Name = "btnFamilias"}
        Me.btnSubFamilias = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Sub Familias", .Name = "btnSubFamilias"}
        Me.btnPartEstad = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Part Estad", .Name = "btnPartEstad"}
        Me.btnGruposRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Grupos Ref", .Name = "btnGruposRef"}
        Me.btnSubGruposRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Sub Grupos Ref", .Name = "btnSubGruposRef"}
        Me.btnAlmacenes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Almacenes", .Name = "btnAlmacenes"}
        Me.btnPresupuestosV = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Presupuestos V", .Name = "btnPresupuestosV"}
        Me.btnPedidosV = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Pedidos V", .Name = "btnPedidosV"}
        Me.btnAlbaranesV = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Albaranes V", .Name = "btnAlbaranesV"}
        Me.btnFacturasV = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Facturas V", .Name = "btnFacturasV"}
        Me.btnOrdenRepar = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Orden Repar", .Name = "btnOrdenRepar"}
        Me.btnPresupuestosC = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Presupuestos C", .Name = "btnPresupuestosC"}
        Me.btnPedidosC = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Pedidos C", .Name = "btnPedidosC"}
        Me.btnAlbaranesC = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Albaranes C", .Name = "btnAlbaranesC"}
        Me.btnFacturasC = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Facturas C", .Name = "btnFacturasC"}
        Me.btnTesoreriaCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tesoreria Cli", .Name = "btnTesoreriaCli"}
        Me.btnTesoreriaPro = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tesoreria Pro", .Name = "btnTesoreriaPro"}
        Me.btnRemesaPagare = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Remesa Pagare", .Name = "btnRemesaPagare"}
        Me.btnRemesasClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Remesas Clientes", .Name = "btnRemesasClientes"}
        Me.btnGeneradorVtoPro = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Generador Vto Pro", .Name = "btnGeneradorVtoPro"}
        Me.btnGeneradorVtoCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Generador Vto Cli", .Name = "btnGeneradorVtoCli"}
        Me.btnControlFacturas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Control Facturas", .Name = "btnControlFacturas"}
        Me.btnCtasContables = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Ctas Contables", .Name = "btnCtasContables"}
        Me.btnGruposCtasConta = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Grupos Ctas Conta", .Name = "btnGruposCtasConta"}
        Me.btnTiposIva = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tipos Iva", .Name = "btnTiposIva"}
        Me.btn130 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "130", .Name = "btn130"}
        Me.btn303 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "303", .Name = "btn303"}
        Me.btn347 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "347", .Name = "btn347"}
        Me.btnCentroAdmin = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Centro Admin", .Name = "btnCentroAdmin"}
        Me.btnIntroAsientos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Intro Asientos", .Name = "btnIntroAsientos"}
        Me.btnDiario = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Diario", .Name = "btnDiario"}
        Me.btnGestionCajas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Gestion Cajas", .Name = "btnGestionCajas"}
        Me.btnEstadoEmp = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Estado Emp", .Name = "btnEstadoEmp"}
        Me.btnDiseñadorInf = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Diseñador Inf", .Name = "btnDiseñadorInf"}
        Me.btnHojaCalculo = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Hoja Calculo", .Name = "btnHojaCalculo"}
        Me.btnProcesadorTexto = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Procesador Texto", .Name = "btnProcesadorTexto"}
        Me.btnControlDepositos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Control Depositos", .Name = "btnControlDepositos"}
        Me.bbiCambioConexion = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cambio Conexion", .Name = "bbiCambioConexion"}
        Me.BarraProgresoMain = New DevExpress.XtraBars.BarEditItem() With {.Caption = "Barra Progreso Main", .Name = "BarraProgresoMain"}
        Me.btnRenombrarRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Renombrar Ref", .Name = "btnRenombrarRef"}
        Me.btnFusionarRef = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Fusionar Ref", .Name = "btnFusionarRef"}
        Me.btnFusionarMovAlm = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Fusionar Mov Alm", .Name = "btnFusionarMovAlm"}
        Me.btnCambioTarifas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cambio Tarifas", .Name = "btnCambioTarifas"}
        Me.btnTiposClientes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Tipos Clientes", .Name = "btnTiposClientes"}
        Me.btnBancosCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bancos Cli", .Name = "btnBancosCli"}
        Me.btnDomiCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Domi Cli", .Name = "btnDomiCli"}
        Me.btnEstadVentasRepre = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Estad Ventas Repre", .Name = "btnEstadVentasRepre"}
        Me.btnAvisosAlquileres = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Avisos Alquileres", .Name = "btnAvisosAlquileres"}
        Me.btnBloqueoAlmacen = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bloqueo Almacen", .Name = "btnBloqueoAlmacen"}
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 9", .Name = "BarButtonItem9"}
        Me.btnNuestrosBancos = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Nuestros Bancos", .Name = "btnNuestrosBancos"}
        Me.btnConfigGral = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Config Gral", .Name = "btnConfigGral"}
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem() With {.Caption = "Bar Sub Item 2", .Name = "BarSubItem2"}
        Me.btnComparativaPresuCli = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Comparativa Presu Cli", .Name = "btnComparativaPresuCli"}
        Me.btnCrearUsu = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Crear Usu", .Name = "btnCrearUsu"}
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Bar Button Item 10", .Name = "BarButtonItem10"}
        Me.MenuHisto = New DevExpress.XtraBars.BarSubItem() With {.Caption = "Menu Histo", .Name = "MenuHisto"}
        Me.cmdHistoCompras = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Histo Compras", .Name = "cmdHistoCompras"}
        Me.cmdHistoVentas = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Histo Ventas", .Name = "cmdHistoVentas"}
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem() With {.Caption = "Bar Sub Item 3", .Name = "BarSubItem3"}
        Me.btnCierreGastosMes = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Cierre Gastos Mes", .Name = "btnCierreGastosMes"}
        Me.btnEstrategiaComercial = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Estrategia Comercial", .Name = "btnEstrategiaComercial"}
        Me.btnEventosPOrdiasOper = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Eventos POrdias Oper", .Name = "btnEventosPOrdiasOper"}
        Me.btnCalenGeral = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Calen Geral", .Name = "btnCalenGeral"}
        Me.rpFicheros = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpFicheros", .Text = "Ficheros"}
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup1", .Text = "Ficheros"}
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup2", .Text = "Tablas Auxiliares"}
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup9", .Text = "Mantenimiento"}
        Me.rpAlmacen = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpAlmacen", .Text = "Almacén"}
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup3", .Text = "Artículos"}
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup4", .Text = "Almacén"}
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup11", .Text = "Alquileres"}
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup10", .Text = "S.A.T."}
        Me.rpFacturacion = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpFacturacion", .Text = "Facturación"}
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup5", .Text = "Ventas"}
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup6", .Text = "Compras"}
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup7", .Text = "Documentos"}
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup8", .Text = "Tarifas"}
        Me.rpContabilidad = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpContabilidad", .Text = "Contabilidad"}
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup13", .Text = "Tesorería"}
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup12", .Text = "Cajas"}
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup14", .Text = "Contabilidad"}
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup15", .Text = "Impuestos"}
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup16", .Text = "Gestión"}
        Me.rpEstadisticas = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpEstadisticas", .Text = "Estadísticas"}
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup17", .Text = "Estadísticas"}
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup21", .Text = "Control"}
        Me.rpgMenuHisto = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "rpgMenuHisto", .Text = "Históricos"}
        Me.rpAplicaciones = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpAplicaciones", .Text = "Aplicaciones"}
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup18", .Text = "Aplicaciones"}
        Me.rpUtilidades = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpUtilidades", .Text = "Utilidades"}
        Me.RibbonPageGroup19 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup19", .Text = "Utilidades"}
        Me.RibbonPageGroup25 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup25", .Text = "Referencias"}
        Me.RibbonPageGroup26 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup26", .Text = "Ventanas"}
        Me.rpHerramientas = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpHerramientas", .Text = "Herramientas"}
        Me.RibbonPageGroup20 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup20", .Text = "Configuración"}
        Me.RibbonPageGroup22 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup22", .Text = "Personal"}
        Me.rpCRM = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpCRM", .Text = "C.R.M."}
        Me.RibbonPageGroup24 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup24", .Text = "C.R.M."}
        Me.RibbonPageGroup28 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup28", .Text = "Tablas C.R.M."}
        Me.RibbonPageGroup30 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup30", .Text = "Operarios"}
        Me.rpCalendarios = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpCalendarios", .Text = "Calendarios"}
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup27", .Text = "Calendarios"}
        Me.rpInformes = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "rpInformes", .Text = "Informes"}
        Me.RibbonPageGroup23 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup23", .Text = "Informes"}
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "RibbonPage2"}
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Name = "RibbonPage3"}
        Me.RibbonPageGroup31 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Name = "RibbonPageGroup31"}
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.ApplicationButtonDropDownControl = Me.BackstageViewControl1
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnOperarios, Me.btnPDF, Me.btnLotes, Me.btnOrganigramas, Me.btnMapa, Me.btnImportarInf,
            Me.btnExportarInf, Me.btnFacturasSinVtos, Me.btnEvolRef, Me.btnAlmacenArchivos, Me.btnNominaServAlq, Me.btnResumenDia,
            Me.btnMailing, Me.btnFacturaXML, Me.btnEliminaRef, Me.btnComprasVentas, Me.btnControlDocumentos, Me.btnCalendarioHR,
            Me.btnEtiquetas, Me.btnCRM, Me.btnControlVentas, Me.btnEventos, Me.btnImpresionDocu, Me.btnCambiarCliPro,
            Me.BarButtonItem4, Me.btnDevoLaser, Me.btnPedidoLaser, Me.btnIvaCaja, Me.btnCalculoBeneficios, Me.btnCajas,
            Me.btnTareas, Me.btiTareas, Me.btnEan, Me.btnEstadArti, Me.btnEliminaCli, Me.btnEliminaPro,
            Me.bbiSalidaManual, Me.bbiEntradaManual, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem5,
            Me.BarButtonItem6, Me.BarButtonItem7, Me.btnRecodificarRef, Me.btnEstadCliNuevo, Me.bbiAvisos, Me.bbiInfoVersion,
            Me.btnCoef, Me.btnEspacios, Me.cmdAgendPend, Me.btnEventosActivos, Me.btnOperariosCRM, Me.btnImportarCRM,
            Me.btnCalendarioCRM, Me.btnMultiMedia, Me.btnCalhrOper, Me.btnImpreRec, Me.btnDisponibilidad, Me.bbiEliminRegula,
            Me.btnCerrarDoc, Me.btnGoogleCalendar, Me.btnConcepVaca, Me.btnIncidencias, Me.btnTextoBarra, Me.btnTodosDoc,
            Me.btnTodosMovi, Me.btnInfoDia, Me.btnDatosEconomicos, Me.RibbonGalleryBarItem1, Me.btnNominaServAlqCRM, Me.BarButtonItem8,
            Me.btnIvaRepercutido, Me.btnIvaSoportado, Me.btnDevolMasiva, Me.btnEnRevision, Me.btnImprimirAuto, Me.btnAlmacenArti,
            Me.SkinPaletteRibbonGalleryBarItem1, Me.SkinRibbonGalleryBarItem1, Me.SkinPaletteRibbonGalleryBarItem2, Me.btnComparativaAlq, Me.btnFaltasDispo, Me.btnEliInformes,
            Me.btnHojasRuta, Me.btnEventosRef, Me.btnArchivarDoc, Me.btnCategorias, Me.btnAvisosEnvioSat, Me.btnComisionesEventos,
            Me.btnControlVehiculos, Me.btnAvisos, Me.btnAlertas, Me.btnImpagados, Me.btnAgrupaciones, Me.btnEtapas,
            Me.btn111, Me.btnTraspasoAsi, Me.btnRenumCli, Me.btnVisorMSGOutlook, Me.btnFactuArtiClientes, Me.btnArtiClientes,
            Me.btnContratos, Me.btnMtoPrev, Me.btnEvalProve, Me.btnEvalClientes, Me.SkinRibbonGalleryBarItem2, Me.BarButtonGroup1,
            Me.BarSubItem1, Me.btnImagenesArti, Me.btnUnirPdfs, Me.btnWeddingPlanner, Me.SkinRibbonGalleryBarItem3, Me.btnResumenGastosEventos,
            Me.btnCategori, Me.cmdAsistenciaPersonal, Me.SkinDropDownButtonItem1, Me.btnRenumPro, Me.btnLlamamientos, Me.btnFactuPorAños,
            Me.nbReclamacionesAlq, Me.nbFusionarPreCli, Me.btnInventario, Me.btnConfigUsu, Me.btnTraspasoEntreAlm, Me.btnFichar,
            Me.btnResumenDispoPed, Me.btnContratosPresu, Me.btnCerrarVentanas, Me.btnSatClientes, Me.btnImportarTarifas, Me.btnCrmVistaEventos,
            Me.btnCambiarTarifas, Me.btnPaquetes, Me.btnClientes, Me.btnProveedores, Me.btnTransportistas, Me.btnRepresentantes,
            Me.btnRutas, Me.btnZonas, Me.btnGrupos, Me.btnCodPostal, Me.btnFormasPago, Me.btnUndMedida,
            Me.btnSeriesFac, Me.btnTecnicos, Me.btnClasificacion, Me.btnArticulos, Me.btnFamilias, Me.btnSubFamilias,
            Me.btnPartEstad, Me.btnGruposRef, Me.btnSubGruposRef, Me.btnAlmacenes, Me.btnPresupuestosV, Me.btnPedidosV,
            Me.btnAlbaranesV, Me.btnFacturasV, Me.btnOrdenRepar, Me.btnPresupuestosC, Me.btnPedidosC, Me.btnAlbaranesC,
            Me.btnFacturasC, Me.btnTesoreriaCli, Me.btnTesoreriaPro, Me.btnRemesaPagare, Me.btnRemesasClientes, Me.btnGeneradorVtoPro,
            Me.btnGeneradorVtoCli, Me.btnControlFacturas, Me.btnCtasContables, Me.btnGruposCtasConta, Me.btnTiposIva, Me.btn130,
            Me.btn303, Me.btn347, Me.btnCentroAdmin, Me.btnIntroAsientos, Me.btnDiario, Me.btnGestionCajas,
            Me.btnEstadoEmp, Me.btnDiseñadorInf, Me.btnHojaCalculo, Me.btnProcesadorTexto, Me.btnControlDepositos, Me.bbiCambioConexion,
            Me.BarraProgresoMain, Me.btnRenombrarRef, Me.btnFusionarRef, Me.btnFusionarMovAlm, Me.btnCambioTarifas, Me.btnTiposClientes,
            Me.btnBancosCli, Me.btnDomiCli, Me.btnEstadVentasRepre, Me.btnAvisosAlquileres, Me.btnBloqueoAlmacen, Me.BarButtonItem9,
            Me.btnNuestrosBancos, Me.btnConfigGral, Me.BarSubItem2, Me.btnComparativaPresuCli, Me.btnCrearUsu, Me.BarButtonItem10,
            Me.MenuHisto, Me.cmdHistoCompras, Me.cmdHistoVentas, Me.BarSubItem3, Me.btnCierreGastosMes, Me.btnEstrategiaComercial,
            Me.btnEventosPOrdiasOper, Me.btnCalenGeral})
        Me.RibbonControl1.Pages.Add(Me.rpFicheros)
        Me.rpFicheros.Groups.Add(Me.RibbonPageGroup1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnClientes)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnProveedores)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnOperarios)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnTransportistas)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnRepresentantes)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNuestrosBancos)
        Me.rpFicheros.Groups.Add(Me.RibbonPageGroup2)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnRutas)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnZonas)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGrupos)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCodPostal)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFormasPago)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnUndMedida)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnSeriesFac)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnTecnicos)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnClasificacion)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnTiposClientes)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCoef)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAlmacenes)
        Me.rpFicheros.Groups.Add(Me.RibbonPageGroup9)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnEliminaCli)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnEliminaPro)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnRenumCli)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnRenumPro)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnCambiarCliPro)
        Me.RibbonControl1.Pages.Add(Me.rpAlmacen)
        Me.rpAlmacen.Groups.Add(Me.RibbonPageGroup3)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnArticulos)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnFamilias)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnSubFamilias)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnPartEstad)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnGruposRef)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnSubGruposRef)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnLotes)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnAgrupaciones)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnPaquetes)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImagenesArti)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnArtiClientes)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCategori)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnEan)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnAlmacenArti)
        Me.rpAlmacen.Groups.Add(Me.RibbonPageGroup4)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnTraspasoEntreAlm)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnDisponibilidad)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnEvolRef)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnInventario)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnDevolMasiva)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnEnRevision)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnBloqueoAlmacen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnResumenDispoPed)
        Me.rpAlmacen.Groups.Add(Me.RibbonPageGroup11)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAvisosAlquileres)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEventosActivos)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAlertas)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAvisos)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEventosRef)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.nbReclamacionesAlq)
        Me.rpAlmacen.Groups.Add(Me.RibbonPageGroup10)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnOrdenRepar)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnSatClientes)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnAvisosEnvioSat)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.cmdAgendPend)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnMtoPrev)
        Me.RibbonControl1.Pages.Add(Me.rpFacturacion)
        Me.rpFacturacion.Groups.Add(Me.RibbonPageGroup5)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnPresupuestosV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnPedidosV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAlbaranesV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnFacturasV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnFactuArtiClientes)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnInfoDia)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.nbFusionarPreCli)
        Me.rpFacturacion.Groups.Add(Me.RibbonPageGroup6)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPresupuestosC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPedidosC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnAlbaranesC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnFacturasC)
        Me.rpFacturacion.Groups.Add(Me.RibbonPageGroup7)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnContratos)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnContratosPresu)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnImprimirAuto)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnCerrarDoc)
        Me.rpFacturacion.Groups.Add(Me.RibbonPageGroup8)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnImportarTarifas)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnCambiarTarifas)
        Me.RibbonControl1.Pages.Add(Me.rpContabilidad)
        Me.rpContabilidad.Groups.Add(Me.RibbonPageGroup13)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnTesoreriaCli)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnTesoreriaPro)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnRemesaPagare)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnRemesasClientes)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnImpagados)
        Me.rpContabilidad.Groups.Add(Me.RibbonPageGroup12)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnGestionCajas)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnCajas)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnIvaCaja)
        Me.rpContabilidad.Groups.Add(Me.RibbonPageGroup14)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnDiario)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnTraspasoAsi)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnIntroAsientos)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnCtasContables)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnCentroAdmin)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnTiposIva)
        Me.rpContabilidad.Groups.Add(Me.RibbonPageGroup15)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btn303)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btn111)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btn347)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnIvaRepercutido)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnIvaSoportado)
        Me.rpContabilidad.Groups.Add(Me.RibbonPageGroup16)
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnEstadoEmp)
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnCierreGastosMes)
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnEstrategiaComercial)
        Me.RibbonControl1.Pages.Add(Me.rpEstadisticas)
        Me.rpEstadisticas.Groups.Add(Me.RibbonPageGroup17)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnEstadVentasRepre)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComprasVentas)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnEstadCliNuevo)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnControlVentas)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComparativaAlq)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnFaltasDispo)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnFactuPorAños)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComparativaPresuCli)
        Me.rpEstadisticas.Groups.Add(Me.RibbonPageGroup21)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnFacturasSinVtos)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnTodosDoc)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnTodosMovi)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnEvalProve)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnEvalClientes)
        Me.rpEstadisticas.Groups.Add(Me.rpgMenuHisto)
        Me.rpgMenuHisto.ItemLinks.Add(Me.cmdHistoCompras)
        Me.rpgMenuHisto.ItemLinks.Add(Me.cmdHistoVentas)
        Me.RibbonControl1.Pages.Add(Me.rpAplicaciones)
        Me.rpAplicaciones.Groups.Add(Me.RibbonPageGroup18)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnHojaCalculo)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnProcesadorTexto)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnPDF)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnUnirPdfs)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnVisorMSGOutlook)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnOrganigramas)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnMapa)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnAlmacenArchivos)
        Me.RibbonControl1.Pages.Add(Me.rpUtilidades)
        Me.rpUtilidades.Groups.Add(Me.RibbonPageGroup19)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnArchivarDoc)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnRecodificarRef)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnControlDocumentos)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnMailing)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnEtiquetas)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnEliminaRef)
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnIncidencias)
        Me.rpUtilidades.Groups.Add(Me.RibbonPageGroup25)
        Me.RibbonPageGroup25.ItemLinks.Add(Me.btnRenombrarRef)
        Me.RibbonPageGroup25.ItemLinks.Add(Me.btnFusionarRef)
        Me.RibbonPageGroup25.ItemLinks.Add(Me.btnFusionarMovAlm)
        Me.rpUtilidades.Groups.Add(Me.RibbonPageGroup26)
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnCerrarVentanas)
        Me.RibbonPageGroup26.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonControl1.Pages.Add(Me.rpHerramientas)
        Me.rpHerramientas.Groups.Add(Me.RibbonPageGroup20)
        Me.RibbonPageGroup20.ItemLinks.Add(Me.btnConfigUsu)
        Me.RibbonPageGroup20.ItemLinks.Add(Me.btnConfigGral)
        Me.RibbonPageGroup20.ItemLinks.Add(Me.btnCrearUsu)
        Me.RibbonPageGroup20.ItemLinks.Add(Me.bbiCambioConexion)
        Me.RibbonPageGroup20.ItemLinks.Add(Me.bbiInfoVersion)
        Me.rpHerramientas.Groups.Add(Me.RibbonPageGroup22)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btiTareas)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.bbiAvisos)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnFichar)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.cmdAsistenciaPersonal)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnConcepVaca)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnControlVehiculos)
        Me.RibbonControl1.Pages.Add(Me.rpCRM)
        Me.rpCRM.Groups.Add(Me.RibbonPageGroup24)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnCRM)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnDatosEconomicos)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnOperariosCRM)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnResumenGastosEventos)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnEspacios)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnWeddingPlanner)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnComisionesEventos)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnImportarCRM)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnNominaServAlqCRM)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnCrmVistaEventos)
        Me.rpCRM.Groups.Add(Me.RibbonPageGroup28)
        Me.RibbonPageGroup28.ItemLinks.Add(Me.btnEventos)
        Me.RibbonPageGroup28.ItemLinks.Add(Me.btnCategorias)
        Me.RibbonPageGroup28.ItemLinks.Add(Me.btnEtapas)
        Me.rpCRM.Groups.Add(Me.RibbonPageGroup30)
        Me.RibbonPageGroup30.ItemLinks.Add(Me.btnHojasRuta)
        Me.RibbonPageGroup30.ItemLinks.Add(Me.btnEventosPOrdiasOper)
        Me.RibbonPageGroup30.ItemLinks.Add(Me.btnLlamamientos)
        Me.RibbonControl1.Pages.Add(Me.rpCalendarios)
        Me.rpCalendarios.Groups.Add(Me.RibbonPageGroup27)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnCalendarioCRM)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnCalendarioHR)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnCalenGeral)
        Me.RibbonControl1.Pages.Add(Me.rpInformes)
        Me.rpInformes.Groups.Add(Me.RibbonPageGroup23)
        Me.RibbonPageGroup23.ItemLinks.Add(Me.btnDiseñadorInf)
        Me.RibbonPageGroup23.ItemLinks.Add(Me.btnImportarInf)
        Me.RibbonPageGroup23.ItemLinks.Add(Me.btnExportarInf)
        Me.RibbonPageGroup23.ItemLinks.Add(Me.btnEliInformes)
        Me.rpgMenuHisto.Visible = False
        '
        'BackstageViewControl1 / RibbonStatusBar1
        '
        Me.bvtiAcercaDe.Caption = "Acerca de"
        Me.bvtiAcercaDe.ContentControl = Me.BvCientControl
        Me.bvtiSalir.Caption = "Salir"
        Me.BackstageViewControl1.Controls.Add(Me.BvCientControl)
        Me.BackstageViewControl1.Items.Add(Me.bvtiAcercaDe)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator5)
        Me.BackstageViewControl1.Items.Add(Me.bvtiSalir)
        Me.BackstageViewControl1.Ribbon = Me.RibbonControl1
        Me.BarraProgresoMain.Edit = Me.RepositoryItemProgressBar1
        Me.BarraProgresoMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnTextoBarra.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarraProgresoMain)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.btnTextoBarra)
        '
        'PanelActu: novedades de la versión
        '
        Me.XlsNovedades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdActuualizar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdActuualizar.Text = "Actualizar"
        Me.PanelActu.Controls.Add(Me.XlsNovedades)
        Me.PanelActu.Controls.Add(Me.cmdActuualizar)
        Me.PanelActu.Visible = False
        Me.PanelControl3.Controls.Add(Me.cboSelCalendarios)
        Me.PanelControl3.Visible = False
        '
        'documentManager / TimerMensajeGPS
        '
        Me.documentManager.MdiParent = Me
        Me.documentManager.View = Me.tabbedView
        Me.TimerMensajeGPS.Interval = 60000
        Me.TimerMensajeGPS.Enabled = True
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(1280, 760)
        Me.Controls.Add(Me.PanelActu)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Gestión"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
