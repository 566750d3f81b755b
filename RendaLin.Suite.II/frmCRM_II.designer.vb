Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents cmdAceptarFechas As DevExpress.XtraEditors.SimpleButton

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlInfoEvento1 = New ctlInfoEvento()
        Me.bbSelectorEventos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbPreOtrosCli = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdInfoEvento = New DevExpress.XtraEditors.DropDownButton()
        Me.bbReiniciarDias = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColorTexto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColor1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.bbEditarRejilla = New DevExpress.XtraBars.BarButtonItem()
        Me.bcArchivados = New DevExpress.XtraBars.BarCheckItem()
        Me.bbDuplicar = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelBeneficios = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoBeneficio = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoPendCobro = New DevExpress.XtraEditors.LabelControl()
        Me.ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem()
        Me.ItemGrupo2 = New DevExpress.XtraBars.Navigation.TileBarItem()
        Me.txtPax = New DevExpress.XtraEditors.TextEdit()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.txtImportePropuesto = New DevExpress.XtraEditors.TextEdit()
        Me.cmdIrpfTc1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNuevoCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOtrosPagosOper = New DevExpress.XtraEditors.TextEdit()
        Me.lblComision = New DevExpress.XtraEditors.TextEdit()
        Me.cmdVerOtrosPagosOper = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodServicio = New DevExpress.XtraEditors.TextEdit()
        Me.cmdAltaEspacio = New DevExpress.XtraEditors.SimpleButton()
        Me.memObservacionesEvento = New DevExpress.XtraEditors.MemoEdit()
        Me.MemAnotaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdHojaRuta = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFecAviso = New DevExpress.XtraEditors.DateEdit()
        Me.PanelOpciones = New DevExpress.XtraEditors.PanelControl()
        Me.lblColorEtapa = New DevExpress.XtraEditors.LabelControl()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGuardarSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLugar = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdConversaciones = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdjuntos = New DevExpress.XtraEditors.SimpleButton()
        Me.BadgeCmdConversa = New DevExpress.Utils.VisualEffects.Badge()
        Me.BadgeCmdAdjuntos = New DevExpress.Utils.VisualEffects.Badge()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.bbPreCli = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bbPedCli = New DevExpress.XtraBars.BarButtonItem()
        Me.bbAlbCli = New DevExpress.XtraBars.BarButtonItem()
        Me.bbFacCli = New DevExpress.XtraBars.BarButtonItem()
        Me.bbPrePro = New DevExpress.XtraBars.BarButtonItem()
        Me.bbPedPro = New DevExpress.XtraBars.BarButtonItem()
        Me.bbAlbPro = New DevExpress.XtraBars.BarButtonItem()
        Me.bbFacPro = New DevExpress.XtraBars.BarButtonItem()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bbAvisos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbIncluirVinculos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbVistaUsuarios = New DevExpress.XtraBars.BarButtonItem()
        Me.bbCalendario = New DevExpress.XtraBars.BarButtonItem()
        Me.bbVistaGantt = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelBodas = New DevExpress.XtraEditors.PanelControl()
        Me.slueWP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueWPView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkNoche = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDisckJokey = New DevExpress.XtraEditors.TextEdit()
        Me.chkDia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCeremonia = New DevExpress.XtraEditors.CheckEdit()
        Me.txtFotografo = New DevExpress.XtraEditors.TextEdit()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGruposBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.cmdConversacion = New DevExpress.XtraEditors.SimpleButton()
        Me.txtConversacion = New DevExpress.XtraEditors.MemoEdit()
        Me.grdDocumentos = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPreV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandPreV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.slueDocPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDocPendientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAñadirPreCli = New DevExpress.XtraEditors.SimpleButton()
        Me.grdDocumentosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewPedV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridViewAlbV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridViewFacV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPreV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPreVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPedV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFacV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridGastos = New DevExpress.XtraGrid.GridControl()
        Me.GridGastosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridGastosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.rgBeneficio = New DevExpress.XtraEditors.RadioGroup()
        Me.GridBandPedV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandAlbV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandFacV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridConversaciones = New DevExpress.XtraGrid.GridControl()
        Me.GridConversacionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridConversacionesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridPagos = New DevExpress.XtraGrid.GridControl()
        Me.GridPagosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridPagosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdAñadirPago = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtSolicitadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavItem1 = New DevExpress.XtraBars.Navigation.TileNavItem()
        Me.TileNavItem2 = New DevExpress.XtraBars.Navigation.TileNavItem()
        Me.TileNavItem3 = New DevExpress.XtraBars.Navigation.TileNavItem()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.cmdEnviarEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.cboAcciones = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.AccordionControlElement3 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement2 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement6 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.cmdAceptaGasto = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTipoDoc = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdInfoVincular = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControlBarra = New DevExpress.XtraEditors.PanelControl()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lblInfoTipoIvaDistinto = New DevExpress.XtraEditors.LabelControl()
        Me.GridViewPreC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridViewPedC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridViewAlbC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridViewFacC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandPreC = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandPedC = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandAlbC = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandFacC = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPreC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPreCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPedC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPedCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFacC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPedVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkPEspecial = New DevExpress.XtraEditors.CheckEdit()
        Me.cboOpcionesDocCompras = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NavigationFrameUtil = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage8 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkDetalles = New DevExpress.XtraEditors.CheckEdit()
        Me.lblInfodetalles = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdWhasap2 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWhasap1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabPageResumenGastos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabPageConversaciones = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabPageAdjuntos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridVtosProView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridVtosProBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TabPageGoogleDrive = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlGoogleDrive1 = New ctlGoogleDrive()
        Me.cmdCrearCarpeta = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoCalendario = New DevExpress.XtraEditors.LabelControl()
        Me.lblFechaCreado = New DevExpress.XtraEditors.LabelControl()
        Me.lstProcesos = New DevExpress.XtraEditors.ListBoxControl()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.TabPageFotos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlGaleriaImagenes1 = New ctlGaleriaImagenes()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavigationOpciones = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage12 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage13 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage15 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelAnimacion = New DevExpress.XtraEditors.PanelControl()
        Me.nbTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdVerResumen = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlCheckList1 = New ctlCheckList()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCalcuComi = New DevExpress.XtraEditors.SimpleButton()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCambiarCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnDomicilios = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPorComision = New DevExpress.XtraEditors.TextEdit()
        Me.openFileDialog1 = New FolderBrowserDialog()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.htmlContentPopup = New DevExpress.XtraEditors.HtmlContentPopup()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection()
        Me.cmdActu = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaProxAviso = New DevExpress.XtraEditors.DateEdit()
        Me.rgAvisos = New DevExpress.XtraEditors.RadioGroup()
        Me.TabPageGastosVarios = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lblResumenGastosVarios = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosOperarios = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosVehiculos = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosCompras = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosDietasPSA = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosPersonalSA = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosIrpfTc1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosDietas = New DevExpress.XtraEditors.TextEdit()
        Me.lblResumenGastosTotal = New DevExpress.XtraEditors.TextEdit()
        Me.TabPagePagos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAdjuntar = New DevExpress.XtraEditors.SimpleButton()
        Me.adornerUIManager1 = New DevExpress.Utils.VisualEffects.AdornerUIManager()
        Me.badgeTabPageGastosVarios = New DevExpress.Utils.VisualEffects.Badge()
        Me.BadgeTabPagePagos = New DevExpress.Utils.VisualEffects.Badge()
        Me.BadgeTabPageConversaciones = New DevExpress.Utils.VisualEffects.Badge()
        Me.BadgeTabPageAdjuntos = New DevExpress.Utils.VisualEffects.Badge()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBarraCrm1 = New ctlBarraCrm()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAceptarFechas = New DevExpress.XtraEditors.SimpleButton()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM_II))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        GridGastosBand.Name = "GridGastosBand"
        GridGastosBand.VisibleIndex = 0
        GridGastosBand.Width = 75
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage5)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage3)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(0, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1938, 904)
        Me.NavigationMAIN.TabIndex = 1589
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 1000
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Controls.Add(Me.NavigationOpciones)
        Me.NavigationPage1.Controls.Add(Me.LabelControl4)
        Me.NavigationPage1.Controls.Add(Me.LabelControl6)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1938, 904)
        '
        'NavigationOpciones
        '
        Me.NavigationOpciones.Controls.Add(Me.NavigationPage12)
        Me.NavigationOpciones.Controls.Add(Me.NavigationPage13)
        Me.NavigationOpciones.Controls.Add(Me.NavigationPage15)
        Me.NavigationOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationOpciones.Location = New System.Drawing.Point(0, 0)
        Me.NavigationOpciones.Name = "NavigationOpciones"
        Me.NavigationOpciones.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage12, Me.NavigationPage13, Me.NavigationPage15})
        Me.NavigationOpciones.SelectedPage = Me.NavigationPage12
        Me.NavigationOpciones.Size = New System.Drawing.Size(1928, 884)
        Me.NavigationOpciones.TabIndex = 1712
        Me.NavigationOpciones.Text = "NavigationFrame2"
        Me.NavigationOpciones.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationOpciones.TransitionAnimationProperties.FrameInterval = 50
        '
        'NavigationPage12
        '
        Me.NavigationPage12.Controls.Add(Me.PanelControl5)
        Me.NavigationPage12.Controls.Add(Me.LabelControl1)
        Me.NavigationPage12.Name = "NavigationPage12"
        Me.NavigationPage12.Size = New System.Drawing.Size(1928, 884)
        '
        'PanelControl5
        '
        Me.PanelControl5.AccessibleName = ""
        Me.PanelControl5.Controls.Add(Me.grdGrupos)
        Me.PanelControl5.Controls.Add(Me.PanelControl8)
        Me.PanelControl5.Controls.Add(Me.CtlCheckList1)
        Me.PanelControl5.Controls.Add(Me.PanelControl9)
        Me.PanelControl5.Controls.Add(Me.PanelControlBarra)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1908, 884)
        Me.PanelControl5.TabIndex = 1746
        '
        'grdGrupos
        '
        Me.grdGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdGruposView})
        Me.grdGruposView.GridControl = Me.grdGrupos
        '
        'grdDocumentos: el evento y, por niveles, los documentos de cada relación que llena CargarDocumentosEvento
        '
        Dim GridLevelNode1 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "PresupuestoV", .LevelTemplate = Me.GridViewPreV}
        Dim GridLevelNode2 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "PedidoV", .LevelTemplate = Me.GridViewPedV}
        Dim GridLevelNode3 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "AlbaranV", .LevelTemplate = Me.GridViewAlbV}
        Dim GridLevelNode4 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "FacturaV", .LevelTemplate = Me.GridViewFacV}
        Dim GridLevelNode5 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "PresupuestoC", .LevelTemplate = Me.GridViewPreC}
        Dim GridLevelNode6 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "PedidoC", .LevelTemplate = Me.GridViewPedC}
        Dim GridLevelNode7 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "AlbaranC", .LevelTemplate = Me.GridViewAlbC}
        Dim GridLevelNode8 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "FacturaC", .LevelTemplate = Me.GridViewFacC}
        Dim GridLevelNode9 As New DevExpress.XtraGrid.GridLevelNode With {.RelationName = "VtosPro", .LevelTemplate = Me.GridVtosProView}
        Me.grdDocumentos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4, GridLevelNode5, GridLevelNode6, GridLevelNode7, GridLevelNode8, GridLevelNode9})
        Me.grdDocumentos.Location = New System.Drawing.Point(23, 21)
        Me.grdDocumentos.MainView = Me.grdDocumentosView
        Me.grdDocumentos.Name = "grdDocumentos"
        Me.grdDocumentos.Size = New System.Drawing.Size(1066, 404)
        Me.grdDocumentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPreV, Me.GridViewPedV, Me.GridViewAlbV, Me.GridViewFacV, Me.GridViewPreC, Me.GridViewPedC, Me.GridViewAlbC, Me.GridViewFacC, Me.GridVtosProView})
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.GridViewPreV.Name = "GridViewPreV"
        Me.GridViewPedV.Name = "GridViewPedV"
        Me.GridViewAlbV.Name = "GridViewAlbV"
        Me.GridViewFacV.Name = "GridViewFacV"
        Me.GridViewPreC.Name = "GridViewPreC"
        Me.GridViewPedC.Name = "GridViewPedC"
        Me.GridViewAlbC.Name = "GridViewAlbC"
        Me.GridViewFacC.Name = "GridViewFacC"
        Me.GridVtosProView.Name = "GridVtosProView"
        ' Los documentos de venta se marcan para enviarlos por e-mail.
        Me.GridViewPreV.OptionsSelection.MultiSelect = True
        Me.GridViewPreV.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewPedV.OptionsSelection.MultiSelect = True
        Me.GridViewPedV.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewAlbV.OptionsSelection.MultiSelect = True
        Me.GridViewAlbV.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewFacV.OptionsSelection.MultiSelect = True
        Me.GridViewFacV.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.grdEventos)
        Me.PanelControl8.Controls.Add(Me.SearchControl1)
        Me.PanelControl8.Controls.Add(Me.LabelControl2)
        Me.PanelControl8.Controls.Add(Me.LabelControl9)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl8.Location = New System.Drawing.Point(1691, 147)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(215, 645)
        Me.PanelControl8.TabIndex = 1749
        '
        'grdEventos
        '
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEventos.Location = New System.Drawing.Point(22, 25)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(181, 618)
        Me.grdEventos.TabIndex = 1753
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'GridGastos
        '
        Me.GridGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGastos.MainView = Me.GridGastosView
        Me.GridGastos.Name = "GridGastos"
        Me.GridGastos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridGastosView})
        Me.GridGastosView.GridControl = Me.GridGastos
        Me.GridGastosView.Name = "GridGastosView"
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNombreCliente, Me.colnumID, Me.colColorTexto, Me.colColor1})
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.HtmlImages = Me.svgImageCollection
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsDragDrop.AllowDrag = True
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.None
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 11
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(180, 130)
        Me.grdEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        Me.grdEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableColumnDefinition1.Length.Value = 322.0R
        Me.grdEventosView.TileColumns.Add(TableColumnDefinition1)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        Me.grdEventosView.ViewCaption = "EVENTOS"
        '
        'colNombreCliente
        '
        Me.colNombreCliente.Caption = "Nombre Evento"
        Me.colNombreCliente.FieldName = "strNombreCliente"
        Me.colNombreCliente.Name = "colNombreCliente"
        Me.colNombreCliente.Visible = True
        Me.colNombreCliente.VisibleIndex = 0
        '
        'colnumID
        '
        Me.colnumID.Caption = "ID"
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 1
        '
        'colColorTexto
        '
        Me.colColorTexto.Caption = "Color Texto"
        Me.colColorTexto.FieldName = "nColorTexto"
        Me.colColorTexto.Name = "colColorTexto"
        Me.colColorTexto.Visible = True
        Me.colColorTexto.VisibleIndex = 2
        '
        'colColor1
        '
        Me.colColor1.Caption = "Color1"
        Me.colColor1.FieldName = "nColor1"
        Me.colColor1.Name = "colColor1"
        Me.colColor1.Visible = True
        Me.colColor1.VisibleIndex = 3
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("whatsapp", CType(resources.GetObject("svgImageCollection.whatsapp"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Email", CType(resources.GetObject("svgImageCollection.Email"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("golden", CType(resources.GetObject("svgImageCollection.golden"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("limegreen", CType(resources.GetObject("svgImageCollection.limegreen"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("blue", CType(resources.GetObject("svgImageCollection.blue"), DevExpress.Utils.Svg.SvgImage))
        '
        'SearchControl1
        '
        Me.SearchControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchControl1.Location = New System.Drawing.Point(22, 2)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowMRUButton = True
        Me.SearchControl1.Size = New System.Drawing.Size(181, 23)
        Me.SearchControl1.TabIndex = 1749
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 641)
        Me.LabelControl2.TabIndex = 1750
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl9.Location = New System.Drawing.Point(203, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(10, 641)
        Me.LabelControl9.TabIndex = 1752
        '
        'CtlCheckList1
        '
        Me.CtlCheckList1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlCheckList1.Location = New System.Drawing.Point(2, 792)
        Me.CtlCheckList1.Name = "CtlCheckList1"
        Me.CtlCheckList1.Size = New System.Drawing.Size(1904, 90)
        Me.CtlCheckList1.TabIndex = 1716
        Me.CtlCheckList1.Visible = False
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.DropDownButton1)
        Me.PanelControl9.Controls.Add(Me.ctlBuscar)
        Me.PanelControl9.Controls.Add(Me.ProgressPanel1)
        Me.PanelControl9.Controls.Add(Me.cmdAdjuntos)
        Me.PanelControl9.Controls.Add(Me.cmdConversaciones)
        Me.PanelControl9.Controls.Add(Me.nbTodos)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(2, 86)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1904, 61)
        Me.PanelControl9.TabIndex = 2244
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.DropDownButton1.Appearance.Options.UseFont = True
        Me.DropDownButton1.DropDownControl = Me.PopupMenu2
        Me.DropDownButton1.ImageOptions.SvgImage = CType(resources.GetObject("DropDownButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.DropDownButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.DropDownButton1.Location = New System.Drawing.Point(330, 15)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Size = New System.Drawing.Size(122, 31)
        Me.DropDownButton1.TabIndex = 2471
        Me.DropDownButton1.Text = "Opciones"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbAvisos), New DevExpress.XtraBars.LinkPersistInfo(Me.bbIncluirVinculos), New DevExpress.XtraBars.LinkPersistInfo(Me.bbVistaUsuarios), New DevExpress.XtraBars.LinkPersistInfo(Me.bbCalendario), New DevExpress.XtraBars.LinkPersistInfo(Me.bbVistaGantt), New DevExpress.XtraBars.LinkPersistInfo(Me.bbSelectorEventos), New DevExpress.XtraBars.LinkPersistInfo(Me.bcArchivados)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'bbAvisos
        '
        Me.bbAvisos.Caption = "Eventos con Avisos"
        Me.bbAvisos.Id = 9
        Me.bbAvisos.ImageOptions.SvgImage = CType(resources.GetObject("bbAvisos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbAvisos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbAvisos.ItemAppearance.Normal.Options.UseFont = True
        Me.bbAvisos.Name = "bbAvisos"
        '
        'bbIncluirVinculos
        '
        Me.bbIncluirVinculos.Caption = "Incluír Documentos Vinculados"
        Me.bbIncluirVinculos.Id = 10
        Me.bbIncluirVinculos.ImageOptions.SvgImage = CType(resources.GetObject("bbIncluirVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbIncluirVinculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbIncluirVinculos.ItemAppearance.Normal.Options.UseFont = True
        Me.bbIncluirVinculos.Name = "bbIncluirVinculos"
        '
        'bbVistaUsuarios
        '
        Me.bbVistaUsuarios.Caption = "Vista Agrupada por Usuarios"
        Me.bbVistaUsuarios.Id = 11
        Me.bbVistaUsuarios.ImageOptions.SvgImage = CType(resources.GetObject("bbVistaUsuarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbVistaUsuarios.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbVistaUsuarios.ItemAppearance.Normal.Options.UseFont = True
        Me.bbVistaUsuarios.Name = "bbVistaUsuarios"
        '
        'bbCalendario
        '
        Me.bbCalendario.Caption = "Ir al Calendario de Eventos"
        Me.bbCalendario.Id = 12
        Me.bbCalendario.ImageOptions.SvgImage = CType(resources.GetObject("bbCalendario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbCalendario.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbCalendario.ItemAppearance.Normal.Options.UseFont = True
        Me.bbCalendario.Name = "bbCalendario"
        '
        'bbVistaGantt
        '
        Me.bbVistaGantt.Caption = "Abrir la Vista Gantt"
        Me.bbVistaGantt.Id = 13
        Me.bbVistaGantt.ImageOptions.SvgImage = CType(resources.GetObject("bbVistaGantt.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbVistaGantt.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbVistaGantt.ItemAppearance.Normal.Options.UseFont = True
        Me.bbVistaGantt.Name = "bbVistaGantt"
        '
        'bbSelectorEventos
        '
        Me.bbSelectorEventos.Caption = "Selector de Eventos ( Requiere 2 Monitores)"
        Me.bbSelectorEventos.Id = 14
        Me.bbSelectorEventos.ImageOptions.SvgImage = CType(resources.GetObject("bbSelectorEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbSelectorEventos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbSelectorEventos.ItemAppearance.Normal.Options.UseFont = True
        Me.bbSelectorEventos.Name = "bbSelectorEventos"
        '
        'bcArchivados
        '
        Me.bcArchivados.Caption = "Mostrar Sólo Eventos Archivados"
        Me.bcArchivados.Id = 19
        Me.bcArchivados.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bcArchivados.ItemAppearance.Normal.Options.UseFont = True
        Me.bcArchivados.Name = "bcArchivados"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbPedCli, Me.bbAlbCli, Me.bbFacCli, Me.bbPrePro, Me.bbPedPro, Me.bbAlbPro, Me.bbFacPro, Me.bbAvisos, Me.bbIncluirVinculos, Me.bbVistaUsuarios, Me.bbCalendario, Me.bbVistaGantt, Me.bbSelectorEventos, Me.bbPreOtrosCli, Me.bbReiniciarDias, Me.bbEditarRejilla, Me.bcArchivados, Me.bbDuplicar})
        Me.BarManager1.MaxItemId = 21
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 904)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 904)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 904)
        '
        'bbPedCli
        '
        Me.bbPedCli.Caption = "Pedido Cliente"
        Me.bbPedCli.Id = 2
        Me.bbPedCli.ImageOptions.SvgImage = CType(resources.GetObject("bbPedCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbPedCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbPedCli.ItemAppearance.Normal.Options.UseFont = True
        Me.bbPedCli.Name = "bbPedCli"
        '
        'bbAlbCli
        '
        Me.bbAlbCli.Caption = "Albarán Cliente"
        Me.bbAlbCli.Id = 3
        Me.bbAlbCli.ImageOptions.SvgImage = CType(resources.GetObject("bbAlbCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbAlbCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbAlbCli.ItemAppearance.Normal.Options.UseFont = True
        Me.bbAlbCli.Name = "bbAlbCli"
        '
        'bbFacCli
        '
        Me.bbFacCli.Caption = "Factura Cliente"
        Me.bbFacCli.Id = 4
        Me.bbFacCli.ImageOptions.SvgImage = CType(resources.GetObject("bbFacCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbFacCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbFacCli.ItemAppearance.Normal.Options.UseFont = True
        Me.bbFacCli.Name = "bbFacCli"
        '
        'bbPrePro
        '
        Me.bbPrePro.Caption = "Presupuesto Proveedor"
        Me.bbPrePro.Id = 5
        Me.bbPrePro.ImageOptions.SvgImage = CType(resources.GetObject("bbPrePro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbPrePro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbPrePro.ItemAppearance.Normal.Options.UseFont = True
        Me.bbPrePro.Name = "bbPrePro"
        '
        'bbPedPro
        '
        Me.bbPedPro.Caption = "Pedido Proveedor"
        Me.bbPedPro.Id = 6
        Me.bbPedPro.ImageOptions.SvgImage = CType(resources.GetObject("bbPedPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbPedPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbPedPro.ItemAppearance.Normal.Options.UseFont = True
        Me.bbPedPro.Name = "bbPedPro"
        '
        'bbAlbPro
        '
        Me.bbAlbPro.Caption = "Albarán Proveedor"
        Me.bbAlbPro.Id = 7
        Me.bbAlbPro.ImageOptions.SvgImage = CType(resources.GetObject("bbAlbPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbAlbPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbAlbPro.ItemAppearance.Normal.Options.UseFont = True
        Me.bbAlbPro.Name = "bbAlbPro"
        '
        'bbFacPro
        '
        Me.bbFacPro.Caption = "Factura Proveedor"
        Me.bbFacPro.Id = 8
        Me.bbFacPro.ImageOptions.SvgImage = CType(resources.GetObject("bbFacPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbFacPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbFacPro.ItemAppearance.Normal.Options.UseFont = True
        Me.bbFacPro.Name = "bbFacPro"
        '
        'bbPreOtrosCli
        '
        Me.bbPreOtrosCli.Caption = "Presupuesto Otros Clientes"
        Me.bbPreOtrosCli.Id = 15
        Me.bbPreOtrosCli.ImageOptions.SvgImage = CType(resources.GetObject("bbPreOtrosCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbPreOtrosCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbPreOtrosCli.ItemAppearance.Normal.Options.UseFont = True
        Me.bbPreOtrosCli.Name = "bbPreOtrosCli"
        '
        'bbReiniciarDias
        '
        Me.bbReiniciarDias.Caption = "Reiniciar Dias del Evento"
        Me.bbReiniciarDias.Id = 17
        Me.bbReiniciarDias.ImageOptions.SvgImage = CType(resources.GetObject("bbReiniciarDias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbReiniciarDias.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbReiniciarDias.ItemAppearance.Normal.Options.UseFont = True
        Me.bbReiniciarDias.Name = "bbReiniciarDias"
        '
        'bbEditarRejilla
        '
        Me.bbEditarRejilla.Caption = "Editar Rejilla"
        Me.bbEditarRejilla.Id = 18
        Me.bbEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("bbEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbEditarRejilla.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbEditarRejilla.ItemAppearance.Normal.Options.UseFont = True
        Me.bbEditarRejilla.Name = "bbEditarRejilla"
        '
        'bbDuplicar
        '
        Me.bbDuplicar.Caption = "Duplicar Evento"
        Me.bbDuplicar.Id = 20
        Me.bbDuplicar.ImageOptions.SvgImage = CType(resources.GetObject("bbDuplicar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbDuplicar.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbDuplicar.ItemAppearance.Normal.Options.UseFont = True
        Me.bbDuplicar.Name = "bbDuplicar"
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Location = New System.Drawing.Point(0, 15)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 31)
        Me.ctlBuscar.TabIndex = 2243
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.AnimationElementCount = 7
        Me.ProgressPanel1.AnimationSpeed = 10.0!
        Me.ProgressPanel1.AnimationToTextDistance = 20
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Red
        Me.ProgressPanel1.Appearance.ForeColor = System.Drawing.Color.White
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.Appearance.Options.UseForeColor = True
        Me.ProgressPanel1.BarAnimationElementLength = 60
        Me.ProgressPanel1.BarAnimationElementThickness = 0
        Me.ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Uniform
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.FrameCount = 15000
        Me.ProgressPanel1.FrameInterval = 500
        Me.ProgressPanel1.LineAnimationElementHeight = 7
        Me.ProgressPanel1.Location = New System.Drawing.Point(330, 4)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.RingAnimationDiameter = 5
        Me.ProgressPanel1.ShowCaption = False
        Me.ProgressPanel1.ShowDescription = False
        Me.ProgressPanel1.ShowToolTips = False
        Me.ProgressPanel1.Size = New System.Drawing.Size(122, 9)
        Me.ProgressPanel1.TabIndex = 1719
        Me.ProgressPanel1.Visible = False
        Me.ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Ring
        '
        'cmdAdjuntos
        '
        Me.cmdAdjuntos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAdjuntos.Appearance.Options.UseFont = True
        Me.cmdAdjuntos.Appearance.Options.UseTextOptions = True
        Me.cmdAdjuntos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdjuntos.Location = New System.Drawing.Point(1427, 15)
        Me.cmdAdjuntos.Name = "cmdAdjuntos"
        Me.cmdAdjuntos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntos.Size = New System.Drawing.Size(113, 31)
        Me.cmdAdjuntos.TabIndex = 2457
        Me.cmdAdjuntos.Text = "Adjuntar"
        Me.cmdAdjuntos.Visible = False
        '
        'cmdConversaciones
        '
        Me.cmdConversaciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConversaciones.Appearance.Options.UseFont = True
        Me.cmdConversaciones.Appearance.Options.UseTextOptions = True
        Me.cmdConversaciones.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdConversaciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdConversaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConversaciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdConversaciones.Location = New System.Drawing.Point(1562, 15)
        Me.cmdConversaciones.Name = "cmdConversaciones"
        Me.cmdConversaciones.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdConversaciones.Size = New System.Drawing.Size(113, 31)
        Me.cmdConversaciones.TabIndex = 2456
        Me.cmdConversaciones.Text = "Seguimiento"
        Me.cmdConversaciones.Visible = False
        '
        'nbTodos
        '
        Me.nbTodos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbTodos.Appearance.Options.UseFont = True
        Me.nbTodos.ImageOptions.SvgImage = CType(resources.GetObject("nbTodos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTodos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTodos.Location = New System.Drawing.Point(477, 15)
        Me.nbTodos.Name = "nbTodos"
        Me.nbTodos.Size = New System.Drawing.Size(193, 31)
        Me.nbTodos.TabIndex = 1625
        Me.nbTodos.Text = "Mostrar Todos los Eventos"
        '
        'PanelControlBarra
        '
        Me.PanelControlBarra.AccessibleName = ""
        Me.PanelControlBarra.Controls.Add(Me.CtlBarraCrm1)
        Me.PanelControlBarra.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlBarra.Location = New System.Drawing.Point(2, 2)
        Me.PanelControlBarra.Name = "PanelControlBarra"
        Me.PanelControlBarra.Size = New System.Drawing.Size(1904, 84)
        Me.PanelControlBarra.TabIndex = 1618
        '
        'CtlBarraCrm1
        '
        Me.CtlBarraCrm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraCrm1.Location = New System.Drawing.Point(2, 2)
        Me.CtlBarraCrm1.Name = "CtlBarraCrm1"
        Me.CtlBarraCrm1.Size = New System.Drawing.Size(1900, 80)
        Me.CtlBarraCrm1.TabIndex = 1750
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 884)
        Me.LabelControl1.TabIndex = 1756
        '
        'NavigationPage13
        '
        Me.NavigationPage13.Name = "NavigationPage13"
        Me.NavigationPage13.Size = New System.Drawing.Size(1928, 884)
        '
        'NavigationPage15
        '
        Me.NavigationPage15.Controls.Add(Me.PanelAnimacion)
        Me.NavigationPage15.Controls.Add(Me.lstProcesos)
        Me.NavigationPage15.Name = "NavigationPage15"
        Me.NavigationPage15.Size = New System.Drawing.Size(1928, 884)
        '
        'PanelAnimacion
        '
        Me.PanelAnimacion.Controls.Add(Me.LabelControl48)
        Me.PanelAnimacion.Controls.Add(Me.LabelControl47)
        Me.PanelAnimacion.Controls.Add(Me.lblInfoCalendario)
        Me.PanelAnimacion.Controls.Add(Me.PictureEdit2)
        Me.PanelAnimacion.Location = New System.Drawing.Point(764, 100)
        Me.PanelAnimacion.Name = "PanelAnimacion"
        Me.PanelAnimacion.Size = New System.Drawing.Size(710, 519)
        Me.PanelAnimacion.TabIndex = 1846
        Me.PanelAnimacion.Visible = False
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Appearance.Options.UseImageAlign = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl48.Location = New System.Drawing.Point(129, 71)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(106, 25)
        Me.LabelControl48.TabIndex = 1844
        Me.LabelControl48.Text = "Calendario: "
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(129, 458)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(395, 21)
        Me.LabelControl47.TabIndex = 1841
        Me.LabelControl47.Text = "Actualizando Google Calendario , por favor espere..."
        '
        'lblInfoCalendario
        '
        Me.lblInfoCalendario.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCalendario.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoCalendario.Appearance.Options.UseFont = True
        Me.lblInfoCalendario.Appearance.Options.UseImageAlign = True
        Me.lblInfoCalendario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoCalendario.Location = New System.Drawing.Point(129, 108)
        Me.lblInfoCalendario.Name = "lblInfoCalendario"
        Me.lblInfoCalendario.Size = New System.Drawing.Size(18, 30)
        Me.lblInfoCalendario.TabIndex = 1613
        Me.lblInfoCalendario.Text = "..."
        Me.lblInfoCalendario.Visible = False
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = resources.GetObject("PictureEdit2.EditValue")
        Me.PictureEdit2.Location = New System.Drawing.Point(131, 235)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
    End Sub

End Class
