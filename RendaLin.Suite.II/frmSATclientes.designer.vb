Partial Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSATclientes))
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
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.NavigationUtilidades = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlGaleriaImagenes1 = New ctlGaleriaImagenes()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabHistorico = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdReparaciones = New DevExpress.XtraGrid.GridControl()
        Me.grdReparacionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdTodasRepCli = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMaterial = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdMuestras = New DevExpress.XtraGrid.GridControl()
        Me.grdMuestrasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMuestrasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaMuestra = New DevExpress.XtraEditors.DateEdit()
        Me.CtlBuscarDoc = New DevExpress.XtraEditors.SearchControl()
        Me.memNotasMuestra = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRefFabricante = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAceptarMuestra = New DevExpress.XtraEditors.SimpleButton()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdCancelarMuestra = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNSerie = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescri = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.TabPane2 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabFactura = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.slueSerieFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerieFacView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnNumFactura = New DevExpress.XtraEditors.SimpleButton()
        Me.sbFacturar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumFactura = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteRepa = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.TabSatExterno = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.chkPedirMaterial = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCdPro = New DevExpress.XtraEditors.TextEdit()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaEnvSAT = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.chkEnviarSAT = New DevExpress.XtraEditors.CheckEdit()
        Me.txtHRuso = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstado = New DevExpress.XtraEditors.LabelControl()
        Me.txtHRlampara = New DevExpress.XtraEditors.TextEdit()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdNuevoCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl99 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl98 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.txtModelo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarca = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.memTrabajo = New DevExpress.XtraEditors.MemoEdit()
        Me.memDiagnostico = New DevExpress.XtraEditors.MemoEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.txtHora = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtArticulo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNSerie = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumSerie = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.lblFechaDevol = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbImagenes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbWeb = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBarraMto = New ctlBarraMtoFicheros()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationUtilidades.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.TabHistorico.SuspendLayout()
        CType(Me.grdReparaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReparacionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMaterial.SuspendLayout()
        CType(Me.grdMuestras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMuestrasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtFechaMuestra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMuestra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtlBuscarDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotasMuestra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefFabricante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage4.SuspendLayout()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TabPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane2.SuspendLayout()
        Me.TabFactura.SuspendLayout()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFacView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRepa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSatExterno.SuspendLayout()
        CType(Me.chkPedirMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaEnvSAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaEnvSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviarSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHRuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHRlampara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memDiagnostico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArticulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NavigationUtilidades
        '
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage1)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage2)
        Me.NavigationUtilidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationUtilidades.Location = New System.Drawing.Point(0, 298)
        Me.NavigationUtilidades.Name = "NavigationUtilidades"
        Me.NavigationUtilidades.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationUtilidades.SelectedPage = Me.NavigationPage2
        Me.NavigationUtilidades.Size = New System.Drawing.Size(1774, 641)
        Me.NavigationUtilidades.TabIndex = 1725
        Me.NavigationUtilidades.Text = "NavigationFrame1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlGaleriaImagenes1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1774, 641)
        '
        'CtlGaleriaImagenes1
        '
        Me.CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        Me.CtlGaleriaImagenes1.Size = New System.Drawing.Size(1774, 641)
        Me.CtlGaleriaImagenes1.TabIndex = 1653
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.TabPane1)
        Me.NavigationPage2.Controls.Add(Me.LabelControl17)
        Me.NavigationPage2.Controls.Add(Me.LabelControl18)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1774, 641)
        '
        'TabPane1
        '
        Me.TabPane1.Controls.Add(Me.TabHistorico)
        Me.TabPane1.Controls.Add(Me.TabMaterial)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabHistorico, Me.TabMaterial})
        Me.TabPane1.RegularSize = New System.Drawing.Size(1754, 621)
        Me.TabPane1.SelectedPage = Me.TabHistorico
        Me.TabPane1.Size = New System.Drawing.Size(1754, 621)
        Me.TabPane1.TabIndex = 2247
        Me.TabPane1.Text = "TabPane1"
        '
        'TabHistorico
        '
        Me.TabHistorico.Caption = "Histórico de Reparaciones"
        Me.TabHistorico.Controls.Add(Me.grdReparaciones)
        Me.TabHistorico.Controls.Add(Me.PanelControl7)
        Me.TabHistorico.ImageOptions.SvgImage = CType(resources.GetObject("TabHistorico.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabHistorico.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabHistorico.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabHistorico.Name = "TabHistorico"
        Me.TabHistorico.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabHistorico.Size = New System.Drawing.Size(1754, 588)
        '
        'grdReparaciones
        '
        Me.grdReparaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReparaciones.Location = New System.Drawing.Point(0, 70)
        Me.grdReparaciones.MainView = Me.grdReparacionesView
        Me.grdReparaciones.Name = "grdReparaciones"
        Me.grdReparaciones.Size = New System.Drawing.Size(1754, 518)
        Me.grdReparaciones.TabIndex = 1621
        Me.grdReparaciones.UseEmbeddedNavigator = True
        Me.grdReparaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdReparacionesView, Me.BandedGridView1})
        '
        'grdReparacionesView
        '
        Me.grdReparacionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdReparacionesView.GridControl = Me.grdReparaciones
        Me.grdReparacionesView.Name = "grdReparacionesView"
        Me.grdReparacionesView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdReparacionesView.OptionsFind.FindDelay = 100
        Me.grdReparacionesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdReparacionesView.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.GridControl = Me.grdReparaciones
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.cmdTodasRepCli)
        Me.PanelControl7.Controls.Add(Me.scBuscar)
        Me.PanelControl7.Controls.Add(Me.LabelControl58)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1754, 70)
        Me.PanelControl7.TabIndex = 2246
        '
        'cmdTodasRepCli
        '
        Me.cmdTodasRepCli.ImageOptions.SvgImage = CType(resources.GetObject("cmdTodasRepCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTodasRepCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdTodasRepCli.Location = New System.Drawing.Point(325, 41)
        Me.cmdTodasRepCli.Name = "cmdTodasRepCli"
        Me.cmdTodasRepCli.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdTodasRepCli.Size = New System.Drawing.Size(273, 23)
        Me.cmdTodasRepCli.TabIndex = 2283
        Me.cmdTodasRepCli.Tag = ""
        Me.cmdTodasRepCli.Text = "Ver Histórico de Reparaciones del Cliente"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdReparaciones
        Me.scBuscar.Location = New System.Drawing.Point(32, 38)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscar.Properties.Appearance.Options.UseFont = True
        Me.scBuscar.Properties.AutoHeight = False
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Ori" & _
    "ginal"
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.grdReparaciones
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeEditValue
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2282
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl58.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(232, 21)
        Me.LabelControl58.TabIndex = 2244
        Me.LabelControl58.Text = "HISTÓRICO DE REPARACIONES"
        '
        'TabMaterial
        '
        Me.TabMaterial.Caption = "Material Utilizado"
        Me.TabMaterial.Controls.Add(Me.grdMuestras)
        Me.TabMaterial.Controls.Add(Me.PanelControl2)
        Me.TabMaterial.ImageOptions.SvgImage = CType(resources.GetObject("TabMaterial.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabMaterial.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabMaterial.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMaterial.Name = "TabMaterial"
        Me.TabMaterial.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMaterial.Size = New System.Drawing.Size(1735, 586)
        '
        'grdMuestras
        '
        Me.grdMuestras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMuestras.Location = New System.Drawing.Point(0, 70)
        Me.grdMuestras.MainView = Me.grdMuestrasView
        Me.grdMuestras.Name = "grdMuestras"
        Me.grdMuestras.Size = New System.Drawing.Size(1735, 516)
        Me.grdMuestras.TabIndex = 2247
        Me.grdMuestras.UseEmbeddedNavigator = True
        Me.grdMuestras.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMuestrasView})
        '
        'grdMuestrasView
        '
        Me.grdMuestrasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMuestrasBand})
        Me.grdMuestrasView.GridControl = Me.grdMuestras
        Me.grdMuestrasView.Name = "grdMuestrasView"
        Me.grdMuestrasView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdMuestrasView.OptionsFind.FindDelay = 100
        Me.grdMuestrasView.OptionsView.ShowGroupPanel = False
        '
        'grdMuestrasBand
        '
        Me.grdMuestrasBand.Name = "grdMuestrasBand"
        Me.grdMuestrasBand.VisibleIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.dtFechaMuestra)
        Me.PanelControl2.Controls.Add(Me.CtlBuscarDoc)
        Me.PanelControl2.Controls.Add(Me.memNotasMuestra)
        Me.PanelControl2.Controls.Add(Me.txtRefFabricante)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.cmdAceptarMuestra)
        Me.PanelControl2.Controls.Add(Me.slueAlmacen)
        Me.PanelControl2.Controls.Add(Me.cmdCancelarMuestra)
        Me.PanelControl2.Controls.Add(Me.LabelControl44)
        Me.PanelControl2.Controls.Add(Me.txtNSerie)
        Me.PanelControl2.Controls.Add(Me.txtDescri)
        Me.PanelControl2.Controls.Add(Me.LabelControl36)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.txtCantidad)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.slueRef)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1735, 70)
        Me.PanelControl2.TabIndex = 2248
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(1230, 21)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(34, 15)
        Me.LabelControl13.TabIndex = 1545
        Me.LabelControl13.Text = "Notas:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(166, 21)
        Me.LabelControl4.TabIndex = 2244
        Me.LabelControl4.Text = "MATERIAL UTILIZADO"
        '
        'dtFechaMuestra
        '
        Me.dtFechaMuestra.EditValue = ""
        Me.dtFechaMuestra.EnterMoveNextControl = True
        Me.dtFechaMuestra.Location = New System.Drawing.Point(1140, 42)
        Me.dtFechaMuestra.Name = "dtFechaMuestra"
        Me.dtFechaMuestra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaMuestra.Properties.Appearance.Options.UseFont = True
        Me.dtFechaMuestra.Properties.AutoHeight = False
        Me.dtFechaMuestra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMuestra.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMuestra.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaMuestra.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaMuestra.Properties.EditFormat.FormatString = ""
        Me.dtFechaMuestra.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaMuestra.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaMuestra.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaMuestra.TabIndex = 206
        Me.dtFechaMuestra.Tag = ""
        '
        'CtlBuscarDoc
        '
        Me.CtlBuscarDoc.Location = New System.Drawing.Point(32, 38)
        Me.CtlBuscarDoc.Name = "CtlBuscarDoc"
        Me.CtlBuscarDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlBuscarDoc.Properties.Appearance.Options.UseFont = True
        Me.CtlBuscarDoc.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Activar Filtros"
        ToolTipItem7.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem8.Text = "Exportar a Excel"
        ToolTipItem8.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Guardar Rejilla"
        ToolTipItem9.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Ori" & _
    "ginal"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.Text = "Agrupar Celdas"
        ToolTipItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem11.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem12.Text = "Quitar Filtros"
        ToolTipItem12.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem12.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.CtlBuscarDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CtlBuscarDoc.Properties.FindDelay = 100
        Me.CtlBuscarDoc.Properties.NullValuePrompt = "Buscar..."
        Me.CtlBuscarDoc.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeEditValue
        Me.CtlBuscarDoc.Properties.ShowSearchButton = False
        Me.CtlBuscarDoc.Size = New System.Drawing.Size(260, 26)
        Me.CtlBuscarDoc.TabIndex = 2243
        '
        'memNotasMuestra
        '
        Me.memNotasMuestra.Location = New System.Drawing.Point(1230, 42)
        Me.memNotasMuestra.Name = "memNotasMuestra"
        Me.memNotasMuestra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotasMuestra.Properties.Appearance.Options.UseFont = True
        Me.memNotasMuestra.Size = New System.Drawing.Size(270, 23)
        Me.memNotasMuestra.TabIndex = 1541
        Me.memNotasMuestra.Tag = ""
        '
        'txtRefFabricante
        '
        Me.txtRefFabricante.EditValue = ""
        Me.txtRefFabricante.EnterMoveNextControl = True
        Me.txtRefFabricante.Location = New System.Drawing.Point(314, 42)
        Me.txtRefFabricante.Name = "txtRefFabricante"
        Me.txtRefFabricante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefFabricante.Properties.Appearance.Options.UseFont = True
        Me.txtRefFabricante.Properties.AutoHeight = False
        Me.txtRefFabricante.Properties.ReadOnly = True
        Me.txtRefFabricante.Size = New System.Drawing.Size(94, 23)
        Me.txtRefFabricante.TabIndex = 200
        Me.txtRefFabricante.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(1140, 21)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl6.TabIndex = 1549
        Me.LabelControl6.Text = "Fecha"
        '
        'cmdAceptarMuestra
        '
        Me.cmdAceptarMuestra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarMuestra.Appearance.Options.UseFont = True
        Me.cmdAceptarMuestra.ImageOptions.Image = CType(resources.GetObject("cmdAceptarMuestra.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAceptarMuestra.Location = New System.Drawing.Point(1511, 40)
        Me.cmdAceptarMuestra.Name = "cmdAceptarMuestra"
        Me.cmdAceptarMuestra.Size = New System.Drawing.Size(22, 23)
        Me.cmdAceptarMuestra.TabIndex = 1546
        Me.cmdAceptarMuestra.TabStop = False
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(414, 42)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(143, 23)
        Me.slueAlmacen.TabIndex = 201
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'cmdCancelarMuestra
        '
        Me.cmdCancelarMuestra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarMuestra.Appearance.Options.UseFont = True
        Me.cmdCancelarMuestra.ImageOptions.Image = CType(resources.GetObject("cmdCancelarMuestra.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancelarMuestra.Location = New System.Drawing.Point(1539, 40)
        Me.cmdCancelarMuestra.Name = "cmdCancelarMuestra"
        Me.cmdCancelarMuestra.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelarMuestra.TabIndex = 1547
        Me.cmdCancelarMuestra.TabStop = False
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Appearance.Options.UseForeColor = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.Location = New System.Drawing.Point(314, 21)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl44.TabIndex = 1372
        Me.LabelControl44.Text = "Ref. Proveedor"
        '
        'txtNSerie
        '
        Me.txtNSerie.EditValue = ""
        Me.txtNSerie.EnterMoveNextControl = True
        Me.txtNSerie.Location = New System.Drawing.Point(1053, 42)
        Me.txtNSerie.Name = "txtNSerie"
        Me.txtNSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNSerie.Properties.Appearance.Options.UseFont = True
        Me.txtNSerie.Properties.AutoHeight = False
        Me.txtNSerie.Size = New System.Drawing.Size(81, 23)
        Me.txtNSerie.TabIndex = 205
        Me.txtNSerie.Tag = ""
        '
        'txtDescri
        '
        Me.txtDescri.EditValue = ""
        Me.txtDescri.EnterMoveNextControl = True
        Me.txtDescri.Location = New System.Drawing.Point(681, 42)
        Me.txtDescri.Name = "txtDescri"
        Me.txtDescri.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescri.Properties.Appearance.Options.UseFont = True
        Me.txtDescri.Properties.AutoHeight = False
        Me.txtDescri.Size = New System.Drawing.Size(315, 23)
        Me.txtDescri.TabIndex = 203
        Me.txtDescri.Tag = ""
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Appearance.Options.UseForeColor = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(414, 21)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl36.TabIndex = 1366
        Me.LabelControl36.Text = "Almacen"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(681, 21)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl7.TabIndex = 1371
        Me.LabelControl7.Text = "Descripción"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.Location = New System.Drawing.Point(1002, 42)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(45, 23)
        Me.txtCantidad.TabIndex = 204
        Me.txtCantidad.Tag = ""
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(1053, 21)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl12.TabIndex = 1544
        Me.LabelControl12.Text = "Nº Serie"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(1002, 21)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl9.TabIndex = 1543
        Me.LabelControl9.Text = "Cantidad"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.Location = New System.Drawing.Point(563, 21)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl16.TabIndex = 1368
        Me.LabelControl16.Text = "Referencia"
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.EnterMoveNextControl = True
        Me.slueRef.Location = New System.Drawing.Point(563, 42)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(112, 23)
        Me.slueRef.TabIndex = 202
        Me.slueRef.Tag = ""
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl17.Location = New System.Drawing.Point(0, 621)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1754, 20)
        Me.LabelControl17.TabIndex = 2249
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl18.Location = New System.Drawing.Point(1754, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(20, 641)
        Me.LabelControl18.TabIndex = 2248
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1774, 939)
        Me.CtlBusquedas1.TabIndex = 1
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "NavigationPage4"
        Me.NavigationPage4.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1774, 939)
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage4)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage5)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage4, Me.NavigationPage5})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage4
        Me.NavigationMAIN.Size = New System.Drawing.Size(1774, 939)
        Me.NavigationMAIN.TabIndex = 1622
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Controls.Add(Me.NavigationUtilidades)
        Me.NavigationPage5.Controls.Add(Me.PanelControl5)
        Me.NavigationPage5.Controls.Add(Me.PanelControl6)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(1774, 939)
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.TabPane2)
        Me.PanelControl5.Controls.Add(Me.LabelControl19)
        Me.PanelControl5.Controls.Add(Me.chkEnviarSAT)
        Me.PanelControl5.Controls.Add(Me.txtHRuso)
        Me.PanelControl5.Controls.Add(Me.txtCodigo)
        Me.PanelControl5.Controls.Add(Me.LabelControl15)
        Me.PanelControl5.Controls.Add(Me.lblEstado)
        Me.PanelControl5.Controls.Add(Me.txtHRlampara)
        Me.PanelControl5.Controls.Add(Me.cboEstado)
        Me.PanelControl5.Controls.Add(Me.cmdNuevoCliente)
        Me.PanelControl5.Controls.Add(Me.LabelControl3)
        Me.PanelControl5.Controls.Add(Me.txtNumero)
        Me.PanelControl5.Controls.Add(Me.LabelControl99)
        Me.PanelControl5.Controls.Add(Me.LabelControl98)
        Me.PanelControl5.Controls.Add(Me.slueSerie)
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.slueNombre)
        Me.PanelControl5.Controls.Add(Me.LabelControl47)
        Me.PanelControl5.Controls.Add(Me.txtModelo)
        Me.PanelControl5.Controls.Add(Me.LabelControl39)
        Me.PanelControl5.Controls.Add(Me.txtMarca)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.memTrabajo)
        Me.PanelControl5.Controls.Add(Me.memDiagnostico)
        Me.PanelControl5.Controls.Add(Me.memObservaciones)
        Me.PanelControl5.Controls.Add(Me.txtHora)
        Me.PanelControl5.Controls.Add(Me.LabelControl14)
        Me.PanelControl5.Controls.Add(Me.txtRealizadoPor)
        Me.PanelControl5.Controls.Add(Me.dtFechaFin)
        Me.PanelControl5.Controls.Add(Me.LabelControl11)
        Me.PanelControl5.Controls.Add(Me.txtArticulo)
        Me.PanelControl5.Controls.Add(Me.LabelControl61)
        Me.PanelControl5.Controls.Add(Me.lblNSerie)
        Me.PanelControl5.Controls.Add(Me.txtNumSerie)
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.dtFecha)
        Me.PanelControl5.Controls.Add(Me.dtFechaDevol)
        Me.PanelControl5.Controls.Add(Me.lblFechaDevol)
        Me.PanelControl5.Controls.Add(Me.LabelControl43)
        Me.PanelControl5.Controls.Add(Me.LabelControl23)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1774, 215)
        Me.PanelControl5.TabIndex = 1702
        '
        'TabPane2
        '
        Me.TabPane2.Controls.Add(Me.TabFactura)
        Me.TabPane2.Controls.Add(Me.TabSatExterno)
        Me.TabPane2.Location = New System.Drawing.Point(1443, 11)
        Me.TabPane2.Name = "TabPane2"
        Me.TabPane2.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabSatExterno, Me.TabFactura})
        Me.TabPane2.RegularSize = New System.Drawing.Size(270, 194)
        Me.TabPane2.SelectedPage = Me.TabFactura
        Me.TabPane2.Size = New System.Drawing.Size(270, 194)
        Me.TabPane2.TabIndex = 2248
        Me.TabPane2.Text = "TabPane2"
        '
        'TabFactura
        '
        Me.TabFactura.Caption = "Factura"
        Me.TabFactura.Controls.Add(Me.slueSerieFac)
        Me.TabFactura.Controls.Add(Me.btnNumFactura)
        Me.TabFactura.Controls.Add(Me.sbFacturar)
        Me.TabFactura.Controls.Add(Me.LabelControl8)
        Me.TabFactura.Controls.Add(Me.LabelControl2)
        Me.TabFactura.Controls.Add(Me.txtNumFactura)
        Me.TabFactura.Controls.Add(Me.txtImporteRepa)
        Me.TabFactura.Controls.Add(Me.LabelControl59)
        Me.TabFactura.ImageOptions.SvgImage = CType(resources.GetObject("TabFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabFactura.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabFactura.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabFactura.Name = "TabFactura"
        Me.TabFactura.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabFactura.Size = New System.Drawing.Size(270, 161)
        '
        'slueSerieFac
        '
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.Location = New System.Drawing.Point(20, 27)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AccessibleName = "TEXTO"
        Me.slueSerieFac.Properties.AutoHeight = False
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueSerieFacView
        Me.slueSerieFac.Size = New System.Drawing.Size(39, 23)
        Me.slueSerieFac.TabIndex = 1616
        Me.slueSerieFac.Tag = ""
        Me.slueSerieFac.ToolTipTitle = "Serie Factura"
        '
        'slueSerieFacView
        '
        Me.slueSerieFacView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueSerieFacView.Name = "slueSerieFacView"
        Me.slueSerieFacView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieFacView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieFacView.OptionsView.ShowGroupPanel = False
        '
        'btnNumFactura
        '
        Me.btnNumFactura.ImageOptions.SvgImage = CType(resources.GetObject("btnNumFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNumFactura.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNumFactura.Location = New System.Drawing.Point(153, 27)
        Me.btnNumFactura.Name = "btnNumFactura"
        Me.btnNumFactura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNumFactura.Size = New System.Drawing.Size(22, 23)
        Me.btnNumFactura.TabIndex = 1809
        Me.btnNumFactura.Tag = ""
        Me.btnNumFactura.Text = "Facturar"
        '
        'sbFacturar
        '
        Me.sbFacturar.ImageOptions.SvgImage = CType(resources.GetObject("sbFacturar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbFacturar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbFacturar.Location = New System.Drawing.Point(20, 56)
        Me.sbFacturar.Name = "sbFacturar"
        Me.sbFacturar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.sbFacturar.Size = New System.Drawing.Size(127, 22)
        Me.sbFacturar.TabIndex = 1613
        Me.sbFacturar.Tag = ""
        Me.sbFacturar.Text = "Crear Factura"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(20, 12)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 1617
        Me.LabelControl8.Text = "Serie"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(67, 10)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl2.TabIndex = 1808
        Me.LabelControl2.Text = "Número Factura"
        '
        'txtNumFactura
        '
        Me.txtNumFactura.EditValue = ""
        Me.txtNumFactura.Enabled = False
        Me.txtNumFactura.EnterMoveNextControl = True
        Me.txtNumFactura.Location = New System.Drawing.Point(65, 27)
        Me.txtNumFactura.Name = "txtNumFactura"
        Me.txtNumFactura.Properties.AutoHeight = False
        Me.txtNumFactura.Properties.ReadOnly = True
        Me.txtNumFactura.Size = New System.Drawing.Size(82, 23)
        Me.txtNumFactura.TabIndex = 1614
        Me.txtNumFactura.Tag = "strNumFactura"
        Me.txtNumFactura.ToolTipTitle = "Número Factura"
        '
        'txtImporteRepa
        '
        Me.txtImporteRepa.EditValue = ""
        Me.txtImporteRepa.EnterMoveNextControl = True
        Me.txtImporteRepa.Location = New System.Drawing.Point(20, 124)
        Me.txtImporteRepa.Name = "txtImporteRepa"
        Me.txtImporteRepa.Properties.AccessibleName = "Importe"
        Me.txtImporteRepa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteRepa.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRepa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRepa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRepa.Properties.AutoHeight = False
        Me.txtImporteRepa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRepa.Properties.Mask.BeepOnError = True
        Me.txtImporteRepa.Properties.NullText = "0"
        Me.txtImporteRepa.Size = New System.Drawing.Size(110, 23)
        Me.txtImporteRepa.TabIndex = 1618
        Me.txtImporteRepa.Tag = "numBaseImponible"
        Me.txtImporteRepa.ToolTipTitle = "Importe Reparación"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Appearance.Options.UseTextOptions = True
        Me.LabelControl59.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl59.Location = New System.Drawing.Point(20, 84)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(127, 35)
        Me.LabelControl59.TabIndex = 1612
        Me.LabelControl59.Text = "Importe Reparación (Base Imponible:)"
        '
        'TabSatExterno
        '
        Me.TabSatExterno.Caption = "S.A.T. Externo"
        Me.TabSatExterno.Controls.Add(Me.chkPedirMaterial)
        Me.TabSatExterno.Controls.Add(Me.txtCdPro)
        Me.TabSatExterno.Controls.Add(Me.slueProveedor)
        Me.TabSatExterno.Controls.Add(Me.dtFechaEnvSAT)
        Me.TabSatExterno.Controls.Add(Me.LabelControl22)
        Me.TabSatExterno.Controls.Add(Me.LabelControl10)
        Me.TabSatExterno.ImageOptions.SvgImage = CType(resources.GetObject("TabSatExterno.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabSatExterno.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabSatExterno.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabSatExterno.Name = "TabSatExterno"
        Me.TabSatExterno.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabSatExterno.Size = New System.Drawing.Size(270, 159)
        '
        'chkPedirMaterial
        '
        Me.chkPedirMaterial.Location = New System.Drawing.Point(15, 118)
        Me.chkPedirMaterial.Name = "chkPedirMaterial"
        Me.chkPedirMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirMaterial.Properties.Appearance.Options.UseFont = True
        Me.chkPedirMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPedirMaterial.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPedirMaterial.Properties.Caption = "Pedir Material Externo"
        Me.chkPedirMaterial.Size = New System.Drawing.Size(148, 20)
        Me.chkPedirMaterial.TabIndex = 1632
        Me.chkPedirMaterial.Tag = "bolPedirMaterial"
        Me.chkPedirMaterial.ToolTipTitle = "Pedir Material Externo"
        '
        'txtCdPro
        '
        Me.txtCdPro.EditValue = 0
        Me.txtCdPro.EnterMoveNextControl = True
        Me.txtCdPro.Location = New System.Drawing.Point(207, 4)
        Me.txtCdPro.Name = "txtCdPro"
        Me.txtCdPro.Properties.AccessibleName = "Entero"
        Me.txtCdPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCdPro.Properties.Appearance.Options.UseFont = True
        Me.txtCdPro.Properties.AutoHeight = False
        Me.txtCdPro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdPro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdPro.Size = New System.Drawing.Size(56, 26)
        Me.txtCdPro.TabIndex = 1387
        Me.txtCdPro.Tag = "numCdProveedor"
        Me.txtCdPro.ToolTipTitle = "Código"
        Me.txtCdPro.Visible = False
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = " "
        Me.slueProveedor.Location = New System.Drawing.Point(15, 33)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(248, 23)
        Me.slueProveedor.TabIndex = 1722
        Me.slueProveedor.Tag = "strNombrePro"
        Me.slueProveedor.ToolTip = "Nombre Proveedor"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'dtFechaEnvSAT
        '
        Me.dtFechaEnvSAT.EditValue = ""
        Me.dtFechaEnvSAT.EnterMoveNextControl = True
        Me.dtFechaEnvSAT.Location = New System.Drawing.Point(15, 76)
        Me.dtFechaEnvSAT.Name = "dtFechaEnvSAT"
        Me.dtFechaEnvSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaEnvSAT.Properties.Appearance.Options.UseFont = True
        Me.dtFechaEnvSAT.Properties.AutoHeight = False
        Me.dtFechaEnvSAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaEnvSAT.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaEnvSAT.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaEnvSAT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaEnvSAT.Properties.EditFormat.FormatString = ""
        Me.dtFechaEnvSAT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaEnvSAT.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaEnvSAT.Size = New System.Drawing.Size(84, 23)
        Me.dtFechaEnvSAT.TabIndex = 1385
        Me.dtFechaEnvSAT.Tag = "fecEnvioSat"
        Me.dtFechaEnvSAT.ToolTipTitle = "Fecha Envío al S.A.T. Externo"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(15, 60)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl22.TabIndex = 1386
        Me.LabelControl22.Text = "Fecha Envío"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(15, 15)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(150, 15)
        Me.LabelControl10.TabIndex = 1388
        Me.LabelControl10.Text = "Servicio Técnico (Proveedor)"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(359, 164)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl19.TabIndex = 1635
        Me.LabelControl19.Text = "H. Uso:"
        '
        'chkEnviarSAT
        '
        Me.chkEnviarSAT.Location = New System.Drawing.Point(627, 76)
        Me.chkEnviarSAT.Name = "chkEnviarSAT"
        Me.chkEnviarSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnviarSAT.Properties.Appearance.Options.UseFont = True
        Me.chkEnviarSAT.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviarSAT.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEnviarSAT.Properties.AutoHeight = False
        Me.chkEnviarSAT.Properties.Caption = "Enviar a S.A.T. Externo"
        Me.chkEnviarSAT.Size = New System.Drawing.Size(103, 32)
        Me.chkEnviarSAT.TabIndex = 1383
        Me.chkEnviarSAT.Tag = "bolEnvioSat"
        Me.chkEnviarSAT.ToolTipTitle = "Enviar a S.A.T. Externo"
        '
        'txtHRuso
        '
        Me.txtHRuso.EditValue = ""
        Me.txtHRuso.EnterMoveNextControl = True
        Me.txtHRuso.Location = New System.Drawing.Point(359, 182)
        Me.txtHRuso.Name = "txtHRuso"
        Me.txtHRuso.Properties.AccessibleName = "Cantidad"
        Me.txtHRuso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRuso.Properties.Appearance.Options.UseFont = True
        Me.txtHRuso.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHRuso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHRuso.Properties.AutoHeight = False
        Me.txtHRuso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHRuso.Properties.Mask.BeepOnError = True
        Me.txtHRuso.Properties.NullText = "0"
        Me.txtHRuso.Size = New System.Drawing.Size(57, 23)
        Me.txtHRuso.TabIndex = 1636
        Me.txtHRuso.Tag = "numHRuso"
        Me.txtHRuso.ToolTipTitle = "Horas de Uso"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(333, 18)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(59, 39)
        Me.txtCodigo.TabIndex = 1233
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.txtCodigo.Visible = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(302, 164)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl15.TabIndex = 1633
        Me.LabelControl15.Text = "H. Lámp.:"
        '
        'lblEstado
        '
        Me.lblEstado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblEstado.Appearance.Options.UseFont = True
        Me.lblEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEstado.Location = New System.Drawing.Point(540, 78)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(58, 9)
        Me.lblEstado.TabIndex = 1807
        '
        'txtHRlampara
        '
        Me.txtHRlampara.EditValue = ""
        Me.txtHRlampara.EnterMoveNextControl = True
        Me.txtHRlampara.Location = New System.Drawing.Point(296, 182)
        Me.txtHRlampara.Name = "txtHRlampara"
        Me.txtHRlampara.Properties.AccessibleName = "Cantidad"
        Me.txtHRlampara.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRlampara.Properties.Appearance.Options.UseFont = True
        Me.txtHRlampara.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHRlampara.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHRlampara.Properties.AutoHeight = False
        Me.txtHRlampara.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHRlampara.Properties.Mask.BeepOnError = True
        Me.txtHRlampara.Properties.NullText = "0"
        Me.txtHRlampara.Size = New System.Drawing.Size(57, 23)
        Me.txtHRlampara.TabIndex = 1634
        Me.txtHRlampara.Tag = "numHRlampara"
        Me.txtHRlampara.ToolTipTitle = "Horas de Lámpara"
        '
        'cboEstado
        '
        Me.cboEstado.EditValue = ""
        Me.cboEstado.Location = New System.Drawing.Point(485, 73)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.AdvancedModeOptions.Label = "Estado"
        Me.cboEstado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstado.Properties.Appearance.Options.UseFont = True
        Me.cboEstado.Properties.AutoHeight = False
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstado.Properties.UseReadOnlyAppearance = False
        Me.cboEstado.Size = New System.Drawing.Size(116, 36)
        Me.cboEstado.TabIndex = 1806
        Me.cboEstado.Tag = "strEstado"
        Me.cboEstado.ToolTipTitle = "Estado"
        '
        'cmdNuevoCliente
        '
        Me.cmdNuevoCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevoCliente.Appearance.Options.UseFont = True
        Me.cmdNuevoCliente.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevoCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevoCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevoCliente.Location = New System.Drawing.Point(422, 16)
        Me.cmdNuevoCliente.Name = "cmdNuevoCliente"
        Me.cmdNuevoCliente.Size = New System.Drawing.Size(22, 44)
        ToolTipTitleItem13.Text = "Acción:"
        ToolTipItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem13.ImageOptions.SvgImageColorizationMode = DevExpress.Utils.SvgImageColorizationMode.Full
        ToolTipItem13.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem13.Text = "Nuevo Cliente"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.cmdNuevoCliente.SuperTip = SuperToolTip13
        Me.cmdNuevoCliente.TabIndex = 1805
        Me.cmdNuevoCliente.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(493, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl3.TabIndex = 1804
        Me.LabelControl3.Text = "Serie"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = "0"
        Me.txtNumero.Location = New System.Drawing.Point(572, 37)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Properties.NullText = "0"
        Me.txtNumero.Properties.UseReadOnlyAppearance = False
        Me.txtNumero.Size = New System.Drawing.Size(49, 23)
        Me.txtNumero.TabIndex = 1799
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        '
        'LabelControl99
        '
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl99.Appearance.Options.UseFont = True
        Me.LabelControl99.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl99.Location = New System.Drawing.Point(577, 20)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl99.TabIndex = 1803
        Me.LabelControl99.Text = "Número"
        '
        'LabelControl98
        '
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl98.Location = New System.Drawing.Point(539, 20)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl98.TabIndex = 1802
        Me.LabelControl98.Text = "Año"
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(485, 37)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(39, 23)
        Me.slueSerie.TabIndex = 1801
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2024"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(527, 37)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAño.Properties.MaskSettings.Set("mask", "d")
        Me.txtAño.Properties.NullText = "0"
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 23)
        Me.txtAño.TabIndex = 1800
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Año del Documento"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = ""
        Me.slueNombre.Location = New System.Drawing.Point(15, 16)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseReadOnlyAppearance = False
        Me.slueNombre.Size = New System.Drawing.Size(401, 44)
        Me.slueNombre.TabIndex = 1798
        Me.slueNombre.Tag = "strNomCliente"
        Me.slueNombre.ToolTipTitle = "Nombre del Cliente"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl47.Location = New System.Drawing.Point(216, 116)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl47.TabIndex = 1797
        Me.LabelControl47.Text = "Modelo"
        '
        'txtModelo
        '
        Me.txtModelo.EditValue = ""
        Me.txtModelo.EnterMoveNextControl = True
        Me.txtModelo.Location = New System.Drawing.Point(216, 134)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelo.Properties.Appearance.Options.UseFont = True
        Me.txtModelo.Properties.AutoHeight = False
        Me.txtModelo.Size = New System.Drawing.Size(200, 23)
        Me.txtModelo.TabIndex = 1795
        Me.txtModelo.Tag = "strModelo"
        Me.txtModelo.ToolTipTitle = "Modelo"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl39.Location = New System.Drawing.Point(19, 116)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl39.TabIndex = 1796
        Me.LabelControl39.Text = "Marca"
        '
        'txtMarca
        '
        Me.txtMarca.EditValue = ""
        Me.txtMarca.EnterMoveNextControl = True
        Me.txtMarca.Location = New System.Drawing.Point(15, 134)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarca.Properties.Appearance.Options.UseFont = True
        Me.txtMarca.Properties.AutoHeight = False
        Me.txtMarca.Size = New System.Drawing.Size(195, 23)
        Me.txtMarca.TabIndex = 1794
        Me.txtMarca.Tag = "strMarca"
        Me.txtMarca.ToolTipTitle = "Marca"
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(2, 207)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1770, 6)
        Me.LabelControl5.TabIndex = 1790
        '
        'memTrabajo
        '
        Me.memTrabajo.EditValue = ""
        Me.memTrabajo.Location = New System.Drawing.Point(752, 135)
        Me.memTrabajo.Name = "memTrabajo"
        Me.memTrabajo.Properties.AdvancedModeOptions.Label = "Trabajo a Realizar:"
        Me.memTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memTrabajo.Properties.Appearance.Options.UseFont = True
        Me.memTrabajo.Size = New System.Drawing.Size(412, 70)
        Me.memTrabajo.TabIndex = 1398
        Me.memTrabajo.Tag = "strTrabajo"
        Me.memTrabajo.ToolTipTitle = "Trabajo a Realizar"
        '
        'memDiagnostico
        '
        Me.memDiagnostico.EditValue = ""
        Me.memDiagnostico.Location = New System.Drawing.Point(752, 12)
        Me.memDiagnostico.Name = "memDiagnostico"
        Me.memDiagnostico.Properties.AdvancedModeOptions.Label = "Descripción de la Avería:"
        Me.memDiagnostico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memDiagnostico.Properties.Appearance.Options.UseFont = True
        Me.memDiagnostico.Size = New System.Drawing.Size(412, 118)
        Me.memDiagnostico.TabIndex = 1398
        Me.memDiagnostico.Tag = "strDiagnostico"
        Me.memDiagnostico.ToolTipTitle = "Descripción de la Avería"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(1170, 12)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Size = New System.Drawing.Size(267, 193)
        Me.memObservaciones.TabIndex = 1615
        Me.memObservaciones.Tag = "strObservaciones"
        Me.memObservaciones.ToolTipTitle = "Observaciones"
        '
        'txtHora
        '
        Me.txtHora.EditValue = ""
        Me.txtHora.Enabled = False
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(627, 182)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.Properties.Appearance.Options.UseFont = True
        Me.txtHora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Properties.AutoHeight = False
        Me.txtHora.Properties.EditFormat.FormatString = "d"
        Me.txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHora.Properties.MaskSettings.Set("mask", "t")
        Me.txtHora.Size = New System.Drawing.Size(40, 23)
        Me.txtHora.TabIndex = 1620
        Me.txtHora.Tag = "Hora"
        Me.txtHora.ToolTipTitle = "Hora"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(635, 164)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl14.TabIndex = 1621
        Me.LabelControl14.Text = "Hora"
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(484, 182)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.ReadOnly = True
        Me.txtRealizadoPor.Size = New System.Drawing.Size(137, 23)
        Me.txtRealizadoPor.TabIndex = 1623
        Me.txtRealizadoPor.Tag = "strIdOperario"
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(574, 134)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaFin.TabIndex = 1625
        Me.dtFechaFin.Tag = "fecFechaFinal"
        Me.dtFechaFin.ToolTipTitle = "Fecha de Finalización"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(579, 116)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl11.TabIndex = 1626
        Me.LabelControl11.Text = "F. Finalización"
        '
        'txtArticulo
        '
        Me.txtArticulo.EditValue = ""
        Me.txtArticulo.EnterMoveNextControl = True
        Me.txtArticulo.Location = New System.Drawing.Point(15, 86)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Properties.Appearance.Options.UseFont = True
        Me.txtArticulo.Properties.AutoHeight = False
        Me.txtArticulo.Size = New System.Drawing.Size(401, 23)
        Me.txtArticulo.TabIndex = 1608
        Me.txtArticulo.Tag = "strDescripcion"
        Me.txtArticulo.ToolTipTitle = "Artículo"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl61.Location = New System.Drawing.Point(488, 164)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl61.TabIndex = 1622
        Me.LabelControl61.Text = "Realizado por:"
        '
        'lblNSerie
        '
        Me.lblNSerie.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNSerie.Appearance.Options.UseFont = True
        Me.lblNSerie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblNSerie.Location = New System.Drawing.Point(19, 164)
        Me.lblNSerie.Name = "lblNSerie"
        Me.lblNSerie.Size = New System.Drawing.Size(42, 15)
        Me.lblNSerie.TabIndex = 1420
        Me.lblNSerie.Text = "Nº Serie"
        '
        'txtNumSerie
        '
        Me.txtNumSerie.EditValue = ""
        Me.txtNumSerie.Enabled = False
        Me.txtNumSerie.EnterMoveNextControl = True
        Me.txtNumSerie.Location = New System.Drawing.Point(15, 182)
        Me.txtNumSerie.Name = "txtNumSerie"
        Me.txtNumSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumSerie.Properties.Appearance.Options.UseFont = True
        Me.txtNumSerie.Properties.AutoHeight = False
        Me.txtNumSerie.Size = New System.Drawing.Size(275, 23)
        Me.txtNumSerie.TabIndex = 1419
        Me.txtNumSerie.Tag = "strNumSerie"
        Me.txtNumSerie.ToolTipTitle = "Número de Serie"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl25.TabIndex = 1394
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(627, 37)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Size = New System.Drawing.Size(83, 23)
        Me.dtFecha.TabIndex = 1236
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Recepción"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(485, 134)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaDevol.TabIndex = 1239
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha Prevista"
        '
        'lblFechaDevol
        '
        Me.lblFechaDevol.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaDevol.Appearance.Options.UseFont = True
        Me.lblFechaDevol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFechaDevol.Location = New System.Drawing.Point(500, 116)
        Me.lblFechaDevol.Name = "lblFechaDevol"
        Me.lblFechaDevol.Size = New System.Drawing.Size(53, 15)
        Me.lblFechaDevol.TabIndex = 1244
        Me.lblFechaDevol.Text = "F. Prevista"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(19, 68)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl43.TabIndex = 1304
        Me.LabelControl43.Text = "Artículo"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.Location = New System.Drawing.Point(636, 20)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl23.TabIndex = 1241
        Me.LabelControl23.Text = "F. Recepción"
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Controls.Add(Me.LabelControl38)
        Me.PanelControl6.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl6.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl6.Controls.Add(Me.TileNavPane5)
        Me.PanelControl6.Controls.Add(Me.LabelControl73)
        Me.PanelControl6.Controls.Add(Me.LabelControl30)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1774, 83)
        Me.PanelControl6.TabIndex = 1726
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(1545, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(102, 36)
        Me.LabelControl1.TabIndex = 1793
        Me.LabelControl1.Text = "ORDENES"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1774, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1509, 12)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1787
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1653, 12)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1788
        '
        'TileNavPane5
        '
        Me.TileNavPane5.Appearance.Options.UseFont = True
        Me.TileNavPane5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane5.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane5.Buttons.Add(Me.NavButton4)
        Me.TileNavPane5.Buttons.Add(Me.nbImagenes)
        Me.TileNavPane5.Buttons.Add(Me.nbWeb)
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(0, 12)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(1408, 36)
        Me.TileNavPane5.TabIndex = 1700
        Me.TileNavPane5.Text = "1"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Enabled = False
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'NavButton4
        '
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(150, -1, -1, -1)
        '
        'nbImagenes
        '
        Me.nbImagenes.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbImagenes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbImagenes.Appearance.Options.UseFont = True
        Me.nbImagenes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImagenes.AppearanceDisabled.Options.UseFont = True
        Me.nbImagenes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImagenes.AppearanceHovered.Options.UseFont = True
        Me.nbImagenes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImagenes.AppearanceSelected.Options.UseFont = True
        Me.nbImagenes.Caption = "Imagenes"
        Me.nbImagenes.ImageOptions.SvgImage = CType(resources.GetObject("nbImagenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImagenes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImagenes.Name = "nbImagenes"
        '
        'nbWeb
        '
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.Appearance.Options.UseFont = True
        Me.nbWeb.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceHovered.Options.UseFont = True
        Me.nbWeb.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceSelected.Options.UseFont = True
        Me.nbWeb.Caption = Nothing
        Me.nbWeb.Name = "nbWeb"
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl73.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl73.Appearance.Options.UseBackColor = True
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Appearance.Options.UseForeColor = True
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl73.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl73.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl73.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(1774, 1)
        Me.LabelControl73.TabIndex = 1698
        Me.LabelControl73.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(156, 939)
        Me.CtlBarraMto.TabIndex = 1621
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.NavigationMAIN)
        Me.XtraScrollableControl1.Controls.Add(Me.CtlBarraMto)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1930, 939)
        Me.XtraScrollableControl1.TabIndex = 1638
        '
        'txtNumeroDoc
        '
        Me.txtNumeroDoc.EditValue = ""
        Me.txtNumeroDoc.EnterMoveNextControl = True
        Me.txtNumeroDoc.Location = New System.Drawing.Point(977, 12)
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNumeroDoc.Properties.Appearance.Options.UseBorderColor = True
        Me.txtNumeroDoc.Size = New System.Drawing.Size(90, 20)
        Me.txtNumeroDoc.TabIndex = 1637
        Me.txtNumeroDoc.Tag = "strNumOrdenCli"
        Me.txtNumeroDoc.ToolTipTitle = "Solicitado por"
        Me.txtNumeroDoc.Visible = False
        '
        'frmSATclientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1930, 939)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.txtNumeroDoc)
        Me.Name = "frmSATclientes"
        Me.Text = "S.A.T. Clientes"
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationUtilidades.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane1.ResumeLayout(False)
        Me.TabHistorico.ResumeLayout(False)
        CType(Me.grdReparaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReparacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMaterial.ResumeLayout(False)
        CType(Me.grdMuestras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMuestrasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtFechaMuestra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMuestra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtlBuscarDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotasMuestra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefFabricante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage4.ResumeLayout(False)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TabPane2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane2.ResumeLayout(False)
        Me.TabFactura.ResumeLayout(False)
        Me.TabFactura.PerformLayout()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieFacView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRepa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSatExterno.ResumeLayout(False)
        Me.TabSatExterno.PerformLayout()
        CType(Me.chkPedirMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaEnvSAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaEnvSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviarSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHRuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHRlampara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memDiagnostico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArticulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
