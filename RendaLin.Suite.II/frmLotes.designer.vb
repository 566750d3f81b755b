Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLotes))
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
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDetalles = New DevExpress.XtraGrid.GridControl()
        Me.grdDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRefeView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridLotes = New DevExpress.XtraGrid.GridControl()
        Me.GridLotesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceMostrarLotes = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceModificar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceListadoEan = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelAltaMuestra = New DevExpress.XtraEditors.PanelControl()
        Me.tnpAñadir = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.NavButton5 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAnotacion = New DevExpress.XtraBars.Navigation.NavButton()
        Me.scDetalles = New DevExpress.XtraEditors.SearchControl()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTarifa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCoste = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl90 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorDto = New DevExpress.XtraEditors.TextEdit()
        Me.lblCoste = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelInfo = New DevExpress.XtraEditors.PanelControl()
        Me.chkPack = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLote = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEan = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbAplicarPrecio = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtTarifaAplicar = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescriLote = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLote = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoVenta = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoCoste = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelFormatoCelda = New DevExpress.XtraEditors.PanelControl()
        Me.PanelAsociados = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.grdEanAsociados = New DevExpress.XtraGrid.GridControl()
        Me.grdEanAsociadosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEanAsociadosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDesasociar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAsociar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.grdEanLibres = New DevExpress.XtraGrid.GridControl()
        Me.grdEanLibresView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEanLibresBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdListdoEan = New DevExpress.XtraGrid.GridControl()
        Me.grdListdoEanView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdListdoEanBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scListado = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DDgrdDetallesView = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTachado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSubrayado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkItalica = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNegrita = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorFondo = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdGuardarFuente = New DevExpress.XtraEditors.SimpleButton()
        Me.ColorFuente = New DevExpress.XtraEditors.ColorEdit()
        Me.feFuenteLinea = New DevExpress.XtraEditors.FontEdit()
        Me.seTamaño = New DevExpress.XtraEditors.SpinEdit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLotesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelAltaMuestra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltaMuestra.SuspendLayout()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scDetalles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.chkPack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifaAplicar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFormatoCelda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFormatoCelda.SuspendLayout()
        CType(Me.PanelAsociados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAsociados.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.grdEanAsociados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEanAsociadosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.grdEanLibres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEanLibresView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.grdListdoEan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListdoEanView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scListado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView1.GridControl = Me.grdDetalles
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridRefeBand"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'grdDetalles
        '
        Me.grdDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.BandedGridView1
        GridLevelNode1.RelationName = "Referencias"
        Me.grdDetalles.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdDetalles.Location = New System.Drawing.Point(0, 118)
        Me.grdDetalles.MainView = Me.grdDetallesView
        Me.grdDetalles.Name = "grdDetalles"
        Me.grdDetalles.Size = New System.Drawing.Size(1617, 241)
        Me.grdDetalles.TabIndex = 1598
        Me.grdDetalles.UseEmbeddedNavigator = True
        Me.grdDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDetallesView, Me.BandedGridView1})
        '
        'grdDetallesView
        '
        Me.grdDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDetallesBand})
        Me.BehaviorManager1.SetBehaviors(Me.grdDetallesView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDgrdDetallesView)})
        Me.grdDetallesView.GridControl = Me.grdDetalles
        Me.grdDetallesView.Name = "grdDetallesView"
        Me.grdDetallesView.OptionsSelection.MultiSelect = True
        Me.grdDetallesView.OptionsView.ShowGroupPanel = False
        '
        'grdDetallesBand
        '
        Me.grdDetallesBand.Name = "grdDetallesBand"
        Me.grdDetallesBand.VisibleIndex = 0
        '
        'GridRefeView
        '
        Me.GridRefeView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridRefeView.GridControl = Me.GridLotes
        Me.GridRefeView.Name = "GridRefeView"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'GridLotes
        '
        Me.GridLotes.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode2.LevelTemplate = Me.GridRefeView
        GridLevelNode2.RelationName = "Referencias"
        Me.GridLotes.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.GridLotes.Location = New System.Drawing.Point(0, 40)
        Me.GridLotes.MainView = Me.GridLotesView
        Me.GridLotes.Name = "GridLotes"
        Me.GridLotes.Size = New System.Drawing.Size(1617, 608)
        Me.GridLotes.TabIndex = 1630
        Me.GridLotes.UseEmbeddedNavigator = True
        Me.GridLotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridLotesView, Me.GridRefeView})
        '
        'GridLotesView
        '
        Me.GridLotesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridLotesBand})
        Me.GridLotesView.GridControl = Me.GridLotes
        Me.GridLotesView.Name = "GridLotesView"
        Me.GridLotesView.OptionsView.ShowGroupPanel = False
        '
        'GridLotesBand
        '
        Me.GridLotesBand.Name = "GridLotesBand"
        Me.GridLotesBand.VisibleIndex = 0
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceMostrarLotes, Me.aceModificar, Me.aceListadoEan})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 20)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Touch
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(175, 732)
        Me.AccordionControl1.TabIndex = 1628
        '
        'aceMostrarLotes
        '
        Me.aceMostrarLotes.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceMostrarLotes.Appearance.Default.Options.UseFont = True
        Me.aceMostrarLotes.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceMostrarLotes.Appearance.Disabled.Options.UseFont = True
        Me.aceMostrarLotes.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceMostrarLotes.Appearance.Hovered.Options.UseFont = True
        Me.aceMostrarLotes.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceMostrarLotes.Appearance.Normal.Options.UseFont = True
        Me.aceMostrarLotes.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceMostrarLotes.Appearance.Pressed.Options.UseFont = True
        Me.aceMostrarLotes.ImageOptions.SvgImage = CType(resources.GetObject("aceMostrarLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceMostrarLotes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceMostrarLotes.Name = "aceMostrarLotes"
        Me.aceMostrarLotes.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceMostrarLotes.Text = "Mostrar Lotes"
        Me.aceMostrarLotes.Visible = False
        '
        'aceModificar
        '
        Me.aceModificar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceModificar.Appearance.Default.Options.UseFont = True
        Me.aceModificar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceModificar.Appearance.Disabled.Options.UseFont = True
        Me.aceModificar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceModificar.Appearance.Hovered.Options.UseFont = True
        Me.aceModificar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceModificar.Appearance.Normal.Options.UseFont = True
        Me.aceModificar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceModificar.Appearance.Pressed.Options.UseFont = True
        Me.aceModificar.ImageOptions.SvgImage = CType(resources.GetObject("aceModificar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceModificar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceModificar.Name = "aceModificar"
        Me.aceModificar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceModificar.Text = "Modificar Lote"
        '
        'aceListadoEan
        '
        Me.aceListadoEan.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceListadoEan.Appearance.Default.Options.UseFont = True
        Me.aceListadoEan.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceListadoEan.Appearance.Disabled.Options.UseFont = True
        Me.aceListadoEan.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceListadoEan.Appearance.Hovered.Options.UseFont = True
        Me.aceListadoEan.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceListadoEan.Appearance.Normal.Options.UseFont = True
        Me.aceListadoEan.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceListadoEan.Appearance.Pressed.Options.UseFont = True
        Me.aceListadoEan.ImageOptions.SvgImage = CType(resources.GetObject("aceListadoEan.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceListadoEan.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceListadoEan.Name = "aceListadoEan"
        Me.aceListadoEan.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceListadoEan.Text = "Mostrar Códigos de Barras Asociados"
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Controls.Add(Me.ctlBuscar)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1617, 40)
        Me.PanelBuscar.TabIndex = 1631
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.GridLotes
        Me.ctlBuscar.Location = New System.Drawing.Point(23, 9)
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su " &
    "estado Original"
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
        Me.ctlBuscar.Properties.Client = Me.GridLotes
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2242
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(195, 84)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1617, 648)
        Me.NavigationFrame1.TabIndex = 1632
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 100
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.GridLotes)
        Me.NavigationPage1.Controls.Add(Me.PanelBuscar)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1617, 648)
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdDetalles)
        Me.NavigationPage2.Controls.Add(Me.PanelAltaMuestra)
        Me.NavigationPage2.Controls.Add(Me.PanelInfo)
        Me.NavigationPage2.Controls.Add(Me.PanelFormatoCelda)
        Me.NavigationPage2.Controls.Add(Me.PanelAsociados)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1617, 648)
        '
        'PanelAltaMuestra
        '
        Me.PanelAltaMuestra.Controls.Add(Me.tnpAñadir)
        Me.PanelAltaMuestra.Controls.Add(Me.scDetalles)
        Me.PanelAltaMuestra.Controls.Add(Me.slueRef)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl2)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl3)
        Me.PanelAltaMuestra.Controls.Add(Me.txtTarifa)
        Me.PanelAltaMuestra.Controls.Add(Me.txtCoste)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl90)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl91)
        Me.PanelAltaMuestra.Controls.Add(Me.txtCantidad)
        Me.PanelAltaMuestra.Controls.Add(Me.txtPrecio)
        Me.PanelAltaMuestra.Controls.Add(Me.txtImporte)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl89)
        Me.PanelAltaMuestra.Controls.Add(Me.txtPorDto)
        Me.PanelAltaMuestra.Controls.Add(Me.lblCoste)
        Me.PanelAltaMuestra.Controls.Add(Me.cmdCancelar)
        Me.PanelAltaMuestra.Controls.Add(Me.cmdAceptar)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl43)
        Me.PanelAltaMuestra.Controls.Add(Me.txtDescripcion)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl5)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl36)
        Me.PanelAltaMuestra.Controls.Add(Me.slueAlmacen)
        Me.PanelAltaMuestra.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAltaMuestra.Location = New System.Drawing.Point(0, 60)
        Me.PanelAltaMuestra.Name = "PanelAltaMuestra"
        Me.PanelAltaMuestra.Size = New System.Drawing.Size(1617, 58)
        Me.PanelAltaMuestra.TabIndex = 1597
        '
        'tnpAñadir
        '
        Me.tnpAñadir.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.tnpAñadir.Buttons.Add(Me.NavButton5)
        Me.tnpAñadir.Buttons.Add(Me.cmdAnotacion)
        Me.tnpAñadir.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(1444, 20)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(171, 31)
        Me.tnpAñadir.TabIndex = 2244
        Me.tnpAñadir.Text = "1"
        '
        'NavButton5
        '
        Me.NavButton5.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton5.Caption = Nothing
        Me.NavButton5.Enabled = False
        Me.NavButton5.Name = "NavButton5"
        Me.NavButton5.Padding = New System.Windows.Forms.Padding(3)
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdAnotacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.Appearance.Options.UseFont = True
        Me.cmdAnotacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        Me.cmdAnotacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceHovered.Options.UseFont = True
        Me.cmdAnotacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceSelected.Options.UseFont = True
        Me.cmdAnotacion.Caption = "Añadir Anotación"
        Me.cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnotacion.Name = "cmdAnotacion"
        '
        'scDetalles
        '
        Me.scDetalles.Client = Me.grdDetalles
        Me.scDetalles.Location = New System.Drawing.Point(23, 27)
        Me.scDetalles.Name = "scDetalles"
        Me.scDetalles.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scDetalles.Properties.Appearance.Options.UseFont = True
        Me.scDetalles.Properties.AutoHeight = False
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
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su " &
    "estado Original"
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
        Me.scDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scDetalles.Properties.Client = Me.grdDetalles
        Me.scDetalles.Properties.FindDelay = 100
        Me.scDetalles.Properties.NullValuePrompt = "Buscar..."
        Me.scDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scDetalles.Properties.ShowSearchButton = False
        Me.scDetalles.Size = New System.Drawing.Size(260, 26)
        Me.scDetalles.TabIndex = 2243
        '
        'slueRef
        '
        Me.slueRef.EditValue = " "
        Me.slueRef.Location = New System.Drawing.Point(568, 31)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(109, 23)
        Me.slueRef.TabIndex = 1630
        Me.slueRef.ToolTip = "Nombre"
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(1050, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl2.TabIndex = 1629
        Me.LabelControl2.Text = "Coste"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(523, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl3.TabIndex = 1628
        Me.LabelControl3.Text = "Tarifa"
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.EnterMoveNextControl = True
        Me.txtTarifa.Location = New System.Drawing.Point(523, 31)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Size = New System.Drawing.Size(37, 23)
        Me.txtTarifa.TabIndex = 1627
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'txtCoste
        '
        Me.txtCoste.EditValue = 0
        Me.txtCoste.Enabled = False
        Me.txtCoste.Location = New System.Drawing.Point(1016, 31)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCoste.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCoste.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtCoste.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Size = New System.Drawing.Size(63, 23)
        Me.txtCoste.TabIndex = 1626
        Me.txtCoste.Tag = ""
        '
        'LabelControl90
        '
        Me.LabelControl90.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl90.Appearance.Options.UseFont = True
        Me.LabelControl90.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl90.Location = New System.Drawing.Point(1253, 12)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl90.TabIndex = 1622
        Me.LabelControl90.Text = "Dto."
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl91.Location = New System.Drawing.Point(1306, 12)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl91.TabIndex = 1625
        Me.LabelControl91.Text = "Importe"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(1086, 31)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(57, 23)
        Me.txtCantidad.TabIndex = 1
        Me.txtCantidad.Tag = ""
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = 0
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(1150, 31)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Precio"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Size = New System.Drawing.Size(63, 23)
        Me.txtPrecio.TabIndex = 2
        Me.txtPrecio.Tag = ""
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = 0
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(1282, 31)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Size = New System.Drawing.Size(63, 23)
        Me.txtImporte.TabIndex = 1621
        Me.txtImporte.Tag = ""
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl89.Location = New System.Drawing.Point(1098, 12)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl89.TabIndex = 1624
        Me.LabelControl89.Text = "Cantidad"
        '
        'txtPorDto
        '
        Me.txtPorDto.EditValue = "0"
        Me.txtPorDto.Location = New System.Drawing.Point(1221, 31)
        Me.txtPorDto.Name = "txtPorDto"
        Me.txtPorDto.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDto.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto.Properties.AutoHeight = False
        Me.txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto.Properties.NullText = "0"
        Me.txtPorDto.Size = New System.Drawing.Size(53, 23)
        Me.txtPorDto.TabIndex = 3
        Me.txtPorDto.Tag = ""
        '
        'lblCoste
        '
        Me.lblCoste.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoste.Appearance.Options.UseFont = True
        Me.lblCoste.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblCoste.Location = New System.Drawing.Point(1183, 12)
        Me.lblCoste.Name = "lblCoste"
        Me.lblCoste.Size = New System.Drawing.Size(33, 15)
        Me.lblCoste.TabIndex = 1623
        Me.lblCoste.Text = "Precio"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Appearance.Options.UseFont = True
        Me.cmdCancelar.ImageOptions.Image = CType(resources.GetObject("cmdCancelar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancelar.Location = New System.Drawing.Point(1391, 29)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(24, 24)
        Me.cmdCancelar.TabIndex = 5
        Me.cmdCancelar.TabStop = False
        Me.cmdCancelar.Visible = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.Image = CType(resources.GetObject("cmdAceptar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAceptar.Location = New System.Drawing.Point(1363, 29)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(24, 24)
        Me.cmdAceptar.TabIndex = 4
        Me.cmdAceptar.TabStop = False
        Me.cmdAceptar.Visible = False
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(683, 12)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl43.TabIndex = 1371
        Me.LabelControl43.Text = "Descripción"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(683, 31)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(325, 23)
        Me.txtDescripcion.TabIndex = 203
        Me.txtDescripcion.Tag = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(568, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl5.TabIndex = 1368
        Me.LabelControl5.Text = "Referencia"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(401, 12)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl36.TabIndex = 1366
        Me.LabelControl36.Text = "Almacen"
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(401, 31)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(116, 23)
        Me.slueAlmacen.TabIndex = 201
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'PanelInfo
        '
        Me.PanelInfo.Controls.Add(Me.chkPack)
        Me.PanelInfo.Controls.Add(Me.chkLote)
        Me.PanelInfo.Controls.Add(Me.LabelControl7)
        Me.PanelInfo.Controls.Add(Me.txtEan)
        Me.PanelInfo.Controls.Add(Me.TileNavPane2)
        Me.PanelInfo.Controls.Add(Me.txtTarifaAplicar)
        Me.PanelInfo.Controls.Add(Me.txtDescriLote)
        Me.PanelInfo.Controls.Add(Me.LabelControl60)
        Me.PanelInfo.Controls.Add(Me.LabelControl51)
        Me.PanelInfo.Controls.Add(Me.txtLote)
        Me.PanelInfo.Controls.Add(Me.txtImpoVenta)
        Me.PanelInfo.Controls.Add(Me.txtImpoCoste)
        Me.PanelInfo.Controls.Add(Me.LabelControl56)
        Me.PanelInfo.Controls.Add(Me.LabelControl57)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(1617, 60)
        Me.PanelInfo.TabIndex = 1596
        '
        'chkPack
        '
        Me.chkPack.Enabled = False
        Me.chkPack.EnterMoveNextControl = True
        Me.chkPack.Location = New System.Drawing.Point(1320, 33)
        Me.chkPack.Name = "chkPack"
        Me.chkPack.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPack.Properties.Appearance.Options.UseFont = True
        Me.chkPack.Properties.AutoHeight = False
        Me.chkPack.Properties.Caption = "Pack"
        Me.chkPack.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPack.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPack.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPack.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPack.Size = New System.Drawing.Size(54, 24)
        Me.chkPack.TabIndex = 1732
        Me.chkPack.Tag = "bolPack"
        Me.chkPack.ToolTipTitle = "Pack"
        '
        'chkLote
        '
        Me.chkLote.Enabled = False
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(1320, 3)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkLote.Size = New System.Drawing.Size(54, 24)
        Me.chkLote.TabIndex = 1731
        Me.chkLote.Tag = "bolLote"
        Me.chkLote.ToolTipTitle = "Lote"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(523, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(90, 15)
        Me.LabelControl7.TabIndex = 1599
        Me.LabelControl7.Text = "Código de Barras"
        '
        'txtEan
        '
        Me.txtEan.EditValue = ""
        Me.txtEan.Enabled = False
        Me.txtEan.EnterMoveNextControl = True
        Me.txtEan.Location = New System.Drawing.Point(523, 31)
        Me.txtEan.Name = "txtEan"
        Me.txtEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEan.Properties.Appearance.Options.UseFont = True
        Me.txtEan.Properties.AutoHeight = False
        Me.txtEan.Properties.ReadOnly = True
        Me.txtEan.Size = New System.Drawing.Size(121, 23)
        Me.txtEan.TabIndex = 1598
        '
        'TileNavPane2
        '
        Me.TileNavPane2.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane2.Buttons.Add(Me.nbAplicarPrecio)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(980, 26)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(225, 27)
        Me.TileNavPane2.TabIndex = 1595
        '
        'nbAplicarPrecio
        '
        Me.nbAplicarPrecio.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAplicarPrecio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbAplicarPrecio.Appearance.Options.UseFont = True
        Me.nbAplicarPrecio.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAplicarPrecio.AppearanceDisabled.Options.UseFont = True
        Me.nbAplicarPrecio.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAplicarPrecio.AppearanceHovered.Options.UseFont = True
        Me.nbAplicarPrecio.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAplicarPrecio.AppearanceSelected.Options.UseFont = True
        Me.nbAplicarPrecio.Caption = "Aplicar Precio en la Tarifa"
        Me.nbAplicarPrecio.ImageOptions.SvgImage = CType(resources.GetObject("nbAplicarPrecio.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAplicarPrecio.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAplicarPrecio.Name = "nbAplicarPrecio"
        '
        'txtTarifaAplicar
        '
        Me.txtTarifaAplicar.EditValue = ""
        Me.txtTarifaAplicar.EnterMoveNextControl = True
        Me.txtTarifaAplicar.Location = New System.Drawing.Point(1211, 31)
        Me.txtTarifaAplicar.Name = "txtTarifaAplicar"
        Me.txtTarifaAplicar.Properties.AccessibleName = "Entero"
        Me.txtTarifaAplicar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifaAplicar.Properties.Appearance.Options.UseFont = True
        Me.txtTarifaAplicar.Properties.AutoHeight = False
        Me.txtTarifaAplicar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTarifaAplicar.Properties.Mask.BeepOnError = True
        Me.txtTarifaAplicar.Properties.MaskSettings.Set("mask", "d")
        Me.txtTarifaAplicar.Properties.NullText = "0"
        Me.txtTarifaAplicar.Properties.ValidateOnEnterKey = True
        Me.txtTarifaAplicar.Size = New System.Drawing.Size(36, 23)
        Me.txtTarifaAplicar.TabIndex = 350
        '
        'txtDescriLote
        '
        Me.txtDescriLote.EditValue = ""
        Me.txtDescriLote.Enabled = False
        Me.txtDescriLote.EnterMoveNextControl = True
        Me.txtDescriLote.Location = New System.Drawing.Point(152, 31)
        Me.txtDescriLote.Name = "txtDescriLote"
        Me.txtDescriLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriLote.Properties.Appearance.Options.UseFont = True
        Me.txtDescriLote.Properties.AutoHeight = False
        Me.txtDescriLote.Properties.ReadOnly = True
        Me.txtDescriLote.Size = New System.Drawing.Size(365, 23)
        Me.txtDescriLote.TabIndex = 347
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl60.Location = New System.Drawing.Point(152, 12)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl60.TabIndex = 344
        Me.LabelControl60.Text = "Descripción"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl51.Location = New System.Drawing.Point(23, 12)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl51.TabIndex = 345
        Me.LabelControl51.Text = "Lote"
        '
        'txtLote
        '
        Me.txtLote.EditValue = ""
        Me.txtLote.Enabled = False
        Me.txtLote.EnterMoveNextControl = True
        Me.txtLote.Location = New System.Drawing.Point(23, 31)
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLote.Properties.Appearance.Options.UseFont = True
        Me.txtLote.Properties.AutoHeight = False
        Me.txtLote.Properties.ReadOnly = True
        Me.txtLote.Size = New System.Drawing.Size(121, 23)
        Me.txtLote.TabIndex = 346
        '
        'txtImpoVenta
        '
        Me.txtImpoVenta.EditValue = ""
        Me.txtImpoVenta.Enabled = False
        Me.txtImpoVenta.EnterMoveNextControl = True
        Me.txtImpoVenta.Location = New System.Drawing.Point(770, 31)
        Me.txtImpoVenta.Name = "txtImpoVenta"
        Me.txtImpoVenta.Properties.AccessibleName = "Precio"
        Me.txtImpoVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoVenta.Properties.Appearance.Options.UseFont = True
        Me.txtImpoVenta.Properties.AutoHeight = False
        Me.txtImpoVenta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoVenta.Properties.Mask.BeepOnError = True
        Me.txtImpoVenta.Properties.MaskSettings.Set("mask", "d")
        Me.txtImpoVenta.Properties.NullText = "0"
        Me.txtImpoVenta.Properties.ReadOnly = True
        Me.txtImpoVenta.Properties.ValidateOnEnterKey = True
        Me.txtImpoVenta.Size = New System.Drawing.Size(95, 23)
        Me.txtImpoVenta.TabIndex = 349
        '
        'txtImpoCoste
        '
        Me.txtImpoCoste.EditValue = ""
        Me.txtImpoCoste.Enabled = False
        Me.txtImpoCoste.EnterMoveNextControl = True
        Me.txtImpoCoste.Location = New System.Drawing.Point(650, 31)
        Me.txtImpoCoste.Name = "txtImpoCoste"
        Me.txtImpoCoste.Properties.AccessibleName = "Precio"
        Me.txtImpoCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoCoste.Properties.Appearance.Options.UseFont = True
        Me.txtImpoCoste.Properties.AutoHeight = False
        Me.txtImpoCoste.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoCoste.Properties.Mask.BeepOnError = True
        Me.txtImpoCoste.Properties.MaskSettings.Set("mask", "d")
        Me.txtImpoCoste.Properties.NullText = "0"
        Me.txtImpoCoste.Properties.ReadOnly = True
        Me.txtImpoCoste.Properties.ValidateOnEnterKey = True
        Me.txtImpoCoste.Size = New System.Drawing.Size(95, 23)
        Me.txtImpoCoste.TabIndex = 348
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl56.Location = New System.Drawing.Point(650, 12)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl56.TabIndex = 337
        Me.LabelControl56.Text = "Importe Coste"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl57.Location = New System.Drawing.Point(770, 12)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl57.TabIndex = 338
        Me.LabelControl57.Text = "Importe Venta"
        '
        'PanelFormatoCelda
        '
        Me.PanelFormatoCelda.Controls.Add(Me.LabelControl4)
        Me.PanelFormatoCelda.Controls.Add(Me.chkTachado)
        Me.PanelFormatoCelda.Controls.Add(Me.chkSubrayado)
        Me.PanelFormatoCelda.Controls.Add(Me.chkItalica)
        Me.PanelFormatoCelda.Controls.Add(Me.chkNegrita)
        Me.PanelFormatoCelda.Controls.Add(Me.ColorFondo)
        Me.PanelFormatoCelda.Controls.Add(Me.cmdGuardarFuente)
        Me.PanelFormatoCelda.Controls.Add(Me.ColorFuente)
        Me.PanelFormatoCelda.Controls.Add(Me.feFuenteLinea)
        Me.PanelFormatoCelda.Controls.Add(Me.seTamaño)
        Me.PanelFormatoCelda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFormatoCelda.Location = New System.Drawing.Point(0, 359)
        Me.PanelFormatoCelda.Name = "PanelFormatoCelda"
        Me.PanelFormatoCelda.Size = New System.Drawing.Size(1617, 57)
        Me.PanelFormatoCelda.TabIndex = 1635
        Me.PanelFormatoCelda.Visible = False
        '
        'PanelAsociados
        '
        Me.PanelAsociados.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelAsociados.Appearance.Options.UseBackColor = True
        Me.PanelAsociados.Controls.Add(Me.PanelControl9)
        Me.PanelAsociados.Controls.Add(Me.PanelControl8)
        Me.PanelAsociados.Controls.Add(Me.PanelControl6)
        Me.PanelAsociados.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAsociados.Location = New System.Drawing.Point(0, 416)
        Me.PanelAsociados.Name = "PanelAsociados"
        Me.PanelAsociados.Size = New System.Drawing.Size(1617, 232)
        Me.PanelAsociados.TabIndex = 1596
        Me.PanelAsociados.Visible = False
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.grdEanAsociados)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl9.Location = New System.Drawing.Point(943, 2)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(672, 228)
        Me.PanelControl9.TabIndex = 1595
        '
        'grdEanAsociados
        '
        Me.grdEanAsociados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEanAsociados.Location = New System.Drawing.Point(2, 2)
        Me.grdEanAsociados.MainView = Me.grdEanAsociadosView
        Me.grdEanAsociados.Name = "grdEanAsociados"
        Me.grdEanAsociados.Size = New System.Drawing.Size(668, 224)
        Me.grdEanAsociados.TabIndex = 1590
        Me.grdEanAsociados.UseEmbeddedNavigator = True
        Me.grdEanAsociados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEanAsociadosView})
        '
        'grdEanAsociadosView
        '
        Me.grdEanAsociadosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEanAsociadosBand})
        Me.grdEanAsociadosView.GridControl = Me.grdEanAsociados
        Me.grdEanAsociadosView.Name = "grdEanAsociadosView"
        Me.grdEanAsociadosView.OptionsSelection.MultiSelect = True
        Me.grdEanAsociadosView.OptionsView.ShowGroupPanel = False
        '
        'grdEanAsociadosBand
        '
        Me.grdEanAsociadosBand.Name = "grdEanAsociadosBand"
        Me.grdEanAsociadosBand.VisibleIndex = 0
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.cmdDesasociar)
        Me.PanelControl8.Controls.Add(Me.cmdAsociar)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl8.Location = New System.Drawing.Point(884, 2)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(59, 228)
        Me.PanelControl8.TabIndex = 1594
        '
        'cmdDesasociar
        '
        Me.cmdDesasociar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDesasociar.ImageOptions.Image = CType(resources.GetObject("cmdDesasociar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDesasociar.Location = New System.Drawing.Point(6, 128)
        Me.cmdDesasociar.Name = "cmdDesasociar"
        Me.cmdDesasociar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDesasociar.Size = New System.Drawing.Size(47, 45)
        ToolTipTitleItem13.Text = "Acción:"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Desasociar Códigos de Barras"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Desasocia Todos los Códigos de Barras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seleccionados en este Lote"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipTitleItem14)
        Me.cmdDesasociar.SuperTip = SuperToolTip13
        Me.cmdDesasociar.TabIndex = 1595
        '
        'cmdAsociar
        '
        Me.cmdAsociar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAsociar.ImageOptions.Image = CType(resources.GetObject("cmdAsociar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAsociar.Location = New System.Drawing.Point(6, 66)
        Me.cmdAsociar.Name = "cmdAsociar"
        Me.cmdAsociar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAsociar.Size = New System.Drawing.Size(47, 45)
        ToolTipTitleItem15.Text = "Acción:"
        ToolTipItem14.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Asociar Códigos de Barras"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Asocia Todos los Códigos de Barras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seleccionados a este Lote"
        SuperToolTip14.Items.Add(ToolTipTitleItem15)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip14.Items.Add(ToolTipTitleItem16)
        Me.cmdAsociar.SuperTip = SuperToolTip14
        Me.cmdAsociar.TabIndex = 1593
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.grdEanLibres)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(882, 228)
        Me.PanelControl6.TabIndex = 1592
        '
        'grdEanLibres
        '
        Me.grdEanLibres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEanLibres.Location = New System.Drawing.Point(2, 2)
        Me.grdEanLibres.MainView = Me.grdEanLibresView
        Me.grdEanLibres.Name = "grdEanLibres"
        Me.grdEanLibres.Size = New System.Drawing.Size(878, 224)
        Me.grdEanLibres.TabIndex = 1589
        Me.grdEanLibres.UseEmbeddedNavigator = True
        Me.grdEanLibres.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEanLibresView})
        '
        'grdEanLibresView
        '
        Me.grdEanLibresView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEanLibresBand})
        Me.grdEanLibresView.GridControl = Me.grdEanLibres
        Me.grdEanLibresView.Name = "grdEanLibresView"
        Me.grdEanLibresView.OptionsSelection.MultiSelect = True
        Me.grdEanLibresView.OptionsView.ShowGroupPanel = False
        '
        'grdEanLibresBand
        '
        Me.grdEanLibresBand.Name = "grdEanLibresBand"
        Me.grdEanLibresBand.VisibleIndex = 0
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.grdListdoEan)
        Me.NavigationPage3.Controls.Add(Me.PanelControl1)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1617, 648)
        '
        'grdListdoEan
        '
        Me.grdListdoEan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdListdoEan.Location = New System.Drawing.Point(0, 40)
        Me.grdListdoEan.MainView = Me.grdListdoEanView
        Me.grdListdoEan.Name = "grdListdoEan"
        Me.grdListdoEan.Size = New System.Drawing.Size(1617, 608)
        Me.grdListdoEan.TabIndex = 1591
        Me.grdListdoEan.UseEmbeddedNavigator = True
        Me.grdListdoEan.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdListdoEanView})
        '
        'grdListdoEanView
        '
        Me.grdListdoEanView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdListdoEanBand})
        Me.grdListdoEanView.GridControl = Me.grdListdoEan
        Me.grdListdoEanView.Name = "grdListdoEanView"
        Me.grdListdoEanView.OptionsSelection.MultiSelect = True
        Me.grdListdoEanView.OptionsView.ShowGroupPanel = False
        '
        'grdListdoEanBand
        '
        Me.grdListdoEanBand.Name = "grdListdoEanBand"
        Me.grdListdoEanBand.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.scListado)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1617, 40)
        Me.PanelControl1.TabIndex = 1632
        '
        'scListado
        '
        Me.scListado.Client = Me.grdListdoEan
        Me.scListado.Location = New System.Drawing.Point(23, 9)
        Me.scListado.Name = "scListado"
        Me.scListado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scListado.Properties.Appearance.Options.UseFont = True
        Me.scListado.Properties.AutoHeight = False
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem17.Text = "Activar Filtros"
        ToolTipItem15.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip15.Items.Add(ToolTipTitleItem17)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem18.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem18.Text = "Exportar a Excel"
        ToolTipItem16.Text = "Exporta la Rejilla a Excel"
        SuperToolTip16.Items.Add(ToolTipTitleItem18)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem19.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem19.Text = "Guardar Rejilla"
        ToolTipItem17.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip17.Items.Add(ToolTipTitleItem19)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem20.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem20.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem18.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su " &
    "estado Original"
        SuperToolTip18.Items.Add(ToolTipTitleItem20)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem21.Text = "Agrupar Celdas"
        ToolTipItem19.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem19.Text = "Combina las Celdas de igual Valor"
        SuperToolTip19.Items.Add(ToolTipTitleItem21)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        EditorButtonImageOptions18.Image = CType(resources.GetObject("EditorButtonImageOptions18.Image"), System.Drawing.Image)
        ToolTipTitleItem22.Text = "Quitar Filtros"
        ToolTipItem20.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem20.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip20.Items.Add(ToolTipTitleItem22)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.scListado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip19, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip20, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scListado.Properties.Client = Me.grdListdoEan
        Me.scListado.Properties.FindDelay = 100
        Me.scListado.Properties.NullValuePrompt = "Buscar..."
        Me.scListado.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scListado.Properties.ShowSearchButton = False
        Me.scListado.Size = New System.Drawing.Size(260, 26)
        Me.scListado.TabIndex = 2242
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(195, 732)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1617, 20)
        Me.LabelControl1.TabIndex = 1747
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(175, 20)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(20, 732)
        Me.LabelControl10.TabIndex = 1745
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl11.Location = New System.Drawing.Point(1812, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(20, 732)
        Me.LabelControl11.TabIndex = 1746
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl17)
        Me.PanelControl5.Controls.Add(Me.LabelControl38)
        Me.PanelControl5.Controls.Add(Me.LabelControl12)
        Me.PanelControl5.Controls.Add(Me.LabelControl30)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(195, 20)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1617, 64)
        Me.PanelControl5.TabIndex = 1744
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(554, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "LOTES / PACKS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1617, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(1617, 1)
        Me.LabelControl12.TabIndex = 1698
        Me.LabelControl12.Tag = ""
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
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1832, 20)
        Me.LabelControl8.TabIndex = 1748
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(23, 18)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(373, 21)
        Me.LabelControl4.TabIndex = 2298
        Me.LabelControl4.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCIÓN"
        '
        'chkTachado
        '
        Me.chkTachado.Location = New System.Drawing.Point(723, 13)
        Me.chkTachado.Name = "chkTachado"
        Me.chkTachado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTachado.Properties.Appearance.Options.UseFont = True
        Me.chkTachado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTachado.Properties.AutoHeight = False
        Me.chkTachado.Properties.Caption = "Tachado"
        Me.chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkTachado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkTachado.Size = New System.Drawing.Size(78, 31)
        Me.chkTachado.TabIndex = 2297
        Me.chkTachado.Tag = ""
        '
        'chkSubrayado
        '
        Me.chkSubrayado.Location = New System.Drawing.Point(605, 13)
        Me.chkSubrayado.Name = "chkSubrayado"
        Me.chkSubrayado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubrayado.Properties.Appearance.Options.UseFont = True
        Me.chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSubrayado.Properties.AutoHeight = False
        Me.chkSubrayado.Properties.Caption = "Subrayado"
        Me.chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkSubrayado.Size = New System.Drawing.Size(94, 31)
        Me.chkSubrayado.TabIndex = 2296
        Me.chkSubrayado.Tag = ""
        '
        'chkItalica
        '
        Me.chkItalica.Location = New System.Drawing.Point(516, 13)
        Me.chkItalica.Name = "chkItalica"
        Me.chkItalica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItalica.Properties.Appearance.Options.UseFont = True
        Me.chkItalica.Properties.Appearance.Options.UseTextOptions = True
        Me.chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkItalica.Properties.AutoHeight = False
        Me.chkItalica.Properties.Caption = "Itálica"
        Me.chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkItalica.Size = New System.Drawing.Size(65, 31)
        Me.chkItalica.TabIndex = 2295
        Me.chkItalica.Tag = ""
        '
        'chkNegrita
        '
        Me.chkNegrita.Location = New System.Drawing.Point(422, 13)
        Me.chkNegrita.Name = "chkNegrita"
        Me.chkNegrita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNegrita.Properties.Appearance.Options.UseFont = True
        Me.chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        Me.chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkNegrita.Properties.AutoHeight = False
        Me.chkNegrita.Properties.Caption = "Negrita"
        Me.chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkNegrita.Size = New System.Drawing.Size(70, 31)
        Me.chkNegrita.TabIndex = 2294
        Me.chkNegrita.Tag = ""
        '
        'ColorFondo
        '
        Me.ColorFondo.EditValue = System.Drawing.Color.White
        Me.ColorFondo.Location = New System.Drawing.Point(1388, 10)
        Me.ColorFondo.Name = "ColorFondo"
        Me.ColorFondo.Properties.AdvancedModeOptions.Label = "Fondo:"
        Me.ColorFondo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFondo.Properties.Appearance.Options.UseFont = True
        Me.ColorFondo.Properties.AutoHeight = False
        Me.ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorFondo.Properties.NullColor = System.Drawing.Color.Empty
        Me.ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFondo.Size = New System.Drawing.Size(134, 36)
        Me.ColorFondo.TabIndex = 2293
        '
        'cmdGuardarFuente
        '
        Me.cmdGuardarFuente.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardarFuente.Appearance.Options.UseFont = True
        Me.cmdGuardarFuente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        Me.cmdGuardarFuente.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        Me.cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarFuente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarFuente.Location = New System.Drawing.Point(1528, 6)
        Me.cmdGuardarFuente.Name = "cmdGuardarFuente"
        Me.cmdGuardarFuente.Size = New System.Drawing.Size(74, 45)
        Me.cmdGuardarFuente.TabIndex = 2291
        Me.cmdGuardarFuente.Text = "Aceptar"
        '
        'ColorFuente
        '
        Me.ColorFuente.EditValue = System.Drawing.Color.Black
        Me.ColorFuente.Location = New System.Drawing.Point(1248, 10)
        Me.ColorFuente.Name = "ColorFuente"
        Me.ColorFuente.Properties.AdvancedModeOptions.Label = "Fuente:"
        Me.ColorFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFuente.Properties.Appearance.Options.UseFont = True
        Me.ColorFuente.Properties.AutoHeight = False
        Me.ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorFuente.Properties.NullColor = System.Drawing.Color.Empty
        Me.ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFuente.Size = New System.Drawing.Size(134, 36)
        Me.ColorFuente.TabIndex = 2292
        '
        'feFuenteLinea
        '
        Me.feFuenteLinea.Location = New System.Drawing.Point(860, 10)
        Me.feFuenteLinea.Name = "feFuenteLinea"
        Me.feFuenteLinea.Properties.AdvancedModeOptions.Label = "Fuente:"
        Me.feFuenteLinea.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feFuenteLinea.Properties.Appearance.Options.UseFont = True
        Me.feFuenteLinea.Properties.AutoHeight = False
        Me.feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.feFuenteLinea.Size = New System.Drawing.Size(295, 36)
        Me.feFuenteLinea.TabIndex = 2289
        '
        'seTamaño
        '
        Me.seTamaño.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.seTamaño.Location = New System.Drawing.Point(1161, 10)
        Me.seTamaño.Name = "seTamaño"
        Me.seTamaño.Properties.AccessibleName = "Entero"
        Me.seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        Me.seTamaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seTamaño.Properties.Appearance.Options.UseFont = True
        Me.seTamaño.Properties.AutoHeight = False
        Me.seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTamaño.Size = New System.Drawing.Size(81, 36)
        Me.seTamaño.TabIndex = 2290
        '
        'frmLotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1832, 752)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Controls.Add(Me.LabelControl8)
        Me.Name = "frmLotes"
        Me.Text = "Lotes / Packs"
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLotesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelAltaMuestra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltaMuestra.ResumeLayout(False)
        Me.PanelAltaMuestra.PerformLayout()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        CType(Me.chkPack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifaAplicar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFormatoCelda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFormatoCelda.ResumeLayout(False)
        Me.PanelFormatoCelda.PerformLayout()
        CType(Me.PanelAsociados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAsociados.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.grdEanAsociados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEanAsociadosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.grdEanLibres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEanLibresView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.grdListdoEan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListdoEanView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scListado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
