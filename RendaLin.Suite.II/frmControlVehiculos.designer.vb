Partial Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlVehiculos))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdDocumentos = New DevExpress.XtraGrid.GridControl()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDocumentosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbRevisiones = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbGoogleDrive = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacturasC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdRevisiones = New DevExpress.XtraGrid.GridControl()
        Me.grdRevisionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdRevisionesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtKMS = New DevExpress.XtraEditors.TextEdit()
        Me.scRevisiones = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCambio = New DevExpress.XtraEditors.TextEdit()
        Me.cmdOKRevision = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFecRevi = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelRevi = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl21 = New DevExpress.XtraEditors.PanelControl()
        Me.NavigationPage10 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationUtilidades = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlGoogleDrive1 = New ctlGoogleDrive()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelDocumentos = New DevExpress.XtraEditors.PanelControl()
        Me.GridVtosPro = New DevExpress.XtraGrid.GridControl()
        Me.GridVtosProView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridVtosProBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdVincularVto = New DevExpress.XtraEditors.SimpleButton()
        Me.scVtos = New DevExpress.XtraEditors.SearchControl()
        Me.slueVtoPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueVtoPendientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl15 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdVincularFacCom = New DevExpress.XtraEditors.SimpleButton()
        Me.scDocu = New DevExpress.XtraEditors.SearchControl()
        Me.slueDocPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDocPendientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.deFechaUltRevCV = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.deFechaDesSegCV = New DevExpress.XtraEditors.DateEdit()
        Me.dtProximaRev = New DevExpress.XtraEditors.DateEdit()
        Me.memNotasCV = New DevExpress.XtraEditors.MemoEdit()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.cboTipoCV = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.menDatosGpsCV = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEncargadoCV = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl136 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl132 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPmaCV = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl143 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl142 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl141 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBastidorCV = New DevExpress.XtraEditors.TextEdit()
        Me.txtMarcaCV = New DevExpress.XtraEditors.TextEdit()
        Me.txtModeloCV = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl131 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl134 = New DevExpress.XtraEditors.LabelControl()
        Me.deFechaItvCV = New DevExpress.XtraEditors.DateEdit()
        Me.txtMatriculaCV = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl139 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl135 = New DevExpress.XtraEditors.LabelControl()
        Me.deFechaHasSegCV = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl140 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdCV = New DevExpress.XtraEditors.TextEdit()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage8 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.CtlBarraMto = New ctlBarraMtoFicheros()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl20 = New DevExpress.XtraEditors.PanelControl()
        Me.NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(Me.grdDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage5.SuspendLayout()
        CType(Me.grdRevisiones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRevisionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtKMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scRevisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecRevi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecRevi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage10.SuspendLayout()
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationUtilidades.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDocumentos.SuspendLayout()
        CType(Me.GridVtosPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtosProView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.scVtos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueVtoPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueVtoPendientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl15.SuspendLayout()
        CType(Me.scDocu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDocPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDocPendientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaUltRevCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaUltRevCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaDesSegCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaDesSegCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtProximaRev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtProximaRev.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotasCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menDatosGpsCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEncargadoCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPmaCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBastidorCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarcaCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModeloCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaItvCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaItvCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMatriculaCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaHasSegCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFechaHasSegCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtIdCV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage8.SuspendLayout()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'grdDocumentos
        Me.grdDocumentos.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdDocumentos.Location = New System.Drawing.Point(0, 40)
        Me.grdDocumentos.MainView = Me.grdDocumentosView
        Me.grdDocumentos.Name = "grdDocumentos"
        Me.grdDocumentos.Size = New System.Drawing.Size(1659, 198)
        Me.grdDocumentos.TabIndex = 1603
        Me.grdDocumentos.UseEmbeddedNavigator = True
        Me.grdDocumentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDocumentosView})
        Me.grdDocumentos.Visible = False
        'grdDocumentosView
        Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDocumentosBand})
        Me.grdDocumentosView.GridControl = Me.grdDocumentos
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.grdDocumentosView.OptionsFind.FindDelay = 100
        Me.grdDocumentosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDocumentosView.OptionsSelection.MultiSelect = True
        Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
        'grdDocumentosBand
        Me.grdDocumentosBand.Name = "grdDocumentosBand"
        Me.grdDocumentosBand.VisibleIndex = 0
        Me.grdDocumentosBand.Width = 75
        'LabelControl31
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl31.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl31.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl31.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(1695, 1)
        Me.LabelControl31.TabIndex = 1709
        Me.LabelControl31.Tag = ""
        'tnpCBarraForm
        Me.tnpCBarraForm.Buttons.Add(Me.nbModoBarra)
        Me.tnpCBarraForm.Buttons.Add(Me.NavButton2)
        Me.tnpCBarraForm.Buttons.Add(Me.nbRevisiones)
        Me.tnpCBarraForm.Buttons.Add(Me.nbGoogleDrive)
        Me.tnpCBarraForm.Buttons.Add(Me.nbFacturasC)
        'tnpCBarraForm.DefaultCategory
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(0, 12)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(1408, 36)
        Me.tnpCBarraForm.TabIndex = 271
        'nbModoBarra
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbModoBarra.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbModoBarra.Name = "nbModoBarra"
        'NavButton2
        Me.NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(150, -1, -1, -1)
        'nbRevisiones
        Me.nbRevisiones.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbRevisiones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbRevisiones.Appearance.Options.UseFont = True
        Me.nbRevisiones.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbRevisiones.AppearanceDisabled.Options.UseFont = True
        Me.nbRevisiones.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbRevisiones.AppearanceHovered.Options.UseFont = True
        Me.nbRevisiones.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbRevisiones.AppearanceSelected.Options.UseFont = True
        Me.nbRevisiones.Caption = "Revisiones"
        Me.nbRevisiones.ImageOptions.SvgImage = CType(resources.GetObject("nbRevisiones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRevisiones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbRevisiones.Name = "nbRevisiones"
        'nbGoogleDrive
        Me.nbGoogleDrive.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbGoogleDrive.Appearance.Options.UseFont = True
        Me.nbGoogleDrive.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbGoogleDrive.AppearanceDisabled.Options.UseFont = True
        Me.nbGoogleDrive.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbGoogleDrive.AppearanceHovered.Options.UseFont = True
        Me.nbGoogleDrive.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbGoogleDrive.AppearanceSelected.Options.UseFont = True
        Me.nbGoogleDrive.Caption = "Google Drive"
        Me.nbGoogleDrive.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbGoogleDrive.ImageOptions.Image = CType(resources.GetObject("nbGoogleDrive.ImageOptions.Image"), System.Drawing.Image)
        Me.nbGoogleDrive.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGoogleDrive.Name = "nbGoogleDrive"
        'nbFacturasC
        Me.nbFacturasC.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFacturasC.Appearance.Options.UseFont = True
        Me.nbFacturasC.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFacturasC.AppearanceDisabled.Options.UseFont = True
        Me.nbFacturasC.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFacturasC.AppearanceHovered.Options.UseFont = True
        Me.nbFacturasC.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFacturasC.AppearanceSelected.Options.UseFont = True
        Me.nbFacturasC.Caption = "Compras"
        Me.nbFacturasC.ImageOptions.SvgImage = CType(resources.GetObject("nbFacturasC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFacturasC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFacturasC.Name = "nbFacturasC"
        'NavigationPage5
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Controls.Add(Me.grdRevisiones)
        Me.NavigationPage5.Controls.Add(Me.PanelControl4)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(1659, 586)
        'grdRevisiones
        Me.grdRevisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRevisiones.Location = New System.Drawing.Point(0, 70)
        Me.grdRevisiones.MainView = Me.grdRevisionesView
        Me.grdRevisiones.Name = "grdRevisiones"
        Me.grdRevisiones.Size = New System.Drawing.Size(1659, 516)
        Me.grdRevisiones.TabIndex = 1719
        Me.grdRevisiones.UseEmbeddedNavigator = True
        Me.grdRevisiones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRevisionesView})
        'grdRevisionesView
        Me.grdRevisionesView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdRevisionesView.Appearance.Preview.Image = CType(resources.GetObject("grdRevisionesView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdRevisionesView.Appearance.Preview.Options.UseImage = True
        Me.grdRevisionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdRevisionesBand})
        Me.grdRevisionesView.GridControl = Me.grdRevisiones
        Me.grdRevisionesView.Name = "grdRevisionesView"
        Me.grdRevisionesView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdRevisionesView.OptionsFind.FindDelay = 100
        Me.grdRevisionesView.OptionsView.ShowGroupPanel = False
        'grdRevisionesBand
        Me.grdRevisionesBand.Name = "grdRevisionesBand"
        Me.grdRevisionesBand.VisibleIndex = 0
        'PanelControl4
        Me.PanelControl4.Controls.Add(Me.txtKMS)
        Me.PanelControl4.Controls.Add(Me.scRevisiones)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.txtCambio)
        Me.PanelControl4.Controls.Add(Me.cmdOKRevision)
        Me.PanelControl4.Controls.Add(Me.dtpFecRevi)
        Me.PanelControl4.Controls.Add(Me.LabelControl29)
        Me.PanelControl4.Controls.Add(Me.cmdCancelRevi)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1659, 70)
        Me.PanelControl4.TabIndex = 2248
        'txtKMS
        Me.txtKMS.EditValue = ""
        Me.txtKMS.EnterMoveNextControl = True
        Me.txtKMS.Location = New System.Drawing.Point(1393, 42)
        Me.txtKMS.Name = "txtKMS"
        Me.txtKMS.Properties.AccessibleName = "Entero"
        Me.txtKMS.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKMS.Properties.Appearance.Options.UseFont = True
        Me.txtKMS.Properties.AutoHeight = False
        Me.txtKMS.Size = New System.Drawing.Size(100, 23)
        Me.txtKMS.TabIndex = 15
        Me.txtKMS.Tag = ""
        Me.txtKMS.ToolTipTitle = "Población"
        'scRevisiones
        Me.scRevisiones.Client = Me.grdRevisiones
        Me.scRevisiones.Location = New System.Drawing.Point(32, 38)
        Me.scRevisiones.Name = "scRevisiones"
        Me.scRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scRevisiones.Properties.Appearance.Options.UseFont = True
        Me.scRevisiones.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem1.Text = "Activar Filtros"
        toolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(toolTipTitleItem1)
        SuperToolTip1.Items.Add(toolTipSeparatorItem1)
        SuperToolTip1.Items.Add(toolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        toolTipTitleItem2.Text = "Exportar a Excel"
        toolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(toolTipTitleItem2)
        SuperToolTip2.Items.Add(toolTipSeparatorItem2)
        SuperToolTip2.Items.Add(toolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem3.Text = "Guardar Rejilla"
        toolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(toolTipTitleItem3)
        SuperToolTip3.Items.Add(toolTipSeparatorItem3)
        SuperToolTip3.Items.Add(toolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        toolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" &
    "as a su estado Original"
        SuperToolTip4.Items.Add(toolTipTitleItem4)
        SuperToolTip4.Items.Add(toolTipSeparatorItem4)
        SuperToolTip4.Items.Add(toolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem5.Text = "Agrupar Celdas"
        toolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        toolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(toolTipTitleItem5)
        SuperToolTip5.Items.Add(toolTipSeparatorItem5)
        SuperToolTip5.Items.Add(toolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        toolTipTitleItem6.Text = "Quitar Filtros"
        toolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        toolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(toolTipTitleItem6)
        SuperToolTip6.Items.Add(toolTipSeparatorItem6)
        SuperToolTip6.Items.Add(toolTipItem6)
        Me.scRevisiones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scRevisiones.Properties.Client = Me.grdRevisiones
        Me.scRevisiones.Properties.FindDelay = 100
        Me.scRevisiones.Properties.NullValuePrompt = "Buscar..."
        Me.scRevisiones.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scRevisiones.Properties.ShowSearchButton = False
        Me.scRevisiones.Size = New System.Drawing.Size(260, 26)
        Me.scRevisiones.TabIndex = 2243
        'LabelControl1
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Location = New System.Drawing.Point(1395, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 1561
        Me.LabelControl1.Text = "Kilómetros"
        'LabelControl21
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(92, 21)
        Me.LabelControl21.TabIndex = 2244
        Me.LabelControl21.Text = "REVISIONES"
        'txtCambio
        Me.txtCambio.Location = New System.Drawing.Point(424, 42)
        Me.txtCambio.Name = "txtCambio"
        Me.txtCambio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCambio.Properties.Appearance.Options.UseFont = True
        Me.txtCambio.Properties.AutoHeight = False
        Me.txtCambio.Size = New System.Drawing.Size(963, 23)
        Me.txtCambio.TabIndex = 14
        'cmdOKRevision
        Me.cmdOKRevision.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKRevision.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKRevision.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKRevision.Location = New System.Drawing.Point(1509, 42)
        Me.cmdOKRevision.Name = "cmdOKRevision"
        Me.cmdOKRevision.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKRevision.TabIndex = 1546
        Me.cmdOKRevision.TabStop = False
        'dtpFecRevi
        Me.dtpFecRevi.EditValue = Nothing
        Me.dtpFecRevi.Location = New System.Drawing.Point(321, 42)
        Me.dtpFecRevi.Name = "dtpFecRevi"
        Me.dtpFecRevi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecRevi.Properties.Appearance.Options.UseFont = True
        Me.dtpFecRevi.Properties.AutoHeight = False
        Me.dtpFecRevi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecRevi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecRevi.Size = New System.Drawing.Size(100, 23)
        Me.dtpFecRevi.TabIndex = 13
        'LabelControl29
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl29.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl29.Location = New System.Drawing.Point(424, 51)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl29.TabIndex = 1557
        Me.LabelControl29.Text = "Cambio / Reparación"
        'cmdCancelRevi
        Me.cmdCancelRevi.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelRevi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelRevi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelRevi.Location = New System.Drawing.Point(1537, 42)
        Me.cmdCancelRevi.Name = "cmdCancelRevi"
        Me.cmdCancelRevi.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelRevi.TabIndex = 1547
        Me.cmdCancelRevi.TabStop = False
        'LabelControl30
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl30.Location = New System.Drawing.Point(323, 51)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl30.TabIndex = 1555
        Me.LabelControl30.Text = "Fecha"
        'PanelControl21
        Me.PanelControl21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl21.Location = New System.Drawing.Point(156, 931)
        Me.PanelControl21.Name = "PanelControl21"
        Me.PanelControl21.Size = New System.Drawing.Size(1714, 15)
        Me.PanelControl21.TabIndex = 1639
        'NavigationPage10
        Me.NavigationPage10.Caption = "NavigationPage10"
        Me.NavigationPage10.Controls.Add(Me.NavigationUtilidades)
        Me.NavigationPage10.Controls.Add(Me.LabelControl9)
        Me.NavigationPage10.Controls.Add(Me.LabelControl10)
        Me.NavigationPage10.Controls.Add(Me.LabelControl11)
        Me.NavigationPage10.Controls.Add(Me.PanelControl1)
        Me.NavigationPage10.Controls.Add(Me.PanelControl6)
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(1699, 931)
        'NavigationUtilidades
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage5)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage1)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage2)
        Me.NavigationUtilidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationUtilidades.Location = New System.Drawing.Point(20, 325)
        Me.NavigationUtilidades.Name = "NavigationUtilidades"
        Me.NavigationUtilidades.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage5, Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationUtilidades.SelectedPage = Me.NavigationPage5
        Me.NavigationUtilidades.Size = New System.Drawing.Size(1659, 586)
        Me.NavigationUtilidades.TabIndex = 1420
        Me.NavigationUtilidades.Text = "NavigationFrame1"
        Me.NavigationUtilidades.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationUtilidades.TransitionAnimationProperties.FrameInterval = 5
        'NavigationPage1
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlGoogleDrive1)
        Me.NavigationPage1.Controls.Add(Me.LabelControl4)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1659, 586)
        'CtlGoogleDrive1
        Me.CtlGoogleDrive1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGoogleDrive1.Location = New System.Drawing.Point(0, 50)
        Me.CtlGoogleDrive1.Name = "CtlGoogleDrive1"
        Me.CtlGoogleDrive1.Size = New System.Drawing.Size(1659, 536)
        Me.CtlGoogleDrive1.TabIndex = 1719
        'LabelControl4
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1659, 50)
        Me.LabelControl4.TabIndex = 1718
        Me.LabelControl4.Text = "    GOOGLE DRIVE"
        'NavigationPage2
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.PanelDocumentos)
        Me.NavigationPage2.Controls.Add(Me.LabelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1659, 586)
        'PanelDocumentos
        Me.PanelDocumentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDocumentos.Controls.Add(Me.GridVtosPro)
        Me.PanelDocumentos.Controls.Add(Me.PanelControl3)
        Me.PanelDocumentos.Controls.Add(Me.LabelControl6)
        Me.PanelDocumentos.Controls.Add(Me.grdDocumentos)
        Me.PanelDocumentos.Controls.Add(Me.PanelControl15)
        Me.PanelDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDocumentos.Location = New System.Drawing.Point(0, 50)
        Me.PanelDocumentos.Name = "PanelDocumentos"
        Me.PanelDocumentos.Size = New System.Drawing.Size(1659, 536)
        Me.PanelDocumentos.TabIndex = 1631
        'GridVtosPro
        Me.GridVtosPro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridVtosPro.Location = New System.Drawing.Point(0, 328)
        Me.GridVtosPro.MainView = Me.GridVtosProView
        Me.GridVtosPro.Name = "GridVtosPro"
        Me.GridVtosPro.Size = New System.Drawing.Size(1659, 208)
        Me.GridVtosPro.TabIndex = 1721
        Me.GridVtosPro.UseEmbeddedNavigator = True
        Me.GridVtosPro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridVtosProView})
        Me.GridVtosPro.Visible = False
        'GridVtosProView
        Me.GridVtosProView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridVtosProBand})
        Me.GridVtosProView.GridControl = Me.GridVtosPro
        Me.GridVtosProView.Name = "GridVtosProView"
        Me.GridVtosProView.OptionsFind.FindDelay = 100
        Me.GridVtosProView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridVtosProView.OptionsSelection.MultiSelect = True
        Me.GridVtosProView.OptionsView.ShowGroupPanel = False
        'GridVtosProBand
        Me.GridVtosProBand.Name = "GridVtosProBand"
        Me.GridVtosProBand.VisibleIndex = 0
        Me.GridVtosProBand.Width = 75
        'PanelControl3
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.cmdVincularVto)
        Me.PanelControl3.Controls.Add(Me.scVtos)
        Me.PanelControl3.Controls.Add(Me.slueVtoPendientes)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 288)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1659, 40)
        Me.PanelControl3.TabIndex = 1720
        'cmdVincularVto
        Me.cmdVincularVto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVincularVto.Appearance.Options.UseFont = True
        Me.cmdVincularVto.ImageOptions.SvgImage = CType(resources.GetObject("cmdVincularVto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVincularVto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVincularVto.Location = New System.Drawing.Point(484, 12)
        Me.cmdVincularVto.Name = "cmdVincularVto"
        Me.cmdVincularVto.Size = New System.Drawing.Size(197, 23)
        Me.cmdVincularVto.TabIndex = 2245
        Me.cmdVincularVto.TabStop = False
        Me.cmdVincularVto.Text = "Vincular Vencimiento de Compra"
        'scVtos
        Me.scVtos.Client = Me.GridVtosPro
        Me.scVtos.Location = New System.Drawing.Point(35, 8)
        Me.scVtos.Name = "scVtos"
        Me.scVtos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scVtos.Properties.Appearance.Options.UseFont = True
        Me.scVtos.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem7.Text = "Activar Filtros"
        toolTipItem7.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(toolTipTitleItem7)
        SuperToolTip7.Items.Add(toolTipSeparatorItem7)
        SuperToolTip7.Items.Add(toolTipItem7)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem8.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        toolTipTitleItem8.Text = "Exportar a Excel"
        toolTipItem8.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(toolTipTitleItem8)
        SuperToolTip8.Items.Add(toolTipSeparatorItem8)
        SuperToolTip8.Items.Add(toolTipItem8)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem9.Text = "Guardar Rejilla"
        toolTipItem9.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(toolTipTitleItem9)
        SuperToolTip9.Items.Add(toolTipSeparatorItem9)
        SuperToolTip9.Items.Add(toolTipItem9)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem10.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        toolTipItem10.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" &
    "as a su estado Original"
        SuperToolTip10.Items.Add(toolTipTitleItem10)
        SuperToolTip10.Items.Add(toolTipSeparatorItem10)
        SuperToolTip10.Items.Add(toolTipItem10)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem11.Text = "Agrupar Celdas"
        toolTipItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        toolTipItem11.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(toolTipTitleItem11)
        SuperToolTip11.Items.Add(toolTipSeparatorItem11)
        SuperToolTip11.Items.Add(toolTipItem11)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        toolTipTitleItem12.Text = "Quitar Filtros"
        toolTipItem12.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        toolTipItem12.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip12.Items.Add(toolTipTitleItem12)
        SuperToolTip12.Items.Add(toolTipSeparatorItem12)
        SuperToolTip12.Items.Add(toolTipItem12)
        Me.scVtos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scVtos.Properties.Client = Me.GridVtosPro
        Me.scVtos.Properties.FindDelay = 100
        Me.scVtos.Properties.NullValuePrompt = "Buscar..."
        Me.scVtos.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scVtos.Properties.ShowSearchButton = False
        Me.scVtos.Size = New System.Drawing.Size(260, 26)
        Me.scVtos.TabIndex = 2244
        'slueVtoPendientes
        Me.slueVtoPendientes.EditValue = ""
        Me.slueVtoPendientes.Location = New System.Drawing.Point(395, 12)
        Me.slueVtoPendientes.Name = "slueVtoPendientes"
        Me.slueVtoPendientes.Properties.AccessibleName = "TEXTO"
        Me.slueVtoPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueVtoPendientes.Properties.Appearance.Options.UseFont = True
        Me.slueVtoPendientes.Properties.AutoHeight = False
        Me.slueVtoPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueVtoPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueVtoPendientes.Properties.NullText = ""
        Me.slueVtoPendientes.Properties.PopupView = Me.slueVtoPendientesView
        Me.slueVtoPendientes.Size = New System.Drawing.Size(83, 23)
        Me.slueVtoPendientes.TabIndex = 10
        Me.slueVtoPendientes.Tag = ""
        Me.slueVtoPendientes.ToolTip = "Nombre"
        'slueVtoPendientesView
        Me.slueVtoPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueVtoPendientesView.Name = "slueVtoPendientesView"
        Me.slueVtoPendientesView.OptionsFind.FindDelay = 100
        Me.slueVtoPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.slueVtoPendientesView.OptionsFind.ShowClearButton = False
        Me.slueVtoPendientesView.OptionsFind.ShowCloseButton = False
        Me.slueVtoPendientesView.OptionsFind.ShowFindButton = False
        Me.slueVtoPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueVtoPendientesView.OptionsView.ShowGroupPanel = False
        'LabelControl6
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 238)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1659, 50)
        Me.LabelControl6.TabIndex = 1719
        Me.LabelControl6.Text = "    COMPRAS COMPARTIDAS"
        'PanelControl15
        Me.PanelControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl15.Appearance.Options.UseBackColor = True
        Me.PanelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl15.Controls.Add(Me.cmdVincularFacCom)
        Me.PanelControl15.Controls.Add(Me.scDocu)
        Me.PanelControl15.Controls.Add(Me.slueDocPendientes)
        Me.PanelControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl15.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Size = New System.Drawing.Size(1659, 40)
        Me.PanelControl15.TabIndex = 1615
        'cmdVincularFacCom
        Me.cmdVincularFacCom.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVincularFacCom.Appearance.Options.UseFont = True
        Me.cmdVincularFacCom.ImageOptions.SvgImage = CType(resources.GetObject("cmdVincularFacCom.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVincularFacCom.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVincularFacCom.Location = New System.Drawing.Point(484, 12)
        Me.cmdVincularFacCom.Name = "cmdVincularFacCom"
        Me.cmdVincularFacCom.Size = New System.Drawing.Size(179, 23)
        Me.cmdVincularFacCom.TabIndex = 2245
        Me.cmdVincularFacCom.TabStop = False
        Me.cmdVincularFacCom.Text = "Vincular Factura de Compra"
        'scDocu
        Me.scDocu.Client = Me.grdDocumentos
        Me.scDocu.Location = New System.Drawing.Point(35, 8)
        Me.scDocu.Name = "scDocu"
        Me.scDocu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scDocu.Properties.Appearance.Options.UseFont = True
        Me.scDocu.Properties.AutoHeight = False
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem13.Text = "Activar Filtros"
        toolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip13.Items.Add(toolTipTitleItem13)
        SuperToolTip13.Items.Add(toolTipSeparatorItem13)
        SuperToolTip13.Items.Add(toolTipItem13)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        toolTipTitleItem14.Text = "Exportar a Excel"
        toolTipItem14.Text = "Exporta la Rejilla a Excel"
        SuperToolTip14.Items.Add(toolTipTitleItem14)
        SuperToolTip14.Items.Add(toolTipSeparatorItem14)
        SuperToolTip14.Items.Add(toolTipItem14)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem15.Text = "Guardar Rejilla"
        toolTipItem15.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip15.Items.Add(toolTipTitleItem15)
        SuperToolTip15.Items.Add(toolTipSeparatorItem15)
        SuperToolTip15.Items.Add(toolTipItem15)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        toolTipItem16.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" &
    "as a su estado Original"
        SuperToolTip16.Items.Add(toolTipTitleItem16)
        SuperToolTip16.Items.Add(toolTipSeparatorItem16)
        SuperToolTip16.Items.Add(toolTipItem16)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem17.Text = "Agrupar Celdas"
        toolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        toolTipItem17.Text = "Combina las Celdas de igual Valor"
        SuperToolTip17.Items.Add(toolTipTitleItem17)
        SuperToolTip17.Items.Add(toolTipSeparatorItem17)
        SuperToolTip17.Items.Add(toolTipItem17)
        EditorButtonImageOptions18.Image = CType(resources.GetObject("EditorButtonImageOptions18.Image"), System.Drawing.Image)
        toolTipTitleItem18.Text = "Quitar Filtros"
        toolTipItem18.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        toolTipItem18.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip18.Items.Add(toolTipTitleItem18)
        SuperToolTip18.Items.Add(toolTipSeparatorItem18)
        SuperToolTip18.Items.Add(toolTipItem18)
        Me.scDocu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scDocu.Properties.Client = Me.grdDocumentos
        Me.scDocu.Properties.FindDelay = 100
        Me.scDocu.Properties.NullValuePrompt = "Buscar..."
        Me.scDocu.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scDocu.Properties.ShowSearchButton = False
        Me.scDocu.Size = New System.Drawing.Size(260, 26)
        Me.scDocu.TabIndex = 2244
        'slueDocPendientes
        Me.slueDocPendientes.EditValue = ""
        Me.slueDocPendientes.Location = New System.Drawing.Point(395, 12)
        Me.slueDocPendientes.Name = "slueDocPendientes"
        Me.slueDocPendientes.Properties.AccessibleName = "TEXTO"
        Me.slueDocPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDocPendientes.Properties.Appearance.Options.UseFont = True
        Me.slueDocPendientes.Properties.AutoHeight = False
        Me.slueDocPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueDocPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDocPendientes.Properties.NullText = ""
        Me.slueDocPendientes.Properties.PopupView = Me.slueDocPendientesView
        Me.slueDocPendientes.Size = New System.Drawing.Size(83, 23)
        Me.slueDocPendientes.TabIndex = 10
        Me.slueDocPendientes.Tag = ""
        Me.slueDocPendientes.ToolTip = "Nombre"
        'slueDocPendientesView
        Me.slueDocPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueDocPendientesView.Name = "slueDocPendientesView"
        Me.slueDocPendientesView.OptionsFind.FindDelay = 100
        Me.slueDocPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.slueDocPendientesView.OptionsFind.ShowClearButton = False
        Me.slueDocPendientesView.OptionsFind.ShowCloseButton = False
        Me.slueDocPendientesView.OptionsFind.ShowFindButton = False
        Me.slueDocPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueDocPendientesView.OptionsView.ShowGroupPanel = False
        'LabelControl5
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1659, 50)
        Me.LabelControl5.TabIndex = 1718
        Me.LabelControl5.Text = "    FACTURAS DE COMPRAS"
        'LabelControl9
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(20, 911)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1659, 20)
        Me.LabelControl9.TabIndex = 1746
        'LabelControl10
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(0, 325)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(20, 606)
        Me.LabelControl10.TabIndex = 1744
        'LabelControl11
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl11.Location = New System.Drawing.Point(1679, 325)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(20, 606)
        Me.LabelControl11.TabIndex = 1745
        'PanelControl1
        Me.PanelControl1.Controls.Add(Me.chkInactivo)
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.deFechaUltRevCV)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.deFechaDesSegCV)
        Me.PanelControl1.Controls.Add(Me.dtProximaRev)
        Me.PanelControl1.Controls.Add(Me.memNotasCV)
        Me.PanelControl1.Controls.Add(Me.picFoto)
        Me.PanelControl1.Controls.Add(Me.cboTipoCV)
        Me.PanelControl1.Controls.Add(Me.menDatosGpsCV)
        Me.PanelControl1.Controls.Add(Me.txtEncargadoCV)
        Me.PanelControl1.Controls.Add(Me.LabelControl31)
        Me.PanelControl1.Controls.Add(Me.LabelControl136)
        Me.PanelControl1.Controls.Add(Me.LabelControl132)
        Me.PanelControl1.Controls.Add(Me.txtPmaCV)
        Me.PanelControl1.Controls.Add(Me.LabelControl143)
        Me.PanelControl1.Controls.Add(Me.LabelControl142)
        Me.PanelControl1.Controls.Add(Me.LabelControl141)
        Me.PanelControl1.Controls.Add(Me.txtBastidorCV)
        Me.PanelControl1.Controls.Add(Me.txtMarcaCV)
        Me.PanelControl1.Controls.Add(Me.txtModeloCV)
        Me.PanelControl1.Controls.Add(Me.LabelControl131)
        Me.PanelControl1.Controls.Add(Me.LabelControl134)
        Me.PanelControl1.Controls.Add(Me.deFechaItvCV)
        Me.PanelControl1.Controls.Add(Me.txtMatriculaCV)
        Me.PanelControl1.Controls.Add(Me.LabelControl139)
        Me.PanelControl1.Controls.Add(Me.LabelControl135)
        Me.PanelControl1.Controls.Add(Me.deFechaHasSegCV)
        Me.PanelControl1.Controls.Add(Me.LabelControl140)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1699, 242)
        Me.PanelControl1.TabIndex = 272
        'chkInactivo
        Me.chkInactivo.EnterMoveNextControl = True
        Me.chkInactivo.Location = New System.Drawing.Point(744, 210)
        Me.chkInactivo.Name = "chkInactivo"
        Me.chkInactivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivo.Properties.Appearance.Options.UseFont = True
        Me.chkInactivo.Properties.AutoHeight = False
        Me.chkInactivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkInactivo.Properties.Caption = "Inactivo"
        Me.chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInactivo.Size = New System.Drawing.Size(122, 23)
        Me.chkInactivo.TabIndex = 1726
        Me.chkInactivo.Tag = "bolInactivo"
        Me.chkInactivo.ToolTipTitle = "Inactivo"
        'txtNombre
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(744, 126)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(198, 23)
        Me.txtNombre.TabIndex = 1724
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Nombre / Descripción del Vehículo"
        'LabelControl12
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Location = New System.Drawing.Point(746, 110)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(185, 15)
        Me.LabelControl12.TabIndex = 1725
        Me.LabelControl12.Text = "Nombre / Descripción del Vehículo"
        'LabelControl3
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.Location = New System.Drawing.Point(480, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl3.TabIndex = 1723
        Me.LabelControl3.Text = "Fin Seguro"
        'deFechaUltRevCV
        Me.deFechaUltRevCV.EditValue = Nothing
        Me.deFechaUltRevCV.Location = New System.Drawing.Point(372, 124)
        Me.deFechaUltRevCV.Name = "deFechaUltRevCV"
        Me.deFechaUltRevCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFechaUltRevCV.Properties.Appearance.Options.UseFont = True
        Me.deFechaUltRevCV.Properties.AutoHeight = False
        Me.deFechaUltRevCV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaUltRevCV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaUltRevCV.Size = New System.Drawing.Size(100, 23)
        Me.deFechaUltRevCV.TabIndex = 7
        Me.deFechaUltRevCV.Tag = "fecFechaUltRev"
        Me.deFechaUltRevCV.ToolTipTitle = "Última Revisión"
        'LabelControl2
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.Location = New System.Drawing.Point(373, 108)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl2.TabIndex = 1721
        Me.LabelControl2.Text = "Ultima Revisión"
        'deFechaDesSegCV
        Me.deFechaDesSegCV.EditValue = Nothing
        Me.deFechaDesSegCV.Location = New System.Drawing.Point(372, 81)
        Me.deFechaDesSegCV.Name = "deFechaDesSegCV"
        Me.deFechaDesSegCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFechaDesSegCV.Properties.Appearance.Options.UseFont = True
        Me.deFechaDesSegCV.Properties.AutoHeight = False
        Me.deFechaDesSegCV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaDesSegCV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaDesSegCV.Size = New System.Drawing.Size(100, 23)
        Me.deFechaDesSegCV.TabIndex = 5
        Me.deFechaDesSegCV.Tag = "fecFechaDesSeg"
        Me.deFechaDesSegCV.ToolTipTitle = "Inicio Seguro"
        'dtProximaRev
        Me.dtProximaRev.EditValue = Nothing
        Me.dtProximaRev.Location = New System.Drawing.Point(371, 167)
        Me.dtProximaRev.Name = "dtProximaRev"
        Me.dtProximaRev.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtProximaRev.Properties.Appearance.Options.UseFont = True
        Me.dtProximaRev.Properties.AutoHeight = False
        Me.dtProximaRev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtProximaRev.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtProximaRev.Size = New System.Drawing.Size(100, 23)
        Me.dtProximaRev.TabIndex = 8
        Me.dtProximaRev.Tag = "fecProximaRev"
        Me.dtProximaRev.ToolTipTitle = "Próxima Revisión"
        'memNotasCV
        Me.memNotasCV.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.memNotasCV.Location = New System.Drawing.Point(1375, 23)
        Me.memNotasCV.Name = "memNotasCV"
        Me.memNotasCV.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.memNotasCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotasCV.Properties.Appearance.Options.UseFont = True
        Me.memNotasCV.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.memNotasCV.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasCV.Size = New System.Drawing.Size(251, 212)
        Me.memNotasCV.TabIndex = 12
        Me.memNotasCV.Tag = "strNotas"
        Me.memNotasCV.ToolTipTitle = "Notas"
        'picFoto
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.EditValue = CType(resources.GetObject("picFoto.EditValue"), Object)
        Me.picFoto.Location = New System.Drawing.Point(24, 23)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(326, 212)
        Me.picFoto.TabIndex = 1718
        Me.picFoto.Tag = "imgFoto"
        'cboTipoCV
        Me.cboTipoCV.EnterMoveNextControl = True
        Me.cboTipoCV.Location = New System.Drawing.Point(744, 38)
        Me.cboTipoCV.Name = "cboTipoCV"
        Me.cboTipoCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoCV.Properties.Appearance.Options.UseFont = True
        Me.cboTipoCV.Properties.AutoHeight = False
        Me.cboTipoCV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoCV.Size = New System.Drawing.Size(100, 23)
        Me.cboTipoCV.TabIndex = 3
        Me.cboTipoCV.Tag = "strTipoCV"
        Me.cboTipoCV.ToolTipTitle = "Tipo"
        'menDatosGpsCV
        Me.menDatosGpsCV.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.menDatosGpsCV.Location = New System.Drawing.Point(1096, 23)
        Me.menDatosGpsCV.Name = "menDatosGpsCV"
        Me.menDatosGpsCV.Properties.AdvancedModeOptions.Label = "Datos GPS:"
        Me.menDatosGpsCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menDatosGpsCV.Properties.Appearance.Options.UseFont = True
        Me.menDatosGpsCV.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.menDatosGpsCV.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.menDatosGpsCV.Size = New System.Drawing.Size(251, 212)
        Me.menDatosGpsCV.TabIndex = 11
        Me.menDatosGpsCV.Tag = "strDatosGPS"
        Me.menDatosGpsCV.ToolTipTitle = "Datos GPS"
        'txtEncargadoCV
        Me.txtEncargadoCV.EditValue = ""
        Me.txtEncargadoCV.EnterMoveNextControl = True
        Me.txtEncargadoCV.Location = New System.Drawing.Point(744, 169)
        Me.txtEncargadoCV.Name = "txtEncargadoCV"
        Me.txtEncargadoCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEncargadoCV.Properties.Appearance.Options.UseFont = True
        Me.txtEncargadoCV.Properties.AutoHeight = False
        Me.txtEncargadoCV.Size = New System.Drawing.Size(198, 23)
        Me.txtEncargadoCV.TabIndex = 10
        Me.txtEncargadoCV.Tag = "strEncargado"
        Me.txtEncargadoCV.ToolTipTitle = "Encargado"
        'LabelControl136
        Me.LabelControl136.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl136.Appearance.Options.UseFont = True
        Me.LabelControl136.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl136.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl136.Location = New System.Drawing.Point(586, 23)
        Me.LabelControl136.Name = "LabelControl136"
        Me.LabelControl136.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl136.TabIndex = 364
        Me.LabelControl136.Text = "Matrícula"
        'LabelControl132
        Me.LabelControl132.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl132.Appearance.Options.UseFont = True
        Me.LabelControl132.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl132.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl132.Location = New System.Drawing.Point(746, 153)
        Me.LabelControl132.Name = "LabelControl132"
        Me.LabelControl132.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl132.TabIndex = 366
        Me.LabelControl132.Text = "Encargado"
        'txtPmaCV
        Me.txtPmaCV.EditValue = ""
        Me.txtPmaCV.EnterMoveNextControl = True
        Me.txtPmaCV.Location = New System.Drawing.Point(865, 38)
        Me.txtPmaCV.Name = "txtPmaCV"
        Me.txtPmaCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPmaCV.Properties.Appearance.Options.UseFont = True
        Me.txtPmaCV.Properties.AutoHeight = False
        Me.txtPmaCV.Size = New System.Drawing.Size(77, 23)
        Me.txtPmaCV.TabIndex = 4
        Me.txtPmaCV.Tag = "strPMA"
        Me.txtPmaCV.ToolTipTitle = "P.M.A."
        'LabelControl143
        Me.LabelControl143.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl143.Appearance.Options.UseFont = True
        Me.LabelControl143.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl143.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl143.Location = New System.Drawing.Point(746, 23)
        Me.LabelControl143.Name = "LabelControl143"
        Me.LabelControl143.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl143.TabIndex = 1714
        Me.LabelControl143.Text = "Tipo"
        'LabelControl142
        Me.LabelControl142.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl142.Appearance.Options.UseFont = True
        Me.LabelControl142.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl142.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl142.Location = New System.Drawing.Point(867, 23)
        Me.LabelControl142.Name = "LabelControl142"
        Me.LabelControl142.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl142.TabIndex = 1711
        Me.LabelControl142.Text = "P.M.A."
        'LabelControl141
        Me.LabelControl141.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl141.Appearance.Options.UseFont = True
        Me.LabelControl141.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl141.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl141.Location = New System.Drawing.Point(746, 65)
        Me.LabelControl141.Name = "LabelControl141"
        Me.LabelControl141.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl141.TabIndex = 1710
        Me.LabelControl141.Text = "Nº Bastidor"
        'txtBastidorCV
        Me.txtBastidorCV.EditValue = ""
        Me.txtBastidorCV.EnterMoveNextControl = True
        Me.txtBastidorCV.Location = New System.Drawing.Point(744, 81)
        Me.txtBastidorCV.Name = "txtBastidorCV"
        Me.txtBastidorCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBastidorCV.Properties.Appearance.Options.UseFont = True
        Me.txtBastidorCV.Properties.AutoHeight = False
        Me.txtBastidorCV.Size = New System.Drawing.Size(198, 23)
        Me.txtBastidorCV.TabIndex = 14
        Me.txtBastidorCV.Tag = "strBastidor"
        Me.txtBastidorCV.ToolTipTitle = "Nº Bastidor"
        'txtMarcaCV
        Me.txtMarcaCV.EditValue = ""
        Me.txtMarcaCV.EnterMoveNextControl = True
        Me.txtMarcaCV.Location = New System.Drawing.Point(371, 38)
        Me.txtMarcaCV.Name = "txtMarcaCV"
        Me.txtMarcaCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaCV.Properties.Appearance.Options.UseFont = True
        Me.txtMarcaCV.Properties.AutoHeight = False
        Me.txtMarcaCV.Size = New System.Drawing.Size(100, 23)
        Me.txtMarcaCV.TabIndex = 0
        Me.txtMarcaCV.Tag = "strMarca"
        Me.txtMarcaCV.ToolTipTitle = "Marca"
        'txtModeloCV
        Me.txtModeloCV.EditValue = ""
        Me.txtModeloCV.EnterMoveNextControl = True
        Me.txtModeloCV.Location = New System.Drawing.Point(477, 38)
        Me.txtModeloCV.Name = "txtModeloCV"
        Me.txtModeloCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloCV.Properties.Appearance.Options.UseFont = True
        Me.txtModeloCV.Properties.AutoHeight = False
        Me.txtModeloCV.Size = New System.Drawing.Size(100, 23)
        Me.txtModeloCV.TabIndex = 1
        Me.txtModeloCV.Tag = "strModelo"
        Me.txtModeloCV.ToolTipTitle = "Modelo"
        'LabelControl131
        Me.LabelControl131.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl131.Appearance.Options.UseFont = True
        Me.LabelControl131.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl131.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl131.Location = New System.Drawing.Point(374, 23)
        Me.LabelControl131.Name = "LabelControl131"
        Me.LabelControl131.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl131.TabIndex = 1297
        Me.LabelControl131.Text = "Marca"
        'LabelControl134
        Me.LabelControl134.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl134.Appearance.Options.UseFont = True
        Me.LabelControl134.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl134.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl134.Location = New System.Drawing.Point(480, 23)
        Me.LabelControl134.Name = "LabelControl134"
        Me.LabelControl134.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl134.TabIndex = 1299
        Me.LabelControl134.Text = "Modelo"
        'deFechaItvCV
        Me.deFechaItvCV.EditValue = Nothing
        Me.deFechaItvCV.Location = New System.Drawing.Point(372, 210)
        Me.deFechaItvCV.Name = "deFechaItvCV"
        Me.deFechaItvCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFechaItvCV.Properties.Appearance.Options.UseFont = True
        Me.deFechaItvCV.Properties.AutoHeight = False
        Me.deFechaItvCV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaItvCV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaItvCV.Size = New System.Drawing.Size(100, 23)
        Me.deFechaItvCV.TabIndex = 9
        Me.deFechaItvCV.Tag = "fecFechaITV"
        Me.deFechaItvCV.ToolTipTitle = "Proxima I.T.V."
        'txtMatriculaCV
        Me.txtMatriculaCV.EditValue = ""
        Me.txtMatriculaCV.EnterMoveNextControl = True
        Me.txtMatriculaCV.Location = New System.Drawing.Point(583, 38)
        Me.txtMatriculaCV.Name = "txtMatriculaCV"
        Me.txtMatriculaCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatriculaCV.Properties.Appearance.Options.UseFont = True
        Me.txtMatriculaCV.Properties.AutoHeight = False
        Me.txtMatriculaCV.Size = New System.Drawing.Size(100, 23)
        Me.txtMatriculaCV.TabIndex = 2
        Me.txtMatriculaCV.Tag = "strMatricula"
        Me.txtMatriculaCV.ToolTipTitle = "Matrícula"
        'LabelControl139
        Me.LabelControl139.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl139.Appearance.Options.UseFont = True
        Me.LabelControl139.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl139.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl139.Location = New System.Drawing.Point(373, 65)
        Me.LabelControl139.Name = "LabelControl139"
        Me.LabelControl139.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl139.TabIndex = 1706
        Me.LabelControl139.Text = "Inicio Seguro"
        'LabelControl135
        Me.LabelControl135.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl135.Appearance.Options.UseFont = True
        Me.LabelControl135.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl135.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl135.Location = New System.Drawing.Point(374, 194)
        Me.LabelControl135.Name = "LabelControl135"
        Me.LabelControl135.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl135.TabIndex = 371
        Me.LabelControl135.Text = "Próxima I.T.V."
        'deFechaHasSegCV
        Me.deFechaHasSegCV.EditValue = Nothing
        Me.deFechaHasSegCV.Location = New System.Drawing.Point(478, 81)
        Me.deFechaHasSegCV.Name = "deFechaHasSegCV"
        Me.deFechaHasSegCV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFechaHasSegCV.Properties.Appearance.Options.UseFont = True
        Me.deFechaHasSegCV.Properties.AutoHeight = False
        Me.deFechaHasSegCV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaHasSegCV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFechaHasSegCV.Size = New System.Drawing.Size(100, 23)
        Me.deFechaHasSegCV.TabIndex = 6
        Me.deFechaHasSegCV.Tag = "fecFechaHasSeg"
        Me.deFechaHasSegCV.ToolTipTitle = "Finalización Seguro"
        'LabelControl140
        Me.LabelControl140.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl140.Appearance.Options.UseFont = True
        Me.LabelControl140.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl140.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl140.Location = New System.Drawing.Point(372, 151)
        Me.LabelControl140.Name = "LabelControl140"
        Me.LabelControl140.Size = New System.Drawing.Size(91, 15)
        Me.LabelControl140.TabIndex = 1708
        Me.LabelControl140.Text = "Próxima Revisión"
        'PanelControl6
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl17)
        Me.PanelControl6.Controls.Add(Me.LabelControl38)
        Me.PanelControl6.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl6.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl6.Controls.Add(Me.LabelControl7)
        Me.PanelControl6.Controls.Add(Me.LabelControl8)
        Me.PanelControl6.Controls.Add(Me.txtIdCV)
        Me.PanelControl6.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1699, 83)
        Me.PanelControl6.TabIndex = 1703
        'LabelControl17
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(1545, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(102, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "VEHÍCULOS"
        'LabelControl38
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1699, 6)
        Me.LabelControl38.TabIndex = 1789
        'cmdRegAnterior
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1509, 12)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1787
        'cmdRegSiguiente
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1653, 12)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1788
        'LabelControl7
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1699, 1)
        Me.LabelControl7.TabIndex = 1698
        Me.LabelControl7.Tag = ""
        'LabelControl8
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl8.TabIndex = 1394
        'txtIdCV
        Me.txtIdCV.EditValue = ""
        Me.txtIdCV.EnterMoveNextControl = True
        Me.txtIdCV.Location = New System.Drawing.Point(1431, 48)
        Me.txtIdCV.Name = "txtIdCV"
        Me.txtIdCV.Properties.AccessibleName = "Entero"
        Me.txtIdCV.Properties.AutoHeight = False
        Me.txtIdCV.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdCV.Size = New System.Drawing.Size(35, 23)
        Me.txtIdCV.TabIndex = 0
        Me.txtIdCV.Tag = "numId"
        Me.txtIdCV.ToolTipTitle = "Código"
        Me.txtIdCV.Visible = False
        'CtlBusquedas1
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1699, 931)
        Me.CtlBusquedas1.TabIndex = 0
        'NavigationPage8
        Me.NavigationPage8.Caption = "NavigationPage8"
        Me.NavigationPage8.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(1699, 931)
        'NavigationMAIN
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage8)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage10)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage8, Me.NavigationPage10})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage8
        Me.NavigationMAIN.Size = New System.Drawing.Size(1699, 931)
        Me.NavigationMAIN.TabIndex = 1638
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        'CtlBarraMto
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(156, 946)
        Me.CtlBarraMto.TabIndex = 1637
        'PanelControl20
        Me.PanelControl20.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl20.Location = New System.Drawing.Point(1855, 0)
        Me.PanelControl20.Name = "PanelControl20"
        Me.PanelControl20.Size = New System.Drawing.Size(15, 931)
        Me.PanelControl20.TabIndex = 1640
        'NavigationPage9
        Me.NavigationPage9.Caption = "NavigationPage9"
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(1354, 413)
        'frmControlVehiculos
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1870, 946)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.PanelControl20)
        Me.Controls.Add(Me.PanelControl21)
        Me.Controls.Add(Me.CtlBarraMto)
        Me.Controls.Add(Me.NavigationPage9)
        Me.Name = "frmControlVehiculos"
        Me.Text = "Control Vehículos"
        CType(Me.grdDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage5.ResumeLayout(False)
        CType(Me.grdRevisiones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRevisionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtKMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecRevi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecRevi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage10.ResumeLayout(False)
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationUtilidades.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDocumentos.ResumeLayout(False)
        CType(Me.GridVtosPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtosProView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.scVtos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueVtoPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueVtoPendientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl15.ResumeLayout(False)
        CType(Me.scDocu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDocPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDocPendientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaUltRevCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaUltRevCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaDesSegCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaDesSegCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtProximaRev.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtProximaRev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotasCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menDatosGpsCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEncargadoCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPmaCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBastidorCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarcaCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModeloCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaItvCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaItvCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMatriculaCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaHasSegCV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFechaHasSegCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.txtIdCV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage8.ResumeLayout(False)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
