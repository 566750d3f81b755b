Partial Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlmacenEAN2))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdEanView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdEan = New DevExpress.XtraGrid.GridControl()
        Me.grdArtiView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlquiladosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlquiladosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAgendaView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAgendaBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdReparView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdReparBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdHistoricoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridAvisos = New DevExpress.XtraGrid.GridControl()
        Me.GridAvisosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAvisosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdRefrescar = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscarRevision = New DevExpress.XtraEditors.SearchControl()
        Me.txtDias = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormatosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.aceContenedorImprimir = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.chkVistaPrevia = New DevExpress.XtraEditors.CheckEdit()
        Me.slueFormatos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.txtPatron = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCrearEan = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescripcion = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdCambiarPatron = New DevExpress.XtraEditors.SimpleButton()
        Me.aceContenedorCrear = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.lblRef = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.AccordionContentContainer1 = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.lblCantidad = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.aceActualizar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceRecalcular = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCrear = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceImprimir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDisponibilidad = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceControlInven = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAgrupaciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelInfo = New DevExpress.XtraEditors.PanelControl()
        Me.chkAlquilados = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkHistorial = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPerdidas = New DevExpress.XtraEditors.CheckEdit()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.rgOpciones = New DevExpress.XtraEditors.RadioGroup()
        Me.cmdCargarTodo = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.chkCompraVenta = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSoloRefConfirmCant = New DevExpress.XtraEditors.CheckEdit()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.GridListado = New DevExpress.XtraGrid.GridControl()
        Me.GridListadoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdActuListadoCB = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscarListado = New DevExpress.XtraEditors.SearchControl()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabAlmacen = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.picImagenZoom = New DevExpress.XtraEditors.PictureEdit()
        Me.TabListadoEAN = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabRevisiones = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoRecalcular = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdEanView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArtiView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlquiladosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAgendaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReparView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHistoricoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAvisosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.scBuscarRevision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aceContenedorImprimir.SuspendLayout()
        CType(Me.chkVistaPrevia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPatron.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aceContenedorCrear.SuspendLayout()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccordionControl1.SuspendLayout()
        Me.AccordionContentContainer1.SuspendLayout()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.chkAlquilados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHistorial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPerdidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOpciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoloRefConfirmCant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridListado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridListadoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.scBuscarListado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabAlmacen.SuspendLayout()
        CType(Me.picImagenZoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabListadoEAN.SuspendLayout()
        Me.TabRevisiones.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdEanView
        '
        Me.grdEanView.GridControl = Me.grdEan
        Me.grdEanView.Name = "grdEanView"
        Me.grdEanView.OptionsView.ShowGroupPanel = False
        '
        'grdEan
        '
        Me.grdEan.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdEanView
        GridLevelNode2.LevelTemplate = Me.grdAlquiladosView
        GridLevelNode2.RelationName = "Alquilados"
        GridLevelNode3.LevelTemplate = Me.grdHistoricoView
        GridLevelNode3.RelationName = "Historico"
        GridLevelNode4.LevelTemplate = Me.grdAgendaView
        GridLevelNode4.RelationName = "Agenda"
        GridLevelNode5.LevelTemplate = Me.grdReparView
        GridLevelNode5.RelationName = "Repar"
        GridLevelNode1.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2, GridLevelNode3, GridLevelNode4, GridLevelNode5})
        GridLevelNode1.RelationName = "Eans"
        Me.grdEan.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdEan.Location = New System.Drawing.Point(0, 111)
        Me.grdEan.MainView = Me.grdArtiView
        Me.grdEan.Name = "grdEan"
        Me.grdEan.Size = New System.Drawing.Size(1856, 702)
        Me.grdEan.TabIndex = 1607
        Me.grdEan.UseEmbeddedNavigator = True
        Me.grdEan.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdArtiView, Me.grdAlquiladosView, Me.grdAgendaView, Me.grdReparView, Me.grdHistoricoView, Me.grdEanView})
        Me.grdEan.Visible = False
        '
        'grdArtiView
        '
        Me.grdArtiView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdArtiView.GridControl = Me.grdEan
        Me.grdArtiView.Name = "grdArtiView"
        Me.grdArtiView.OptionsBehavior.Editable = False
        Me.grdArtiView.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'grdAlquiladosView
        '
        Me.grdAlquiladosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlquiladosBand})
        Me.grdAlquiladosView.GridControl = Me.grdEan
        Me.grdAlquiladosView.Name = "grdAlquiladosView"
        Me.grdAlquiladosView.OptionsBehavior.Editable = False
        Me.grdAlquiladosView.OptionsView.ShowGroupPanel = False
        '
        'grdAlquiladosBand
        '
        Me.grdAlquiladosBand.Caption = "GridBand2"
        Me.grdAlquiladosBand.Name = "grdAlquiladosBand"
        Me.grdAlquiladosBand.VisibleIndex = 0
        '
        'grdAgendaView
        '
        Me.grdAgendaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAgendaBand})
        Me.grdAgendaView.GridControl = Me.grdEan
        Me.grdAgendaView.Name = "grdAgendaView"
        Me.grdAgendaView.OptionsView.ShowGroupPanel = False
        '
        'grdAgendaBand
        '
        Me.grdAgendaBand.Caption = "GridBand1"
        Me.grdAgendaBand.Name = "grdAgendaBand"
        Me.grdAgendaBand.VisibleIndex = 0
        '
        'grdReparView
        '
        Me.grdReparView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdReparBand})
        Me.grdReparView.GridControl = Me.grdEan
        Me.grdReparView.Name = "grdReparView"
        Me.grdReparView.OptionsView.ShowGroupPanel = False
        '
        'grdReparBand
        '
        Me.grdReparBand.Caption = "GridBand1"
        Me.grdReparBand.Name = "grdReparBand"
        Me.grdReparBand.VisibleIndex = 0
        '
        'grdHistoricoView
        '
        Me.grdHistoricoView.GridControl = Me.grdEan
        Me.grdHistoricoView.Name = "grdHistoricoView"
        Me.grdHistoricoView.OptionsBehavior.Editable = False
        Me.grdHistoricoView.OptionsView.ShowGroupPanel = False
        '
        'GridAvisos
        '
        Me.GridAvisos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAvisos.Location = New System.Drawing.Point(0, 54)
        Me.GridAvisos.MainView = Me.GridAvisosView
        Me.GridAvisos.Name = "GridAvisos"
        Me.GridAvisos.Size = New System.Drawing.Size(1856, 759)
        Me.GridAvisos.TabIndex = 1611
        Me.GridAvisos.UseEmbeddedNavigator = True
        Me.GridAvisos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAvisosView})
        '
        'GridAvisosView
        '
        Me.GridAvisosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAvisosBand})
        Me.GridAvisosView.GridControl = Me.GridAvisos
        Me.GridAvisosView.Name = "GridAvisosView"
        Me.GridAvisosView.OptionsBehavior.Editable = False
        CType(Me.GridAvisosView.OptionsFind, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind).FindDelay = 100
        CType(Me.GridAvisosView.OptionsFind, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind).FindNullPrompt = "Introduzca el texto a buscar..."
        CType(Me.GridAvisosView.OptionsSelection, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsSelection).MultiSelect = True
        Me.GridAvisosView.OptionsView.ShowGroupPanel = False
        '
        'GridAvisosBand
        '
        Me.GridAvisosBand.Name = "GridAvisosBand"
        Me.GridAvisosBand.VisibleIndex = 0
        Me.GridAvisosBand.Width = 75
        '
        'PanelControl10
        '
        Me.PanelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl10.Appearance.Options.UseBackColor = True
        Me.PanelControl10.Controls.Add(Me.cmdRefrescar)
        Me.PanelControl10.Controls.Add(Me.scBuscarRevision)
        Me.PanelControl10.Controls.Add(Me.txtDias)
        Me.PanelControl10.Controls.Add(Me.LabelControl15)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1856, 54)
        Me.PanelControl10.TabIndex = 1625
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Appearance.Options.UseFont = True
        Me.cmdRefrescar.ImageOptions.SvgImage = CType(resources.GetObject("cmdRefrescar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRefrescar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRefrescar.Location = New System.Drawing.Point(925, 23)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(86, 26)
        Me.cmdRefrescar.TabIndex = 1615
        Me.cmdRefrescar.Text = "Filtrar"
        '
        'scBuscarRevision
        '
        Me.scBuscarRevision.Client = Me.GridAvisos
        Me.scBuscarRevision.Location = New System.Drawing.Point(30, 23)
        Me.scBuscarRevision.Name = "scBuscarRevision"
        Me.scBuscarRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscarRevision.Properties.Appearance.Options.UseFont = True
        Me.scBuscarRevision.Properties.AutoHeight = False
        '
        '
        '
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Origi" &
    "nal"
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
        Me.scBuscarRevision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, SerializableAppearanceObject8, SerializableAppearanceObject9, SerializableAppearanceObject10, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarRevision.Properties.Client = Me.GridAvisos
        Me.scBuscarRevision.Properties.FindDelay = 100
        Me.scBuscarRevision.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarRevision.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarRevision.Properties.ShowSearchButton = False
        Me.scBuscarRevision.Size = New System.Drawing.Size(260, 26)
        Me.scBuscarRevision.TabIndex = 2246
        '
        'txtDias
        '
        Me.txtDias.EditValue = "15"
        Me.txtDias.EnterMoveNextControl = True
        Me.txtDias.Location = New System.Drawing.Point(886, 23)
        Me.txtDias.Name = "txtDias"
        Me.txtDias.Properties.AccessibleName = "Entero"
        Me.txtDias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDias.Properties.Appearance.Options.UseFont = True
        Me.txtDias.Properties.AutoHeight = False
        Me.txtDias.Properties.NullText = "0"
        Me.txtDias.Size = New System.Drawing.Size(33, 26)
        Me.txtDias.TabIndex = 1613
        Me.txtDias.Tag = ""
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(754, 28)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(111, 17)
        Me.LabelControl15.TabIndex = 1614
        Me.LabelControl15.Text = "Días de Antelación:"
        '
        'slueFormatosView
        '
        Me.slueFormatosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueFormatosView.Name = "slueFormatosView"
        Me.slueFormatosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueFormatosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueFormatosView.OptionsView.ShowGroupPanel = False
        '
        'aceContenedorImprimir
        '
        Me.aceContenedorImprimir.Controls.Add(Me.chkVistaPrevia)
        Me.aceContenedorImprimir.Controls.Add(Me.slueFormatos)
        Me.aceContenedorImprimir.Name = "aceContenedorImprimir"
        Me.aceContenedorImprimir.Size = New System.Drawing.Size(154, 109)
        Me.aceContenedorImprimir.TabIndex = 20
        '
        'chkVistaPrevia
        '
        Me.chkVistaPrevia.EditValue = True
        Me.chkVistaPrevia.EnterMoveNextControl = True
        Me.chkVistaPrevia.Location = New System.Drawing.Point(6, 45)
        Me.chkVistaPrevia.Name = "chkVistaPrevia"
        Me.chkVistaPrevia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVistaPrevia.Properties.Appearance.Options.UseFont = True
        Me.chkVistaPrevia.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVistaPrevia.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkVistaPrevia.Properties.AutoHeight = False
        Me.chkVistaPrevia.Properties.Caption = "No Generar Vista Previa"
        Me.chkVistaPrevia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVistaPrevia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkVistaPrevia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkVistaPrevia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkVistaPrevia.Size = New System.Drawing.Size(145, 40)
        Me.chkVistaPrevia.TabIndex = 1593
        Me.chkVistaPrevia.Tag = ""
        '
        'slueFormatos
        '
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(6, 3)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.AdvancedModeOptions.Label = "Formatos Etiquetas:"
        Me.slueFormatos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatos.Properties.Appearance.Options.UseFont = True
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueFormatosView
        Me.slueFormatos.Size = New System.Drawing.Size(145, 36)
        Me.slueFormatos.TabIndex = 1591
        Me.slueFormatos.Tag = ""
        '
        'txtPatron
        '
        Me.txtPatron.EditValue = "8400000000000"
        Me.txtPatron.Enabled = False
        Me.txtPatron.EnterMoveNextControl = True
        Me.txtPatron.Location = New System.Drawing.Point(3, 31)
        Me.txtPatron.Name = "txtPatron"
        Me.txtPatron.Properties.AccessibleName = ""
        Me.txtPatron.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatron.Properties.Appearance.Options.UseFont = True
        Me.txtPatron.Properties.AutoHeight = False
        Me.txtPatron.Size = New System.Drawing.Size(145, 23)
        Me.txtPatron.TabIndex = 1610
        Me.txtPatron.Tag = ""
        Me.txtPatron.ToolTipTitle = "Código de Barras"
        '
        'cmdCrearEan
        '
        Me.cmdCrearEan.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrearEan.Appearance.Options.UseFont = True
        Me.cmdCrearEan.Appearance.Options.UseTextOptions = True
        Me.cmdCrearEan.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCrearEan.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrearEan.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrearEan.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrearEan.Location = New System.Drawing.Point(73, 157)
        Me.cmdCrearEan.Name = "cmdCrearEan"
        Me.cmdCrearEan.Size = New System.Drawing.Size(62, 36)
        Me.cmdCrearEan.TabIndex = 1609
        Me.cmdCrearEan.Text = "Crear"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Enabled = False
        Me.txtDescripcion.Location = New System.Drawing.Point(4, 84)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Size = New System.Drawing.Size(145, 67)
        Me.txtDescripcion.TabIndex = 1612
        Me.txtDescripcion.Tag = ""
        Me.txtDescripcion.ToolTipTitle = "Observaciones del Documento"
        '
        'cmdCambiarPatron
        '
        Me.cmdCambiarPatron.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCambiarPatron.Appearance.Options.UseFont = True
        Me.cmdCambiarPatron.Appearance.Options.UseTextOptions = True
        Me.cmdCambiarPatron.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCambiarPatron.ImageOptions.SvgImage = CType(resources.GetObject("cmdCambiarPatron.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCambiarPatron.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCambiarPatron.Location = New System.Drawing.Point(3, 4)
        Me.cmdCambiarPatron.Name = "cmdCambiarPatron"
        Me.cmdCambiarPatron.Size = New System.Drawing.Size(145, 23)
        Me.cmdCambiarPatron.TabIndex = 1613
        Me.cmdCambiarPatron.Text = "Cambiar Patrón"
        '
        'aceContenedorCrear
        '
        Me.aceContenedorCrear.Controls.Add(Me.lblRef)
        Me.aceContenedorCrear.Controls.Add(Me.cmdCambiarPatron)
        Me.aceContenedorCrear.Controls.Add(Me.txtPatron)
        Me.aceContenedorCrear.Controls.Add(Me.cmdCrearEan)
        Me.aceContenedorCrear.Controls.Add(Me.txtDescripcion)
        Me.aceContenedorCrear.Controls.Add(Me.txtCantidad)
        Me.aceContenedorCrear.Name = "aceContenedorCrear"
        Me.aceContenedorCrear.Size = New System.Drawing.Size(154, 201)
        Me.aceContenedorCrear.TabIndex = 19
        '
        'lblRef
        '
        Me.lblRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRef.Appearance.Options.UseFont = True
        Me.lblRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRef.Location = New System.Drawing.Point(8, 63)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(0, 15)
        Me.lblRef.TabIndex = 2256
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "1"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(4, 157)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Entero"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCantidad.Size = New System.Drawing.Size(63, 36)
        Me.txtCantidad.TabIndex = 1600
        Me.txtCantidad.Tag = ""
        Me.txtCantidad.ToolTipTitle = "Código de Barras"
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Controls.Add(Me.aceContenedorCrear)
        Me.AccordionControl1.Controls.Add(Me.aceContenedorImprimir)
        Me.AccordionControl1.Controls.Add(Me.AccordionContentContainer1)
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceActualizar, Me.aceRecalcular, Me.aceCrear, Me.aceImprimir, Me.aceDisponibilidad, Me.aceControlInven, Me.aceAgrupaciones})
        Me.AccordionControl1.ExpandElementMode = DevExpress.XtraBars.Navigation.ExpandElementMode.Multiple
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.OptionsMinimizing.State = DevExpress.XtraBars.Navigation.AccordionControlState.Normal
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.ScrollButtons
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(42, 932)
        Me.AccordionControl1.TabIndex = 1627
        Me.AccordionControl1.ViewType = DevExpress.XtraBars.Navigation.AccordionControlViewType.HamburgerMenu
        '
        'AccordionContentContainer1
        '
        Me.AccordionContentContainer1.Controls.Add(Me.lblCantidad)
        Me.AccordionContentContainer1.Controls.Add(Me.txtCodBarras)
        Me.AccordionContentContainer1.Name = "AccordionContentContainer1"
        Me.AccordionContentContainer1.Size = New System.Drawing.Size(154, 111)
        Me.AccordionContentContainer1.TabIndex = 23
        '
        'lblCantidad
        '
        Me.lblCantidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Appearance.Options.UseFont = True
        Me.lblCantidad.Appearance.Options.UseTextOptions = True
        Me.lblCantidad.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCantidad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCantidad.Location = New System.Drawing.Point(6, 38)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(100, 36)
        Me.lblCantidad.TabIndex = 1616
        Me.lblCantidad.Text = "* Escanee el Código de Barras"
        Me.lblCantidad.Visible = False
        '
        'txtCodBarras
        '
        Me.txtCodBarras.EditValue = ""
        Me.txtCodBarras.Location = New System.Drawing.Point(6, 3)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodBarras.Properties.AutoHeight = False
        Me.txtCodBarras.Properties.UseReadOnlyAppearance = False
        Me.txtCodBarras.Size = New System.Drawing.Size(145, 29)
        Me.txtCodBarras.TabIndex = 1615
        Me.txtCodBarras.Tag = ""
        '
        'aceActualizar
        '
        Me.aceActualizar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceActualizar.Appearance.Default.Options.UseFont = True
        Me.aceActualizar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceActualizar.Appearance.Disabled.Options.UseFont = True
        Me.aceActualizar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceActualizar.Appearance.Normal.Options.UseFont = True
        Me.aceActualizar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceActualizar.Appearance.Pressed.Options.UseFont = True
        Me.aceActualizar.ImageOptions.SvgImage = CType(resources.GetObject("aceActualizar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceActualizar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceActualizar.Name = "aceActualizar"
        Me.aceActualizar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem7.Text = "Actualizar Rejilla"
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.aceActualizar.SuperTip = SuperToolTip7
        Me.aceActualizar.Text = "Actualizar"
        '
        'aceRecalcular
        '
        Me.aceRecalcular.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceRecalcular.Appearance.Normal.Options.UseFont = True
        Me.aceRecalcular.ImageOptions.SvgImage = CType(resources.GetObject("aceRecalcular.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceRecalcular.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceRecalcular.Name = "aceRecalcular"
        Me.aceRecalcular.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem8.Text = "Recalcular Movimientos"
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.aceRecalcular.SuperTip = SuperToolTip8
        Me.aceRecalcular.Text = "Recalcular"
        '
        'aceCrear
        '
        Me.aceCrear.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCrear.Appearance.Default.Options.UseFont = True
        Me.aceCrear.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCrear.Appearance.Disabled.Options.UseFont = True
        Me.aceCrear.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCrear.Appearance.Normal.Options.UseFont = True
        Me.aceCrear.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCrear.Appearance.Pressed.Options.UseFont = True
        Me.aceCrear.ContentContainer = Me.aceContenedorCrear
        Me.aceCrear.ImageOptions.SvgImage = CType(resources.GetObject("aceCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceCrear.Name = "aceCrear"
        Me.aceCrear.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem9.Text = "Altas Ean"
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.aceCrear.SuperTip = SuperToolTip9
        Me.aceCrear.Text = "Altas Ean"
        '
        'aceImprimir
        '
        Me.aceImprimir.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceImprimir.Appearance.Normal.Options.UseFont = True
        Me.aceImprimir.ContentContainer = Me.aceContenedorImprimir
        Me.aceImprimir.ImageOptions.SvgImage = CType(resources.GetObject("aceImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceImprimir.Name = "aceImprimir"
        Me.aceImprimir.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem10.Text = "Imprimir"
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.aceImprimir.SuperTip = SuperToolTip10
        Me.aceImprimir.Text = "Imprimir"
        '
        'aceDisponibilidad
        '
        Me.aceDisponibilidad.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceDisponibilidad.Appearance.Normal.Options.UseFont = True
        Me.aceDisponibilidad.ImageOptions.SvgImage = CType(resources.GetObject("aceDisponibilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDisponibilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDisponibilidad.Name = "aceDisponibilidad"
        Me.aceDisponibilidad.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem11.Text = "Consultar Disponibilidad"
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.aceDisponibilidad.SuperTip = SuperToolTip11
        Me.aceDisponibilidad.Text = "Disponibilidad"
        '
        'aceControlInven
        '
        Me.aceControlInven.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceControlInven.Appearance.Normal.Options.UseFont = True
        Me.aceControlInven.ContentContainer = Me.AccordionContentContainer1
        Me.aceControlInven.ImageOptions.SvgImage = CType(resources.GetObject("aceControlInven.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceControlInven.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceControlInven.Name = "aceControlInven"
        Me.aceControlInven.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem12.Text = "Control Inventario"
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.aceControlInven.SuperTip = SuperToolTip12
        Me.aceControlInven.Text = "Control Inventario"
        '
        'aceAgrupaciones
        '
        Me.aceAgrupaciones.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAgrupaciones.Appearance.Normal.Options.UseFont = True
        Me.aceAgrupaciones.ImageOptions.SvgImage = CType(resources.GetObject("aceAgrupaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAgrupaciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAgrupaciones.Name = "aceAgrupaciones"
        Me.aceAgrupaciones.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipItem13.Text = "Consultar Agrupaciones"
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.aceAgrupaciones.SuperTip = SuperToolTip13
        Me.aceAgrupaciones.Text = "Agrupaciones"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.LabelControl60)
        Me.PanelControl1.Controls.Add(Me.slueEvento)
        Me.PanelControl1.Controls.Add(Me.PanelInfo)
        Me.PanelControl1.Controls.Add(Me.picImage)
        Me.PanelControl1.Controls.Add(Me.rgOpciones)
        Me.PanelControl1.Controls.Add(Me.cmdCargarTodo)
        Me.PanelControl1.Controls.Add(Me.scBuscar)
        Me.PanelControl1.Controls.Add(Me.slueAlmacen)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1856, 111)
        Me.PanelControl1.TabIndex = 1626
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl60.Location = New System.Drawing.Point(1339, 32)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl60.TabIndex = 2288
        Me.LabelControl60.Text = "Tipo de Evento"
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(1339, 53)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Size = New System.Drawing.Size(151, 23)
        Me.slueEvento.TabIndex = 2287
        Me.slueEvento.Tag = "nCdTipoEvento"
        Me.slueEvento.ToolTipTitle = "Tipo de Evento"
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'PanelInfo
        '
        Me.PanelInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelInfo.Appearance.Options.UseBackColor = True
        Me.PanelInfo.Controls.Add(Me.chkAlquilados)
        Me.PanelInfo.Controls.Add(Me.LabelControl3)
        Me.PanelInfo.Controls.Add(Me.chkHistorial)
        Me.PanelInfo.Controls.Add(Me.chkSat)
        Me.PanelInfo.Controls.Add(Me.chkPerdidas)
        Me.PanelInfo.Location = New System.Drawing.Point(390, 20)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(336, 57)
        Me.PanelInfo.TabIndex = 2258
        '
        'chkAlquilados
        '
        Me.chkAlquilados.EditValue = True
        Me.chkAlquilados.Location = New System.Drawing.Point(15, 31)
        Me.chkAlquilados.Name = "chkAlquilados"
        Me.chkAlquilados.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlquilados.Properties.Appearance.Options.UseFont = True
        Me.chkAlquilados.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlquilados.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlquilados.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlquilados.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAlquilados.Properties.AutoHeight = False
        Me.chkAlquilados.Properties.AutoWidth = True
        Me.chkAlquilados.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAlquilados.Properties.Caption = "Alquilados"
        Me.chkAlquilados.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAlquilados.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAlquilados.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAlquilados.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAlquilados.Size = New System.Drawing.Size(80, 22)
        Me.chkAlquilados.TabIndex = 2254
        Me.chkAlquilados.Tag = ""
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(15, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(155, 15)
        Me.LabelControl3.TabIndex = 2255
        Me.LabelControl3.Text = "INCLUIR INFORMACIÓN DE:"
        '
        'chkHistorial
        '
        Me.chkHistorial.Location = New System.Drawing.Point(103, 31)
        Me.chkHistorial.Name = "chkHistorial"
        Me.chkHistorial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHistorial.Properties.Appearance.Options.UseFont = True
        Me.chkHistorial.Properties.Appearance.Options.UseTextOptions = True
        Me.chkHistorial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkHistorial.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkHistorial.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkHistorial.Properties.AutoHeight = False
        Me.chkHistorial.Properties.AutoWidth = True
        Me.chkHistorial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkHistorial.Properties.Caption = "Histórico"
        Me.chkHistorial.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkHistorial.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkHistorial.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkHistorial.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkHistorial.Size = New System.Drawing.Size(72, 22)
        Me.chkHistorial.TabIndex = 2251
        Me.chkHistorial.Tag = ""
        '
        'chkSat
        '
        Me.chkSat.EditValue = True
        Me.chkSat.Location = New System.Drawing.Point(183, 31)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSat.Properties.Appearance.Options.UseFont = True
        Me.chkSat.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSat.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSat.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSat.Properties.AutoHeight = False
        Me.chkSat.Properties.AutoWidth = True
        Me.chkSat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSat.Properties.Caption = "S.A.T."
        Me.chkSat.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSat.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSat.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSat.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSat.Size = New System.Drawing.Size(53, 22)
        Me.chkSat.TabIndex = 2252
        Me.chkSat.Tag = ""
        '
        'chkPerdidas
        '
        Me.chkPerdidas.EditValue = True
        Me.chkPerdidas.Location = New System.Drawing.Point(244, 31)
        Me.chkPerdidas.Name = "chkPerdidas"
        Me.chkPerdidas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPerdidas.Properties.Appearance.Options.UseFont = True
        Me.chkPerdidas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPerdidas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPerdidas.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkPerdidas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPerdidas.Properties.AutoHeight = False
        Me.chkPerdidas.Properties.AutoWidth = True
        Me.chkPerdidas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPerdidas.Properties.Caption = "Pérdidas"
        Me.chkPerdidas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPerdidas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPerdidas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPerdidas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPerdidas.Size = New System.Drawing.Size(69, 22)
        Me.chkPerdidas.TabIndex = 2253
        Me.chkPerdidas.Tag = ""
        '
        'picImage
        '
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.Dock = System.Windows.Forms.DockStyle.Right
        Me.picImage.EditValue = resources.GetObject("picImage.EditValue")
        Me.picImage.Location = New System.Drawing.Point(1667, 2)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.BorderColor = System.Drawing.Color.LightGray
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.Appearance.Options.UseBorderColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.InitialImageOptions.Image = CType(resources.GetObject("picImage.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picImage.Properties.NullText = " "
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Never
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImage.Size = New System.Drawing.Size(187, 107)
        Me.picImage.TabIndex = 2257
        Me.picImage.Tag = ""
        Me.picImage.Visible = False
        '
        'rgOpciones
        '
        Me.rgOpciones.Location = New System.Drawing.Point(786, 4)
        Me.rgOpciones.Name = "rgOpciones"
        Me.rgOpciones.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgOpciones.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgOpciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgOpciones.Properties.Appearance.Options.UseBackColor = True
        Me.rgOpciones.Properties.Appearance.Options.UseBorderColor = True
        Me.rgOpciones.Properties.Appearance.Options.UseFont = True
        Me.rgOpciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgOpciones.Properties.Columns = 1
        Me.rgOpciones.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgOpciones.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Articulos con Códigos de Barras Unitarios"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Articulos de ""Confirmar Cantidad"""), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Articulos de Compra Venta")})
        Me.rgOpciones.Size = New System.Drawing.Size(255, 108)
        Me.rgOpciones.TabIndex = 1653
        '
        'cmdCargarTodo
        '
        Me.cmdCargarTodo.ImageOptions.SvgImage = CType(resources.GetObject("cmdCargarTodo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCargarTodo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCargarTodo.Location = New System.Drawing.Point(1136, 20)
        Me.cmdCargarTodo.Name = "cmdCargarTodo"
        Me.cmdCargarTodo.Size = New System.Drawing.Size(171, 56)
        Me.cmdCargarTodo.TabIndex = 2249
        Me.cmdCargarTodo.Text = "Cargar Todos los Artículos"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdEan
        Me.scBuscar.Location = New System.Drawing.Point(22, 78)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscar.Properties.Appearance.Options.UseFont = True
        Me.scBuscar.Properties.AutoHeight = False
        '
        '
        '
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Activar Filtros"
        ToolTipItem14.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip14.Items.Add(ToolTipTitleItem7)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip14.Items.Add(ToolTipItem14)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem8.Text = "Exportar a Excel"
        ToolTipItem15.Text = "Exporta la Rejilla a Excel"
        SuperToolTip15.Items.Add(ToolTipTitleItem8)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip15.Items.Add(ToolTipItem15)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Guardar Rejilla"
        ToolTipItem16.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip16.Items.Add(ToolTipTitleItem9)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip16.Items.Add(ToolTipItem16)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem17.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Origi" &
    "nal"
        SuperToolTip17.Items.Add(ToolTipTitleItem10)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip17.Items.Add(ToolTipItem17)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.Text = "Agrupar Celdas"
        ToolTipItem18.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem18.Text = "Combina las Celdas de igual Valor"
        SuperToolTip18.Items.Add(ToolTipTitleItem11)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip18.Items.Add(ToolTipItem18)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem12.Text = "Quitar Filtros"
        ToolTipItem19.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem19.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip19.Items.Add(ToolTipTitleItem12)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject31, SerializableAppearanceObject32, SerializableAppearanceObject33, SerializableAppearanceObject34, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject35, SerializableAppearanceObject36, SerializableAppearanceObject37, SerializableAppearanceObject38, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject39, SerializableAppearanceObject40, SerializableAppearanceObject41, SerializableAppearanceObject42, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject43, SerializableAppearanceObject44, SerializableAppearanceObject45, SerializableAppearanceObject46, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject47, SerializableAppearanceObject48, SerializableAppearanceObject49, SerializableAppearanceObject50, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject51, SerializableAppearanceObject52, SerializableAppearanceObject53, SerializableAppearanceObject54, "", Nothing, SuperToolTip19, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdEan
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2246
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(22, 37)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(174, 23)
        Me.slueAlmacen.TabIndex = 1612
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(30, 20)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl10.TabIndex = 1613
        Me.LabelControl10.Text = "Almacen"
        '
        'chkCompraVenta
        '
        Me.chkCompraVenta.Location = New System.Drawing.Point(1085, 29)
        Me.chkCompraVenta.Name = "chkCompraVenta"
        Me.chkCompraVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompraVenta.Properties.Appearance.Options.UseFont = True
        Me.chkCompraVenta.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCompraVenta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkCompraVenta.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkCompraVenta.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCompraVenta.Properties.AutoHeight = False
        Me.chkCompraVenta.Properties.AutoWidth = True
        Me.chkCompraVenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCompraVenta.Properties.Caption = "Sólo Artículos de Compra Venta"
        Me.chkCompraVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCompraVenta.Size = New System.Drawing.Size(192, 22)
        Me.chkCompraVenta.TabIndex = 2259
        Me.chkCompraVenta.Tag = ""
        Me.chkCompraVenta.Visible = False
        '
        'chkSoloRefConfirmCant
        '
        Me.chkSoloRefConfirmCant.EnterMoveNextControl = True
        Me.chkSoloRefConfirmCant.Location = New System.Drawing.Point(1294, 31)
        Me.chkSoloRefConfirmCant.Name = "chkSoloRefConfirmCant"
        Me.chkSoloRefConfirmCant.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoloRefConfirmCant.Properties.Appearance.Options.UseFont = True
        Me.chkSoloRefConfirmCant.Properties.AutoHeight = False
        Me.chkSoloRefConfirmCant.Properties.Caption = "Sólo Artículos ''Confirmar Cantidad''"
        Me.chkSoloRefConfirmCant.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSoloRefConfirmCant.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkSoloRefConfirmCant.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkSoloRefConfirmCant.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkSoloRefConfirmCant.Size = New System.Drawing.Size(234, 22)
        Me.chkSoloRefConfirmCant.TabIndex = 1628
        Me.chkSoloRefConfirmCant.Tag = ""
        Me.chkSoloRefConfirmCant.Visible = False
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'GridListado
        '
        Me.GridListado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridListado.Location = New System.Drawing.Point(0, 54)
        Me.GridListado.MainView = Me.GridListadoView
        Me.GridListado.Name = "GridListado"
        Me.GridListado.Size = New System.Drawing.Size(1856, 759)
        Me.GridListado.TabIndex = 1629
        Me.GridListado.UseEmbeddedNavigator = True
        Me.GridListado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridListadoView})
        '
        'GridListadoView
        '
        Me.GridListadoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridListadoView.GridControl = Me.GridListado
        Me.GridListadoView.Name = "GridListadoView"
        Me.GridListadoView.OptionsBehavior.Editable = False
        CType(Me.GridListadoView.OptionsFind, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind).FindDelay = 100
        CType(Me.GridListadoView.OptionsFind, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind).FindNullPrompt = "Introduzca el texto a buscar..."
        CType(Me.GridListadoView.OptionsSelection, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsSelection).MultiSelect = True
        Me.GridListadoView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 75
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.Controls.Add(Me.cmdActuListadoCB)
        Me.PanelControl6.Controls.Add(Me.scBuscarListado)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1856, 54)
        Me.PanelControl6.TabIndex = 1628
        '
        'cmdActuListadoCB
        '
        Me.cmdActuListadoCB.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuListadoCB.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuListadoCB.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuListadoCB.Location = New System.Drawing.Point(313, 23)
        Me.cmdActuListadoCB.Name = "cmdActuListadoCB"
        Me.cmdActuListadoCB.Size = New System.Drawing.Size(86, 26)
        Me.cmdActuListadoCB.TabIndex = 2250
        Me.cmdActuListadoCB.Text = "Actualizar"
        '
        'scBuscarListado
        '
        Me.scBuscarListado.Client = Me.GridListado
        Me.scBuscarListado.Location = New System.Drawing.Point(30, 23)
        Me.scBuscarListado.Name = "scBuscarListado"
        Me.scBuscarListado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscarListado.Properties.Appearance.Options.UseFont = True
        Me.scBuscarListado.Properties.AutoHeight = False
        '
        '
        '
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem20.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip20.Items.Add(ToolTipTitleItem13)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip20.Items.Add(ToolTipItem20)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem21.Text = "Exporta la Rejilla a Excel"
        SuperToolTip21.Items.Add(ToolTipTitleItem14)
        SuperToolTip21.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip21.Items.Add(ToolTipItem21)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem22.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip22.Items.Add(ToolTipTitleItem15)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip22.Items.Add(ToolTipItem22)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem23.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Origi" &
    "nal"
        SuperToolTip23.Items.Add(ToolTipTitleItem16)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip23.Items.Add(ToolTipItem23)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem24.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem24.Text = "Combina las Celdas de igual Valor"
        SuperToolTip24.Items.Add(ToolTipTitleItem17)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip24.Items.Add(ToolTipItem24)
        EditorButtonImageOptions18.Image = CType(resources.GetObject("EditorButtonImageOptions18.Image"), System.Drawing.Image)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem25.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem25.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip25.Items.Add(ToolTipTitleItem18)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip25.Items.Add(ToolTipItem25)
        Me.scBuscarListado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject55, SerializableAppearanceObject56, SerializableAppearanceObject57, SerializableAppearanceObject58, "", Nothing, SuperToolTip20, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject59, SerializableAppearanceObject60, SerializableAppearanceObject61, SerializableAppearanceObject62, "", Nothing, SuperToolTip21, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject63, SerializableAppearanceObject64, SerializableAppearanceObject65, SerializableAppearanceObject66, "", Nothing, SuperToolTip22, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject67, SerializableAppearanceObject68, SerializableAppearanceObject69, SerializableAppearanceObject70, "", Nothing, SuperToolTip23, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject71, SerializableAppearanceObject72, SerializableAppearanceObject73, SerializableAppearanceObject74, "", Nothing, SuperToolTip24, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject75, SerializableAppearanceObject76, SerializableAppearanceObject77, SerializableAppearanceObject78, "", Nothing, SuperToolTip25, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarListado.Properties.Client = Me.GridListado
        Me.scBuscarListado.Properties.FindDelay = 100
        Me.scBuscarListado.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarListado.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarListado.Properties.ShowSearchButton = False
        Me.scBuscarListado.Size = New System.Drawing.Size(260, 26)
        Me.scBuscarListado.TabIndex = 2245
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Crear Orden de Reparación"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Enviar a Agenda de Perdidas"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Imprimir Código de Barras"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3})
        Me.BarManager1.MaxItemId = 3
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
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 932)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 932)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 932)
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabAlmacen)
        Me.TabPane.Controls.Add(Me.TabListadoEAN)
        Me.TabPane.Controls.Add(Me.TabRevisiones)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(62, 64)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabAlmacen, Me.TabListadoEAN, Me.TabRevisiones})
        Me.TabPane.RegularSize = New System.Drawing.Size(1856, 848)
        Me.TabPane.SelectedPage = Me.TabAlmacen
        Me.TabPane.Size = New System.Drawing.Size(1856, 848)
        Me.TabPane.TabIndex = 1643
        Me.TabPane.Text = "TabPane2"
        '
        'TabAlmacen
        '
        Me.TabAlmacen.Caption = "Almacen"
        Me.TabAlmacen.Controls.Add(Me.grdEan)
        Me.TabAlmacen.Controls.Add(Me.picImagenZoom)
        Me.TabAlmacen.Controls.Add(Me.PanelControl1)
        Me.TabAlmacen.ImageOptions.SvgImage = CType(resources.GetObject("TabAlmacen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabAlmacen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabAlmacen.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabAlmacen.Name = "TabAlmacen"
        Me.TabAlmacen.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabAlmacen.Size = New System.Drawing.Size(1856, 813)
        '
        'picImagenZoom
        '
        Me.picImagenZoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImagenZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImagenZoom.Location = New System.Drawing.Point(0, 111)
        Me.picImagenZoom.Name = "picImagenZoom"
        Me.picImagenZoom.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImagenZoom.Properties.Appearance.Options.UseBackColor = True
        Me.picImagenZoom.Properties.NullText = " "
        Me.picImagenZoom.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Never
        Me.picImagenZoom.Properties.ShowScrollBars = True
        Me.picImagenZoom.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImagenZoom.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.MouseWheel
        Me.picImagenZoom.Size = New System.Drawing.Size(1856, 702)
        Me.picImagenZoom.TabIndex = 1652
        Me.picImagenZoom.Tag = ""
        '
        'TabListadoEAN
        '
        Me.TabListadoEAN.Caption = "Listado Códigos de Barras"
        Me.TabListadoEAN.Controls.Add(Me.GridListado)
        Me.TabListadoEAN.Controls.Add(Me.PanelControl6)
        Me.TabListadoEAN.ImageOptions.SvgImage = CType(resources.GetObject("TabListadoEAN.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabListadoEAN.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabListadoEAN.Name = "TabListadoEAN"
        Me.TabListadoEAN.Size = New System.Drawing.Size(1856, 813)
        '
        'TabRevisiones
        '
        Me.TabRevisiones.Caption = "Revisiones Pendientes"
        Me.TabRevisiones.Controls.Add(Me.GridAvisos)
        Me.TabRevisiones.Controls.Add(Me.PanelControl10)
        Me.TabRevisiones.ImageOptions.SvgImage = CType(resources.GetObject("TabRevisiones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRevisiones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRevisiones.Name = "TabRevisiones"
        Me.TabRevisiones.Size = New System.Drawing.Size(1856, 813)
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(42, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 932)
        Me.LabelControl5.TabIndex = 1754
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.lblInfoRecalcular)
        Me.PanelControl4.Controls.Add(Me.chkCompraVenta)
        Me.PanelControl4.Controls.Add(Me.SimpleButton1)
        Me.PanelControl4.Controls.Add(Me.chkSoloRefConfirmCant)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl38)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(62, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1876, 64)
        Me.PanelControl4.TabIndex = 1753
        '
        'lblInfoRecalcular
        '
        Me.lblInfoRecalcular.AccessibleName = "NOCAMBIAR"
        Me.lblInfoRecalcular.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblInfoRecalcular.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoRecalcular.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfoRecalcular.Appearance.Options.UseBackColor = True
        Me.lblInfoRecalcular.Appearance.Options.UseFont = True
        Me.lblInfoRecalcular.Appearance.Options.UseForeColor = True
        Me.lblInfoRecalcular.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoRecalcular.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblInfoRecalcular.Location = New System.Drawing.Point(590, 0)
        Me.lblInfoRecalcular.Name = "lblInfoRecalcular"
        Me.lblInfoRecalcular.Size = New System.Drawing.Size(1286, 25)
        Me.lblInfoRecalcular.TabIndex = 2269
        Me.lblInfoRecalcular.Text = "    !!!   NO OLVIDE RECALCULAR CUANDO HAYA TERMINADO DE  MODIFICAR LOS STOCKS" &
    " DE LOS ARTÍCULOS DE 'CONFIRMAR CANTIDAD'   !!!   "
        Me.lblInfoRecalcular.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SimpleButton1.Location = New System.Drawing.Point(1534, 28)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(60, 29)
        Me.SimpleButton1.TabIndex = 2259
        Me.SimpleButton1.Text = "generar codigos de barras"
        Me.SimpleButton1.Visible = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(554, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "ALMACEN"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1876, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1876, 1)
        Me.LabelControl1.TabIndex = 1698
        Me.LabelControl1.Tag = ""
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
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.TabPane)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl1.Controls.Add(Me.AccordionControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1938, 932)
        Me.XtraScrollableControl1.TabIndex = 1761
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(62, 912)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1856, 20)
        Me.LabelControl4.TabIndex = 1758
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1918, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 868)
        Me.LabelControl6.TabIndex = 1757
        '
        'frmAlmacenEAN2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 932)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmAlmacenEAN2"
        Me.Text = "Almacen Códigos de Barras"
        CType(Me.grdEanView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArtiView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlquiladosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAgendaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReparView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHistoricoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAvisosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        Me.PanelControl10.PerformLayout()
        CType(Me.scBuscarRevision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aceContenedorImprimir.ResumeLayout(False)
        CType(Me.chkVistaPrevia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPatron.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aceContenedorCrear.ResumeLayout(False)
        Me.aceContenedorCrear.PerformLayout()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccordionControl1.ResumeLayout(False)
        Me.AccordionContentContainer1.ResumeLayout(False)
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        CType(Me.chkAlquilados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHistorial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerdidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOpciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoloRefConfirmCant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridListado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridListadoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.scBuscarListado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabAlmacen.ResumeLayout(False)
        CType(Me.picImagenZoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabListadoEAN.ResumeLayout(False)
        Me.TabRevisiones.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
