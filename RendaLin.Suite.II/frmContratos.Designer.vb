Partial Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContratos))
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
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelBuscarContratos = New DevExpress.XtraEditors.PanelControl()
        Me.grdContratos = New DevExpress.XtraGrid.GridControl()
        Me.grdContratosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdContratosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEditar1 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelAltasPartidas = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbAceptarPartida = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPartida = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaP = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBaseImpP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaInicioP = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaFinP = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelBuscarPartidas = New DevExpress.XtraEditors.PanelControl()
        Me.grdPartidas = New DevExpress.XtraGrid.GridControl()
        Me.grdPartidasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPartidasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBuscarP = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEditar2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelAltasContratos = New DevExpress.XtraEditors.PanelControl()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbAceptarContrato = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContrato = New DevExpress.XtraEditors.TextEdit()
        Me.txtIva = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotal = New DevExpress.XtraEditors.TextEdit()
        Me.lblRE = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBaseImp = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFechaDevol = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.lblFechaInicio = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelFacturas = New DevExpress.XtraEditors.PanelControl()
        Me.grdFacturas = New DevExpress.XtraGrid.GridControl()
        Me.grdFacturasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacturasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBuscarF = New DevExpress.XtraEditors.SearchControl()
        Me.TabPane2 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabContratos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlContratos1 = New ctlContratos()
        Me.TabAltas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelBuscarContratos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscarContratos.SuspendLayout()
        CType(Me.grdContratos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdContratosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAltasPartidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltasPartidas.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImpP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicioP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicioP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFinP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFinP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.PanelBuscarPartidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscarPartidas.SuspendLayout()
        CType(Me.grdPartidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPartidasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.CtlBuscarP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAltasContratos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltasContratos.SuspendLayout()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFacturas.SuspendLayout()
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacturasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.CtlBuscarF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane2.SuspendLayout()
        Me.TabContratos.SuspendLayout()
        Me.TabAltas.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.PanelBuscarContratos)
        Me.PanelControl1.Controls.Add(Me.PanelAltasPartidas)
        Me.PanelControl1.Controls.Add(Me.PanelControl8)
        Me.PanelControl1.Controls.Add(Me.PanelAltasContratos)
        Me.PanelControl1.Controls.Add(Me.PanelControl5)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(818, 820)
        Me.PanelControl1.TabIndex = 1724
        '
        'PanelBuscarContratos
        '
        Me.PanelBuscarContratos.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelBuscarContratos.Appearance.Options.UseBackColor = True
        Me.PanelBuscarContratos.Controls.Add(Me.grdContratos)
        Me.PanelBuscarContratos.Controls.Add(Me.PanelControl2)
        Me.PanelBuscarContratos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBuscarContratos.Location = New System.Drawing.Point(2, 154)
        Me.PanelBuscarContratos.Name = "PanelBuscarContratos"
        Me.PanelBuscarContratos.Size = New System.Drawing.Size(814, 269)
        Me.PanelBuscarContratos.TabIndex = 1727
        Me.PanelBuscarContratos.Visible = False
        '
        'grdContratos
        '
        Me.grdContratos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdContratos.Location = New System.Drawing.Point(2, 42)
        Me.grdContratos.MainView = Me.grdContratosView
        Me.grdContratos.Name = "grdContratos"
        Me.grdContratos.Size = New System.Drawing.Size(810, 225)
        Me.grdContratos.TabIndex = 1726
        Me.grdContratos.UseEmbeddedNavigator = True
        Me.grdContratos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdContratosView})
        '
        'grdContratosView
        '
        Me.grdContratosView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdContratosView.Appearance.Preview.Image = CType(resources.GetObject("grdContratosView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdContratosView.Appearance.Preview.Options.UseImage = True
        Me.grdContratosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdContratosBand})
        Me.grdContratosView.GridControl = Me.grdContratos
        Me.grdContratosView.Name = "grdContratosView"
        Me.grdContratosView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdContratosView.OptionsFind.FindDelay = 100
        Me.grdContratosView.OptionsView.ShowGroupPanel = False
        '
        'grdContratosBand
        '
        Me.grdContratosBand.Name = "grdContratosBand"
        Me.grdContratosBand.VisibleIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ctlBuscar)
        Me.PanelControl2.Controls.Add(Me.TileNavPane3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(810, 40)
        Me.PanelControl2.TabIndex = 1727
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdContratos
        Me.ctlBuscar.Location = New System.Drawing.Point(26, 8)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado" &
    " Original"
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
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.grdContratos
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'TileNavPane3
        '
        Me.TileNavPane3.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane3.Buttons.Add(Me.nbEditar1)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory4"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(612, 8)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(154, 26)
        Me.TileNavPane3.TabIndex = 1589
        '
        'nbEditar1
        '
        Me.nbEditar1.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbEditar1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar1.Appearance.Options.UseFont = True
        Me.nbEditar1.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar1.AppearanceDisabled.Options.UseFont = True
        Me.nbEditar1.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar1.AppearanceHovered.Options.UseFont = True
        Me.nbEditar1.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar1.AppearanceSelected.Options.UseFont = True
        Me.nbEditar1.Caption = "Editar Rejilla"
        Me.nbEditar1.ImageOptions.SvgImage = CType(resources.GetObject("nbEditar1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEditar1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEditar1.Name = "nbEditar1"
        '
        'PanelAltasPartidas
        '
        Me.PanelAltasPartidas.Controls.Add(Me.TileNavPane1)
        Me.PanelAltasPartidas.Controls.Add(Me.LabelControl3)
        Me.PanelAltasPartidas.Controls.Add(Me.txtPartida)
        Me.PanelAltasPartidas.Controls.Add(Me.txtIvaP)
        Me.PanelAltasPartidas.Controls.Add(Me.txtTotalP)
        Me.PanelAltasPartidas.Controls.Add(Me.LabelControl4)
        Me.PanelAltasPartidas.Controls.Add(Me.LabelControl5)
        Me.PanelAltasPartidas.Controls.Add(Me.txtBaseImpP)
        Me.PanelAltasPartidas.Controls.Add(Me.LabelControl6)
        Me.PanelAltasPartidas.Controls.Add(Me.LabelControl7)
        Me.PanelAltasPartidas.Controls.Add(Me.dtFechaInicioP)
        Me.PanelAltasPartidas.Controls.Add(Me.dtFechaFinP)
        Me.PanelAltasPartidas.Controls.Add(Me.LabelControl8)
        Me.PanelAltasPartidas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAltasPartidas.Location = New System.Drawing.Point(2, 423)
        Me.PanelAltasPartidas.Name = "PanelAltasPartidas"
        Me.PanelAltasPartidas.Size = New System.Drawing.Size(814, 102)
        Me.PanelAltasPartidas.TabIndex = 1737
        Me.PanelAltasPartidas.Visible = False
        '
        'TileNavPane1
        '
        Me.TileNavPane1.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane1.Buttons.Add(Me.nbAceptarPartida)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(493, 28)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(183, 62)
        Me.TileNavPane1.TabIndex = 1587
        '
        'nbAceptarPartida
        '
        Me.nbAceptarPartida.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAceptarPartida.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarPartida.Appearance.Options.UseFont = True
        Me.nbAceptarPartida.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarPartida.AppearanceDisabled.Options.UseFont = True
        Me.nbAceptarPartida.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarPartida.AppearanceHovered.Options.UseFont = True
        Me.nbAceptarPartida.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarPartida.AppearanceSelected.Options.UseFont = True
        Me.nbAceptarPartida.Caption = "Aceptar Partída"
        Me.nbAceptarPartida.ImageOptions.SvgImage = CType(resources.GetObject("nbAceptarPartida.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAceptarPartida.Name = "nbAceptarPartida"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(24, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl3.TabIndex = 1367
        Me.LabelControl3.Text = "Partída / Lote"
        '
        'txtPartida
        '
        Me.txtPartida.EditValue = ""
        Me.txtPartida.EnterMoveNextControl = True
        Me.txtPartida.Location = New System.Drawing.Point(24, 25)
        Me.txtPartida.Name = "txtPartida"
        Me.txtPartida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartida.Properties.Appearance.Options.UseFont = True
        Me.txtPartida.Properties.AutoHeight = False
        Me.txtPartida.Properties.UseReadOnlyAppearance = False
        Me.txtPartida.Size = New System.Drawing.Size(432, 23)
        Me.txtPartida.TabIndex = 6
        Me.txtPartida.Tag = ""
        '
        'txtIvaP
        '
        Me.txtIvaP.EditValue = ""
        Me.txtIvaP.Enabled = False
        Me.txtIvaP.EnterMoveNextControl = True
        Me.txtIvaP.Location = New System.Drawing.Point(286, 72)
        Me.txtIvaP.Name = "txtIvaP"
        Me.txtIvaP.Properties.AccessibleName = "Importe"
        Me.txtIvaP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaP.Properties.Appearance.Options.UseFont = True
        Me.txtIvaP.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIvaP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIvaP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtIvaP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtIvaP.Properties.AutoHeight = False
        Me.txtIvaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIvaP.Properties.NullText = "0"
        Me.txtIvaP.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaP.TabIndex = 10
        Me.txtIvaP.Tag = ""
        '
        'txtTotalP
        '
        Me.txtTotalP.EditValue = ""
        Me.txtTotalP.Enabled = False
        Me.txtTotalP.Location = New System.Drawing.Point(374, 72)
        Me.txtTotalP.Name = "txtTotalP"
        Me.txtTotalP.Properties.AccessibleName = "Importe"
        Me.txtTotalP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalP.Properties.Appearance.Options.UseFont = True
        Me.txtTotalP.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtTotalP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTotalP.Properties.AutoHeight = False
        Me.txtTotalP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalP.Properties.NullText = "0"
        Me.txtTotalP.Size = New System.Drawing.Size(82, 23)
        Me.txtTotalP.TabIndex = 11
        Me.txtTotalP.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(391, 53)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl4.TabIndex = 1363
        Me.LabelControl4.Text = "Importe Total"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(298, 53)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl5.TabIndex = 1362
        Me.LabelControl5.Text = "Importe I.V.A."
        '
        'txtBaseImpP
        '
        Me.txtBaseImpP.EditValue = ""
        Me.txtBaseImpP.EnterMoveNextControl = True
        Me.txtBaseImpP.Location = New System.Drawing.Point(198, 72)
        Me.txtBaseImpP.Name = "txtBaseImpP"
        Me.txtBaseImpP.Properties.AccessibleName = "Importe"
        Me.txtBaseImpP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseImpP.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImpP.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImpP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImpP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtBaseImpP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtBaseImpP.Properties.AutoHeight = False
        Me.txtBaseImpP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImpP.Properties.NullText = "0"
        Me.txtBaseImpP.Size = New System.Drawing.Size(82, 23)
        Me.txtBaseImpP.TabIndex = 9
        Me.txtBaseImpP.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(208, 53)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl6.TabIndex = 1361
        Me.LabelControl6.Text = "Base Imponible"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(111, 53)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl7.TabIndex = 1357
        Me.LabelControl7.Text = "Fecha Fin"
        '
        'dtFechaInicioP
        '
        Me.dtFechaInicioP.EditValue = ""
        Me.dtFechaInicioP.EnterMoveNextControl = True
        Me.dtFechaInicioP.Location = New System.Drawing.Point(24, 72)
        Me.dtFechaInicioP.Name = "dtFechaInicioP"
        Me.dtFechaInicioP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicioP.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicioP.Properties.AutoHeight = False
        Me.dtFechaInicioP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicioP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicioP.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicioP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicioP.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicioP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicioP.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicioP.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicioP.Size = New System.Drawing.Size(84, 23)
        Me.dtFechaInicioP.TabIndex = 7
        Me.dtFechaInicioP.Tag = ""
        '
        'dtFechaFinP
        '
        Me.dtFechaFinP.EditValue = ""
        Me.dtFechaFinP.EnterMoveNextControl = True
        Me.dtFechaFinP.Location = New System.Drawing.Point(111, 72)
        Me.dtFechaFinP.Name = "dtFechaFinP"
        Me.dtFechaFinP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFinP.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFinP.Properties.AutoHeight = False
        Me.dtFechaFinP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFinP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFinP.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFinP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFinP.Properties.EditFormat.FormatString = ""
        Me.dtFechaFinP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFinP.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFinP.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFinP.Size = New System.Drawing.Size(84, 23)
        Me.dtFechaFinP.TabIndex = 8
        Me.dtFechaFinP.Tag = ""
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(24, 53)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl8.TabIndex = 1356
        Me.LabelControl8.Text = "Fecha Inicio"
        '
        'PanelControl8
        '
        Me.PanelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl8.Appearance.Options.UseBackColor = True
        Me.PanelControl8.Controls.Add(Me.PanelBuscarPartidas)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl8.Location = New System.Drawing.Point(2, 525)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(814, 293)
        Me.PanelControl8.TabIndex = 1736
        '
        'PanelBuscarPartidas
        '
        Me.PanelBuscarPartidas.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelBuscarPartidas.Appearance.Options.UseBackColor = True
        Me.PanelBuscarPartidas.Controls.Add(Me.grdPartidas)
        Me.PanelBuscarPartidas.Controls.Add(Me.PanelControl4)
        Me.PanelBuscarPartidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBuscarPartidas.Location = New System.Drawing.Point(2, 2)
        Me.PanelBuscarPartidas.Name = "PanelBuscarPartidas"
        Me.PanelBuscarPartidas.Size = New System.Drawing.Size(810, 289)
        Me.PanelBuscarPartidas.TabIndex = 1728
        Me.PanelBuscarPartidas.Visible = False
        '
        'grdPartidas
        '
        Me.grdPartidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPartidas.Location = New System.Drawing.Point(2, 42)
        Me.grdPartidas.MainView = Me.grdPartidasView
        Me.grdPartidas.Name = "grdPartidas"
        Me.grdPartidas.Size = New System.Drawing.Size(806, 245)
        Me.grdPartidas.TabIndex = 1727
        Me.grdPartidas.UseEmbeddedNavigator = True
        Me.grdPartidas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPartidasView})
        '
        'grdPartidasView
        '
        Me.grdPartidasView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdPartidasView.Appearance.Preview.Image = CType(resources.GetObject("grdPartidasView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdPartidasView.Appearance.Preview.Options.UseImage = True
        Me.grdPartidasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPartidasBand})
        Me.grdPartidasView.GridControl = Me.grdPartidas
        Me.grdPartidasView.Name = "grdPartidasView"
        Me.grdPartidasView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdPartidasView.OptionsFind.FindDelay = 100
        Me.grdPartidasView.OptionsView.ShowGroupPanel = False
        '
        'grdPartidasBand
        '
        Me.grdPartidasBand.Name = "grdPartidasBand"
        Me.grdPartidasBand.VisibleIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.CtlBuscarP)
        Me.PanelControl4.Controls.Add(Me.TileNavPane2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(806, 40)
        Me.PanelControl4.TabIndex = 1728
        '
        'CtlBuscarP
        '
        Me.CtlBuscarP.Client = Me.grdPartidas
        Me.CtlBuscarP.Location = New System.Drawing.Point(24, 9)
        Me.CtlBuscarP.Name = "CtlBuscarP"
        Me.CtlBuscarP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlBuscarP.Properties.Appearance.Options.UseFont = True
        Me.CtlBuscarP.Properties.AutoHeight = False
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
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado" &
    " Original"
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
        Me.CtlBuscarP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CtlBuscarP.Properties.Client = Me.grdPartidas
        Me.CtlBuscarP.Properties.FindDelay = 100
        Me.CtlBuscarP.Properties.NullValuePrompt = "Buscar..."
        Me.CtlBuscarP.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
        Me.CtlBuscarP.Properties.ShowSearchButton = False
        Me.CtlBuscarP.Size = New System.Drawing.Size(260, 26)
        Me.CtlBuscarP.TabIndex = 2243
        '
        'TileNavPane2
        '
        Me.TileNavPane2.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane2.Buttons.Add(Me.nbEditar2)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(610, 9)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(154, 26)
        Me.TileNavPane2.TabIndex = 1588
        '
        'nbEditar2
        '
        Me.nbEditar2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbEditar2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar2.Appearance.Options.UseFont = True
        Me.nbEditar2.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar2.AppearanceDisabled.Options.UseFont = True
        Me.nbEditar2.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar2.AppearanceHovered.Options.UseFont = True
        Me.nbEditar2.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEditar2.AppearanceSelected.Options.UseFont = True
        Me.nbEditar2.Caption = "Editar Rejilla"
        Me.nbEditar2.ImageOptions.SvgImage = CType(resources.GetObject("nbEditar2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEditar2.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEditar2.Name = "nbEditar2"
        '
        'PanelAltasContratos
        '
        Me.PanelAltasContratos.Controls.Add(Me.tnpBarra)
        Me.PanelAltasContratos.Controls.Add(Me.LabelControl2)
        Me.PanelAltasContratos.Controls.Add(Me.txtContrato)
        Me.PanelAltasContratos.Controls.Add(Me.txtIva)
        Me.PanelAltasContratos.Controls.Add(Me.txtTotal)
        Me.PanelAltasContratos.Controls.Add(Me.lblRE)
        Me.PanelAltasContratos.Controls.Add(Me.LabelControl21)
        Me.PanelAltasContratos.Controls.Add(Me.txtBaseImp)
        Me.PanelAltasContratos.Controls.Add(Me.LabelControl22)
        Me.PanelAltasContratos.Controls.Add(Me.lblFechaDevol)
        Me.PanelAltasContratos.Controls.Add(Me.dtFechaInicio)
        Me.PanelAltasContratos.Controls.Add(Me.dtFechaFin)
        Me.PanelAltasContratos.Controls.Add(Me.lblFechaInicio)
        Me.PanelAltasContratos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAltasContratos.Location = New System.Drawing.Point(2, 52)
        Me.PanelAltasContratos.Name = "PanelAltasContratos"
        Me.PanelAltasContratos.Size = New System.Drawing.Size(814, 102)
        Me.PanelAltasContratos.TabIndex = 1728
        Me.PanelAltasContratos.Visible = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbAceptarContrato)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(493, 28)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(183, 62)
        Me.tnpBarra.TabIndex = 1586
        '
        'nbAceptarContrato
        '
        Me.nbAceptarContrato.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAceptarContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarContrato.Appearance.Options.UseFont = True
        Me.nbAceptarContrato.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarContrato.AppearanceDisabled.Options.UseFont = True
        Me.nbAceptarContrato.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarContrato.AppearanceHovered.Options.UseFont = True
        Me.nbAceptarContrato.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAceptarContrato.AppearanceSelected.Options.UseFont = True
        Me.nbAceptarContrato.Caption = "Aceptar Contrato"
        Me.nbAceptarContrato.ImageOptions.SvgImage = CType(resources.GetObject("nbAceptarContrato.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAceptarContrato.Name = "nbAceptarContrato"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(24, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl2.TabIndex = 1367
        Me.LabelControl2.Text = "Contrato"
        '
        'txtContrato
        '
        Me.txtContrato.EditValue = ""
        Me.txtContrato.EnterMoveNextControl = True
        Me.txtContrato.Location = New System.Drawing.Point(24, 25)
        Me.txtContrato.Name = "txtContrato"
        Me.txtContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContrato.Properties.Appearance.Options.UseFont = True
        Me.txtContrato.Properties.AutoHeight = False
        Me.txtContrato.Properties.UseReadOnlyAppearance = False
        Me.txtContrato.Size = New System.Drawing.Size(432, 23)
        Me.txtContrato.TabIndex = 1
        Me.txtContrato.Tag = ""
        '
        'txtIva
        '
        Me.txtIva.EditValue = ""
        Me.txtIva.Enabled = False
        Me.txtIva.EnterMoveNextControl = True
        Me.txtIva.Location = New System.Drawing.Point(286, 70)
        Me.txtIva.Name = "txtIva"
        Me.txtIva.Properties.AccessibleName = "Importe"
        Me.txtIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIva.Properties.Appearance.Options.UseFont = True
        Me.txtIva.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtIva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtIva.Properties.AutoHeight = False
        Me.txtIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIva.Properties.NullText = "0"
        Me.txtIva.Size = New System.Drawing.Size(82, 23)
        Me.txtIva.TabIndex = 5
        Me.txtIva.Tag = ""
        '
        'txtTotal
        '
        Me.txtTotal.EditValue = ""
        Me.txtTotal.Enabled = False
        Me.txtTotal.Location = New System.Drawing.Point(374, 70)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.AccessibleName = "Importe"
        Me.txtTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Properties.Appearance.Options.UseFont = True
        Me.txtTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtTotal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTotal.Properties.AutoHeight = False
        Me.txtTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotal.Properties.NullText = "0"
        Me.txtTotal.Size = New System.Drawing.Size(82, 23)
        Me.txtTotal.TabIndex = 6
        Me.txtTotal.Tag = ""
        '
        'lblRE
        '
        Me.lblRE.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRE.Appearance.Options.UseFont = True
        Me.lblRE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRE.Location = New System.Drawing.Point(391, 51)
        Me.lblRE.Name = "lblRE"
        Me.lblRE.Size = New System.Drawing.Size(71, 15)
        Me.lblRE.TabIndex = 1363
        Me.lblRE.Text = "Importe Total"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(298, 51)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl21.TabIndex = 1362
        Me.LabelControl21.Text = "Importe I.V.A."
        '
        'txtBaseImp
        '
        Me.txtBaseImp.EditValue = ""
        Me.txtBaseImp.EnterMoveNextControl = True
        Me.txtBaseImp.Location = New System.Drawing.Point(198, 70)
        Me.txtBaseImp.Name = "txtBaseImp"
        Me.txtBaseImp.Properties.AccessibleName = "Importe"
        Me.txtBaseImp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseImp.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtBaseImp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtBaseImp.Properties.AutoHeight = False
        Me.txtBaseImp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImp.Properties.NullText = "0"
        Me.txtBaseImp.Size = New System.Drawing.Size(82, 23)
        Me.txtBaseImp.TabIndex = 4
        Me.txtBaseImp.Tag = ""
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(208, 51)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl22.TabIndex = 1361
        Me.LabelControl22.Text = "Base Imponible"
        '
        'lblFechaDevol
        '
        Me.lblFechaDevol.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaDevol.Appearance.Options.UseFont = True
        Me.lblFechaDevol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFechaDevol.Location = New System.Drawing.Point(111, 51)
        Me.lblFechaDevol.Name = "lblFechaDevol"
        Me.lblFechaDevol.Size = New System.Drawing.Size(50, 15)
        Me.lblFechaDevol.TabIndex = 1357
        Me.lblFechaDevol.Text = "Fecha Fin"
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(24, 70)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 23)
        Me.dtFechaInicio.TabIndex = 2
        Me.dtFechaInicio.Tag = ""
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(111, 70)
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
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Size = New System.Drawing.Size(84, 23)
        Me.dtFechaFin.TabIndex = 3
        Me.dtFechaFin.Tag = ""
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaInicio.Appearance.Options.UseFont = True
        Me.lblFechaInicio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFechaInicio.Location = New System.Drawing.Point(24, 51)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(63, 15)
        Me.lblFechaInicio.TabIndex = 1356
        Me.lblFechaInicio.Text = "Fecha Inicio"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl1)
        Me.PanelControl5.Controls.Add(Me.slueNombre)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(814, 50)
        Me.PanelControl5.TabIndex = 1729
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(24, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl1.TabIndex = 1359
        Me.LabelControl1.Text = "Cliente"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = " "
        Me.slueNombre.Location = New System.Drawing.Point(24, 24)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Size = New System.Drawing.Size(432, 23)
        Me.slueNombre.TabIndex = 1339
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'PanelFacturas
        '
        Me.PanelFacturas.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelFacturas.Appearance.Options.UseBackColor = True
        Me.PanelFacturas.Controls.Add(Me.grdFacturas)
        Me.PanelFacturas.Controls.Add(Me.PanelControl6)
        Me.PanelFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFacturas.Location = New System.Drawing.Point(858, 0)
        Me.PanelFacturas.Name = "PanelFacturas"
        Me.PanelFacturas.Size = New System.Drawing.Size(1010, 820)
        Me.PanelFacturas.TabIndex = 1725
        Me.PanelFacturas.Visible = False
        '
        'grdFacturas
        '
        Me.grdFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFacturas.Location = New System.Drawing.Point(2, 71)
        Me.grdFacturas.MainView = Me.grdFacturasView
        Me.grdFacturas.Name = "grdFacturas"
        Me.grdFacturas.Size = New System.Drawing.Size(1006, 747)
        Me.grdFacturas.TabIndex = 1728
        Me.grdFacturas.UseEmbeddedNavigator = True
        Me.grdFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFacturasView})
        '
        'grdFacturasView
        '
        Me.grdFacturasView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdFacturasView.Appearance.Preview.Image = CType(resources.GetObject("grdFacturasView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdFacturasView.Appearance.Preview.Options.UseImage = True
        Me.grdFacturasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFacturasBand})
        Me.grdFacturasView.GridControl = Me.grdFacturas
        Me.grdFacturasView.Name = "grdFacturasView"
        Me.grdFacturasView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdFacturasView.OptionsFind.FindDelay = 100
        Me.grdFacturasView.OptionsView.ShowGroupPanel = False
        '
        'grdFacturasBand
        '
        Me.grdFacturasBand.Name = "grdFacturasBand"
        Me.grdFacturasBand.VisibleIndex = 0
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl10)
        Me.PanelControl6.Controls.Add(Me.CtlBuscarF)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1006, 69)
        Me.PanelControl6.TabIndex = 1729
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(27, 5)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(141, 24)
        Me.LabelControl10.TabIndex = 2245
        Me.LabelControl10.Text = "FACTURAS"
        '
        'CtlBuscarF
        '
        Me.CtlBuscarF.Client = Me.grdFacturas
        Me.CtlBuscarF.Location = New System.Drawing.Point(27, 35)
        Me.CtlBuscarF.Name = "CtlBuscarF"
        Me.CtlBuscarF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlBuscarF.Properties.Appearance.Options.UseFont = True
        Me.CtlBuscarF.Properties.AutoHeight = False
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem14.Text = "Exporta la Rejilla a Excel"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem15.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem16.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado" &
    " Original"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem17.Text = "Combina las Celdas de igual Valor"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        EditorButtonImageOptions18.Image = CType(resources.GetObject("EditorButtonImageOptions18.Image"), System.Drawing.Image)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem18.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem18.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.CtlBuscarF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CtlBuscarF.Properties.Client = Me.grdFacturas
        Me.CtlBuscarF.Properties.FindDelay = 100
        Me.CtlBuscarF.Properties.NullValuePrompt = "Buscar..."
        Me.CtlBuscarF.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
        Me.CtlBuscarF.Properties.ShowSearchButton = False
        Me.CtlBuscarF.Size = New System.Drawing.Size(260, 26)
        Me.CtlBuscarF.TabIndex = 2244
        '
        'TabPane2
        '
        Me.TabPane2.Controls.Add(Me.TabContratos)
        Me.TabPane2.Controls.Add(Me.TabAltas)
        Me.TabPane2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane2.Location = New System.Drawing.Point(0, 64)
        Me.TabPane2.Name = "TabPane2"
        Me.TabPane2.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane2.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabContratos, Me.TabAltas})
        Me.TabPane2.RegularSize = New System.Drawing.Size(1868, 875)
        Me.TabPane2.SelectedPage = Me.TabContratos
        Me.TabPane2.Size = New System.Drawing.Size(1868, 875)
        Me.TabPane2.TabIndex = 1744
        Me.TabPane2.Text = "TabPane2"
        '
        'TabContratos
        '
        Me.TabContratos.Caption = "Contratos"
        Me.TabContratos.Controls.Add(Me.CtlContratos1)
        Me.TabContratos.ImageOptions.SvgImage = CType(resources.GetObject("TabContratos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabContratos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabContratos.Name = "TabContratos"
        Me.TabContratos.Size = New System.Drawing.Size(1868, 840)
        '
        'CtlContratos1
        '
        Me.CtlContratos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlContratos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlContratos1.Name = "CtlContratos1"
        Me.CtlContratos1.Size = New System.Drawing.Size(1868, 840)
        Me.CtlContratos1.TabIndex = 0
        '
        'TabAltas
        '
        Me.TabAltas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabAltas.Appearance.Options.UseBackColor = True
        Me.TabAltas.Caption = "Crear / Modificar"
        Me.TabAltas.Controls.Add(Me.PanelFacturas)
        Me.TabAltas.Controls.Add(Me.LabelControl13)
        Me.TabAltas.Controls.Add(Me.PanelControl1)
        Me.TabAltas.Controls.Add(Me.LabelControl12)
        Me.TabAltas.Controls.Add(Me.LabelControl11)
        Me.TabAltas.ImageOptions.SvgImage = CType(resources.GetObject("TabAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabAltas.ImageOptions.SvgImageColorizationMode = DevExpress.Utils.SvgImageColorizationMode.Full
        Me.TabAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabAltas.Name = "TabAltas"
        Me.TabAltas.Size = New System.Drawing.Size(1868, 840)
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl13.Location = New System.Drawing.Point(838, 0)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(20, 820)
        Me.LabelControl13.TabIndex = 1751
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl12.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(20, 820)
        Me.LabelControl12.TabIndex = 1749
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl11.Location = New System.Drawing.Point(0, 820)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1868, 20)
        Me.LabelControl11.TabIndex = 1750
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1868, 64)
        Me.PanelControl3.TabIndex = 1746
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(141, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "CONTRATOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1868, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1868, 1)
        Me.LabelControl9.TabIndex = 1698
        Me.LabelControl9.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmContratos
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1868, 939)
        Me.Controls.Add(Me.TabPane2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Name = "frmContratos"
        Me.Text = "Contratos"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelBuscarContratos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscarContratos.ResumeLayout(False)
        CType(Me.grdContratos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdContratosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAltasPartidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltasPartidas.ResumeLayout(False)
        Me.PanelAltasPartidas.PerformLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImpP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicioP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicioP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFinP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFinP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.PanelBuscarPartidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscarPartidas.ResumeLayout(False)
        CType(Me.grdPartidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPartidasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.CtlBuscarP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAltasContratos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltasContratos.ResumeLayout(False)
        Me.PanelAltasContratos.PerformLayout()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFacturas.ResumeLayout(False)
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacturasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.CtlBuscarF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane2.ResumeLayout(False)
        Me.TabContratos.ResumeLayout(False)
        Me.TabAltas.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
