Partial Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstratComerFinanciera))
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
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem21 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem22 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem23 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject109 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject110 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject111 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject112 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions29 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject113 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject114 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject115 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject116 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject117 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject118 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject119 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject120 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem30 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject121 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject122 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject123 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject124 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem31 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject125 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject126 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject127 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem32 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject131 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject132 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem33 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem34 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject137 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject138 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem35 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem36 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject145 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject146 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject147 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject148 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem37 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions38 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject149 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject150 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject151 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject152 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem38 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions39 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject153 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject154 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject155 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject156 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem39 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions40 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject157 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject158 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject159 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject160 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions41 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject161 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject162 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject163 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject164 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem41 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions42 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject165 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject166 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject167 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject168 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem42 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdLineas = New DevExpress.XtraGrid.GridControl()
        Me.grdLineasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOKConcepto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelConcepto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtConcepto = New DevExpress.XtraEditors.TextEdit()
        Me.cmdBuscarGrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.seAño = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAnual = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabComercial = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlEstrategiaComercial1 = New ctlEstrategiaComercial()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.TabFinanciera = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabCliPend = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdCliPend = New DevExpress.XtraGrid.GridControl()
        Me.grdCliPendView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdCliPendBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.scCliPend = New DevExpress.XtraEditors.SearchControl()
        Me.TabGarantias = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdGarantias = New DevExpress.XtraGrid.GridControl()
        Me.grdGarantiasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGarantiasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtAnotacionesGarantia = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteGarantia = New DevExpress.XtraEditors.TextEdit()
        Me.scBuscarGarantia = New DevExpress.XtraEditors.SearchControl()
        Me.txtGarantia = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancelGarantia = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOkGarantia = New DevExpress.XtraEditors.SimpleButton()
        Me.TabProPend = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdProPend = New DevExpress.XtraGrid.GridControl()
        Me.grdProPendView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdProPendBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.scProPend = New DevExpress.XtraEditors.SearchControl()
        Me.TabTasas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdTasas = New DevExpress.XtraGrid.GridControl()
        Me.grdTasasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdTasasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.txtAnotacionesTasas = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteTasas = New DevExpress.XtraEditors.TextEdit()
        Me.scTasas = New DevExpress.XtraEditors.SearchControl()
        Me.txtProveTasas = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancelTasas = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOKTasas = New DevExpress.XtraEditors.SimpleButton()
        Me.TabPrincipales = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdPrincipal = New DevExpress.XtraGrid.GridControl()
        Me.grdPrincipalView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPrincipalBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdRecalcularPrincipal = New DevExpress.XtraEditors.SimpleButton()
        Me.scPrincipales = New DevExpress.XtraEditors.SearchControl()
        Me.TabActivos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdActivos = New DevExpress.XtraGrid.GridControl()
        Me.grdActivosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdActivosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.txtLocalizaActivos = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtValorActivos = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.slueActivos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueActivosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPrecompraActivos = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdGrupoActivos = New DevExpress.XtraEditors.SimpleButton()
        Me.scActivos = New DevExpress.XtraEditors.SearchControl()
        Me.txtDescriActivos = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancelActivos = New DevExpress.XtraEditors.SimpleButton()
        Me.Label40 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOKactivos = New DevExpress.XtraEditors.SimpleButton()
        Me.TabEstadoCuentas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlHojaCalculo1 = New Funciones.ctlHojaCalculo()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.grdLineas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLineasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabComercial.SuspendLayout()
        Me.TabFinanciera.SuspendLayout()
        Me.TabCliPend.SuspendLayout()
        CType(Me.grdCliPend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCliPendView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.scCliPend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGarantias.SuspendLayout()
        CType(Me.grdGarantias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGarantiasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtAnotacionesGarantia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteGarantia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscarGarantia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGarantia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabProPend.SuspendLayout()
        CType(Me.grdProPend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProPendView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.scProPend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTasas.SuspendLayout()
        CType(Me.grdTasas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTasasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtAnotacionesTasas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTasas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scTasas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProveTasas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPrincipales.SuspendLayout()
        CType(Me.grdPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPrincipalView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.scPrincipales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabActivos.SuspendLayout()
        CType(Me.grdActivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdActivosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.txtLocalizaActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueActivosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecompraActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEstadoCuentas.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdLineas
        '
        Me.grdLineas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLineas.Location = New System.Drawing.Point(0, 100)
        Me.grdLineas.MainView = Me.grdLineasView
        Me.grdLineas.Name = "grdLineas"
        Me.grdLineas.Size = New System.Drawing.Size(1781, 640)
        Me.grdLineas.TabIndex = 2273
        Me.grdLineas.UseEmbeddedNavigator = True
        Me.grdLineas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdLineasView})
        '
        'grdLineasView
        '
        Me.grdLineasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridLotesBand})
        Me.grdLineasView.GridControl = Me.grdLineas
        Me.grdLineasView.Name = "grdLineasView"
        Me.grdLineasView.OptionsView.ShowGroupPanel = False
        '
        'GridLotesBand
        '
        Me.GridLotesBand.Name = "GridLotesBand"
        Me.GridLotesBand.VisibleIndex = 0
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdLineas
        Me.ctlBuscar.Location = New System.Drawing.Point(25, 68)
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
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
        Me.ctlBuscar.Properties.Client = Me.grdLineas
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2276
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(11, 9)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl9.TabIndex = 2268
        Me.LabelControl9.Text = "Año"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(503, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl1.TabIndex = 2271
        Me.LabelControl1.Text = "Concepto"
        '
        'cmdOKConcepto
        '
        Me.cmdOKConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKConcepto.Appearance.Options.UseFont = True
        Me.cmdOKConcepto.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKConcepto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKConcepto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKConcepto.Location = New System.Drawing.Point(1130, 30)
        Me.cmdOKConcepto.Name = "cmdOKConcepto"
        Me.cmdOKConcepto.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKConcepto.TabIndex = 3
        Me.cmdOKConcepto.TabStop = False
        '
        'cmdCancelConcepto
        '
        Me.cmdCancelConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelConcepto.Appearance.Options.UseFont = True
        Me.cmdCancelConcepto.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelConcepto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelConcepto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelConcepto.Location = New System.Drawing.Point(1158, 30)
        Me.cmdCancelConcepto.Name = "cmdCancelConcepto"
        Me.cmdCancelConcepto.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelConcepto.TabIndex = 4
        Me.cmdCancelConcepto.TabStop = False
        '
        'txtConcepto
        '
        Me.txtConcepto.EditValue = ""
        Me.txtConcepto.Location = New System.Drawing.Point(503, 30)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Properties.AutoHeight = False
        Me.txtConcepto.Size = New System.Drawing.Size(529, 23)
        Me.txtConcepto.TabIndex = 1
        Me.txtConcepto.Tag = ""
        '
        'cmdBuscarGrupo
        '
        Me.cmdBuscarGrupo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBuscarGrupo.Appearance.Options.UseFont = True
        Me.cmdBuscarGrupo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdBuscarGrupo.ImageOptions.SvgImage = CType(resources.GetObject("cmdBuscarGrupo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBuscarGrupo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBuscarGrupo.Location = New System.Drawing.Point(25, 30)
        Me.cmdBuscarGrupo.Name = "cmdBuscarGrupo"
        Me.cmdBuscarGrupo.Size = New System.Drawing.Size(25, 23)
        Me.cmdBuscarGrupo.TabIndex = 2275
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(51, 11)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(44, 17)
        Me.LabelControl43.TabIndex = 2274
        Me.LabelControl43.Text = "GRUPO"
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = ""
        Me.slueGrupos.Location = New System.Drawing.Point(51, 30)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Size = New System.Drawing.Size(446, 23)
        Me.slueGrupos.TabIndex = 0
        Me.slueGrupos.Tag = ""
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'seAño
        '
        Me.seAño.EditValue = New Decimal(New Integer() {2023, 0, 0, 0})
        Me.seAño.Location = New System.Drawing.Point(39, 5)
        Me.seAño.Name = "seAño"
        Me.seAño.Properties.AutoHeight = False
        Me.seAño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.seAño.Properties.MaskSettings.Set("mask", "f0")
        Me.seAño.Size = New System.Drawing.Size(53, 23)
        Me.seAño.TabIndex = 2267
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(1048, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl2.TabIndex = 2280
        Me.LabelControl2.Text = "Importe Anual"
        '
        'txtAnual
        '
        Me.txtAnual.EditValue = "0"
        Me.txtAnual.Location = New System.Drawing.Point(1038, 30)
        Me.txtAnual.Name = "txtAnual"
        Me.txtAnual.Properties.AccessibleName = "Precio"
        Me.txtAnual.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnual.Properties.Appearance.Options.UseFont = True
        Me.txtAnual.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAnual.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAnual.Properties.AutoHeight = False
        Me.txtAnual.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAnual.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAnual.Properties.MaskSettings.Set("mask", "c")
        Me.txtAnual.Properties.NullText = "0"
        Me.txtAnual.Size = New System.Drawing.Size(86, 23)
        Me.txtAnual.TabIndex = 2
        Me.txtAnual.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.slueGrupos)
        Me.PanelControl1.Controls.Add(Me.txtAnual)
        Me.PanelControl1.Controls.Add(Me.LabelControl43)
        Me.PanelControl1.Controls.Add(Me.cmdBuscarGrupo)
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Controls.Add(Me.txtConcepto)
        Me.PanelControl1.Controls.Add(Me.cmdCancelConcepto)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.cmdOKConcepto)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1781, 100)
        Me.PanelControl1.TabIndex = 2281
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.Location = New System.Drawing.Point(1801, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(20, 808)
        Me.LabelControl7.TabIndex = 2284
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(20, 808)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1801, 20)
        Me.LabelControl8.TabIndex = 2283
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(20, 828)
        Me.LabelControl10.TabIndex = 2282
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabComercial)
        Me.TabPane.Controls.Add(Me.TabFinanciera)
        Me.TabPane.Controls.Add(Me.TabCliPend)
        Me.TabPane.Controls.Add(Me.TabGarantias)
        Me.TabPane.Controls.Add(Me.TabProPend)
        Me.TabPane.Controls.Add(Me.TabTasas)
        Me.TabPane.Controls.Add(Me.TabPrincipales)
        Me.TabPane.Controls.Add(Me.TabActivos)
        Me.TabPane.Controls.Add(Me.TabEstadoCuentas)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(20, 33)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabComercial, Me.TabFinanciera, Me.TabCliPend, Me.TabGarantias, Me.TabProPend, Me.TabTasas, Me.TabActivos, Me.TabPrincipales, Me.TabEstadoCuentas})
        Me.TabPane.RegularSize = New System.Drawing.Size(1781, 775)
        Me.TabPane.SelectedPage = Me.TabFinanciera
        Me.TabPane.Size = New System.Drawing.Size(1781, 775)
        Me.TabPane.TabIndex = 2285
        Me.TabPane.Text = "TabPane2"
        '
        'TabComercial
        '
        Me.TabComercial.Caption = "Estrategia Comercial"
        Me.TabComercial.Controls.Add(Me.CtlEstrategiaComercial1)
        Me.TabComercial.Controls.Add(Me.LabelControl33)
        Me.TabComercial.ImageOptions.SvgImage = CType(resources.GetObject("TabComercial.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabComercial.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabComercial.Name = "TabComercial"
        Me.TabComercial.Size = New System.Drawing.Size(1781, 740)
        '
        'CtlEstrategiaComercial1
        '
        Me.CtlEstrategiaComercial1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlEstrategiaComercial1.Location = New System.Drawing.Point(0, 8)
        Me.CtlEstrategiaComercial1.Name = "CtlEstrategiaComercial1"
        Me.CtlEstrategiaComercial1.Size = New System.Drawing.Size(1781, 732)
        Me.CtlEstrategiaComercial1.TabIndex = 1816
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl33.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl33.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(1781, 8)
        Me.LabelControl33.TabIndex = 1815
        '
        'TabFinanciera
        '
        Me.TabFinanciera.Caption = "Cierre Gastos Mensuales"
        Me.TabFinanciera.Controls.Add(Me.grdLineas)
        Me.TabFinanciera.Controls.Add(Me.PanelControl1)
        Me.TabFinanciera.ImageOptions.SvgImage = CType(resources.GetObject("TabFinanciera.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabFinanciera.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabFinanciera.Name = "TabFinanciera"
        Me.TabFinanciera.Size = New System.Drawing.Size(1781, 740)
        '
        'TabCliPend
        '
        Me.TabCliPend.Caption = "Clientes Pendientes"
        Me.TabCliPend.Controls.Add(Me.grdCliPend)
        Me.TabCliPend.Controls.Add(Me.PanelControl4)
        Me.TabCliPend.ImageOptions.SvgImage = CType(resources.GetObject("TabCliPend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCliPend.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCliPend.Name = "TabCliPend"
        Me.TabCliPend.Size = New System.Drawing.Size(1781, 740)
        '
        'grdCliPend
        '
        Me.grdCliPend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCliPend.Location = New System.Drawing.Point(0, 40)
        Me.grdCliPend.MainView = Me.grdCliPendView
        Me.grdCliPend.Name = "grdCliPend"
        Me.grdCliPend.Size = New System.Drawing.Size(1781, 700)
        Me.grdCliPend.TabIndex = 2288
        Me.grdCliPend.UseEmbeddedNavigator = True
        Me.grdCliPend.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCliPendView})
        '
        'grdCliPendView
        '
        Me.grdCliPendView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCliPendBand})
        Me.grdCliPendView.GridControl = Me.grdCliPend
        Me.grdCliPendView.Name = "grdCliPendView"
        Me.grdCliPendView.OptionsView.ShowGroupPanel = False
        '
        'grdCliPendBand
        '
        Me.grdCliPendBand.Name = "grdCliPendBand"
        Me.grdCliPendBand.VisibleIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.scCliPend)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1781, 40)
        Me.PanelControl4.TabIndex = 2289
        '
        'scCliPend
        '
        Me.scCliPend.Client = Me.grdCliPend
        Me.scCliPend.Location = New System.Drawing.Point(25, 9)
        Me.scCliPend.Name = "scCliPend"
        Me.scCliPend.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scCliPend.Properties.Appearance.Options.UseFont = True
        Me.scCliPend.Properties.AutoHeight = False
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
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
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
        Me.scCliPend.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scCliPend.Properties.Client = Me.grdCliPend
        Me.scCliPend.Properties.FindDelay = 100
        Me.scCliPend.Properties.NullValuePrompt = "Buscar..."
        Me.scCliPend.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scCliPend.Properties.ShowSearchButton = False
        Me.scCliPend.Size = New System.Drawing.Size(260, 26)
        Me.scCliPend.TabIndex = 2277
        '
        'TabGarantias
        '
        Me.TabGarantias.Caption = "Garantías y Otros"
        Me.TabGarantias.Controls.Add(Me.grdGarantias)
        Me.TabGarantias.Controls.Add(Me.PanelControl3)
        Me.TabGarantias.ImageOptions.SvgImage = CType(resources.GetObject("TabGarantias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabGarantias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabGarantias.Name = "TabGarantias"
        Me.TabGarantias.Size = New System.Drawing.Size(1781, 740)
        '
        'grdGarantias
        '
        Me.grdGarantias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGarantias.Location = New System.Drawing.Point(0, 100)
        Me.grdGarantias.MainView = Me.grdGarantiasView
        Me.grdGarantias.Name = "grdGarantias"
        Me.grdGarantias.Size = New System.Drawing.Size(1781, 640)
        Me.grdGarantias.TabIndex = 2282
        Me.grdGarantias.UseEmbeddedNavigator = True
        Me.grdGarantias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdGarantiasView})
        '
        'grdGarantiasView
        '
        Me.grdGarantiasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdGarantiasBand})
        Me.grdGarantiasView.GridControl = Me.grdGarantias
        Me.grdGarantiasView.Name = "grdGarantiasView"
        Me.grdGarantiasView.OptionsView.ShowGroupPanel = False
        '
        'grdGarantiasBand
        '
        Me.grdGarantiasBand.Name = "grdGarantiasBand"
        Me.grdGarantiasBand.VisibleIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.txtAnotacionesGarantia)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.txtImporteGarantia)
        Me.PanelControl3.Controls.Add(Me.scBuscarGarantia)
        Me.PanelControl3.Controls.Add(Me.txtGarantia)
        Me.PanelControl3.Controls.Add(Me.cmdCancelGarantia)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.cmdOkGarantia)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1781, 100)
        Me.PanelControl3.TabIndex = 2283
        '
        'txtAnotacionesGarantia
        '
        Me.txtAnotacionesGarantia.EditValue = ""
        Me.txtAnotacionesGarantia.Location = New System.Drawing.Point(535, 30)
        Me.txtAnotacionesGarantia.Name = "txtAnotacionesGarantia"
        Me.txtAnotacionesGarantia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnotacionesGarantia.Properties.Appearance.Options.UseFont = True
        Me.txtAnotacionesGarantia.Properties.AutoHeight = False
        Me.txtAnotacionesGarantia.Size = New System.Drawing.Size(589, 23)
        Me.txtAnotacionesGarantia.TabIndex = 2281
        Me.txtAnotacionesGarantia.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(535, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl4.TabIndex = 2282
        Me.LabelControl4.Text = "Anotaciones"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(453, 11)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 2280
        Me.LabelControl3.Text = "Importe"
        '
        'txtImporteGarantia
        '
        Me.txtImporteGarantia.EditValue = "0"
        Me.txtImporteGarantia.Location = New System.Drawing.Point(443, 30)
        Me.txtImporteGarantia.Name = "txtImporteGarantia"
        Me.txtImporteGarantia.Properties.AccessibleName = "Precio"
        Me.txtImporteGarantia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteGarantia.Properties.Appearance.Options.UseFont = True
        Me.txtImporteGarantia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteGarantia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteGarantia.Properties.AutoHeight = False
        Me.txtImporteGarantia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteGarantia.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteGarantia.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteGarantia.Properties.NullText = "0"
        Me.txtImporteGarantia.Size = New System.Drawing.Size(86, 23)
        Me.txtImporteGarantia.TabIndex = 2
        Me.txtImporteGarantia.Tag = ""
        '
        'scBuscarGarantia
        '
        Me.scBuscarGarantia.Client = Me.grdGarantias
        Me.scBuscarGarantia.Location = New System.Drawing.Point(25, 68)
        Me.scBuscarGarantia.Name = "scBuscarGarantia"
        Me.scBuscarGarantia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscarGarantia.Properties.Appearance.Options.UseFont = True
        Me.scBuscarGarantia.Properties.AutoHeight = False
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
        ToolTipItem16.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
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
        Me.scBuscarGarantia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarGarantia.Properties.Client = Me.grdGarantias
        Me.scBuscarGarantia.Properties.FindDelay = 100
        Me.scBuscarGarantia.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarGarantia.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscarGarantia.Properties.ShowSearchButton = False
        Me.scBuscarGarantia.Size = New System.Drawing.Size(260, 26)
        Me.scBuscarGarantia.TabIndex = 2276
        '
        'txtGarantia
        '
        Me.txtGarantia.EditValue = ""
        Me.txtGarantia.Location = New System.Drawing.Point(25, 30)
        Me.txtGarantia.Name = "txtGarantia"
        Me.txtGarantia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGarantia.Properties.Appearance.Options.UseFont = True
        Me.txtGarantia.Properties.AutoHeight = False
        Me.txtGarantia.Size = New System.Drawing.Size(412, 23)
        Me.txtGarantia.TabIndex = 1
        Me.txtGarantia.Tag = ""
        '
        'cmdCancelGarantia
        '
        Me.cmdCancelGarantia.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelGarantia.Appearance.Options.UseFont = True
        Me.cmdCancelGarantia.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelGarantia.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelGarantia.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelGarantia.Location = New System.Drawing.Point(1158, 30)
        Me.cmdCancelGarantia.Name = "cmdCancelGarantia"
        Me.cmdCancelGarantia.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelGarantia.TabIndex = 4
        Me.cmdCancelGarantia.TabStop = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(25, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl5.TabIndex = 2271
        Me.LabelControl5.Text = "Garantía"
        '
        'cmdOkGarantia
        '
        Me.cmdOkGarantia.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOkGarantia.Appearance.Options.UseFont = True
        Me.cmdOkGarantia.ImageOptions.SvgImage = CType(resources.GetObject("cmdOkGarantia.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOkGarantia.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOkGarantia.Location = New System.Drawing.Point(1130, 30)
        Me.cmdOkGarantia.Name = "cmdOkGarantia"
        Me.cmdOkGarantia.Size = New System.Drawing.Size(22, 23)
        Me.cmdOkGarantia.TabIndex = 3
        Me.cmdOkGarantia.TabStop = False
        '
        'TabProPend
        '
        Me.TabProPend.Caption = "Proveedores Pendientes"
        Me.TabProPend.Controls.Add(Me.grdProPend)
        Me.TabProPend.Controls.Add(Me.PanelControl5)
        Me.TabProPend.ImageOptions.SvgImage = CType(resources.GetObject("TabProPend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabProPend.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabProPend.Name = "TabProPend"
        Me.TabProPend.Size = New System.Drawing.Size(1781, 740)
        '
        'grdProPend
        '
        Me.grdProPend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProPend.Location = New System.Drawing.Point(0, 40)
        Me.grdProPend.MainView = Me.grdProPendView
        Me.grdProPend.Name = "grdProPend"
        Me.grdProPend.Size = New System.Drawing.Size(1781, 700)
        Me.grdProPend.TabIndex = 2290
        Me.grdProPend.UseEmbeddedNavigator = True
        Me.grdProPend.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdProPendView})
        '
        'grdProPendView
        '
        Me.grdProPendView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdProPendBand})
        Me.grdProPendView.GridControl = Me.grdProPend
        Me.grdProPendView.Name = "grdProPendView"
        Me.grdProPendView.OptionsView.ShowGroupPanel = False
        '
        'grdProPendBand
        '
        Me.grdProPendBand.Name = "grdProPendBand"
        Me.grdProPendBand.VisibleIndex = 0
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.scProPend)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1781, 40)
        Me.PanelControl5.TabIndex = 2291
        '
        'scProPend
        '
        Me.scProPend.Client = Me.grdProPend
        Me.scProPend.Location = New System.Drawing.Point(25, 9)
        Me.scProPend.Name = "scProPend"
        Me.scProPend.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scProPend.Properties.Appearance.Options.UseFont = True
        Me.scProPend.Properties.AutoHeight = False
        EditorButtonImageOptions19.SvgImage = CType(resources.GetObject("EditorButtonImageOptions19.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions19.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem19.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem19.Text = "Activar Filtros"
        ToolTipItem19.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        EditorButtonImageOptions20.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions20.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem20.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem20.Text = "Exportar a Excel"
        ToolTipItem20.Text = "Exporta la Rejilla a Excel"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        EditorButtonImageOptions21.ImageUri.Uri = "Save"
        EditorButtonImageOptions21.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem21.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem21.Text = "Guardar Rejilla"
        ToolTipItem21.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipSeparatorItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        EditorButtonImageOptions22.SvgImage = CType(resources.GetObject("EditorButtonImageOptions22.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions22.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem22.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem22.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem22.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        EditorButtonImageOptions23.SvgImage = CType(resources.GetObject("EditorButtonImageOptions23.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions23.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem23.Text = "Agrupar Celdas"
        ToolTipItem23.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem23.Text = "Combina las Celdas de igual Valor"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        EditorButtonImageOptions24.Image = CType(resources.GetObject("EditorButtonImageOptions24.Image"), System.Drawing.Image)
        ToolTipTitleItem24.Text = "Quitar Filtros"
        ToolTipItem24.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem24.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.scProPend.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, SuperToolTip19, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, SuperToolTip20, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, SuperToolTip21, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, SuperToolTip22, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, SuperToolTip23, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, SuperToolTip24, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scProPend.Properties.Client = Me.grdProPend
        Me.scProPend.Properties.FindDelay = 100
        Me.scProPend.Properties.NullValuePrompt = "Buscar..."
        Me.scProPend.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scProPend.Properties.ShowSearchButton = False
        Me.scProPend.Size = New System.Drawing.Size(260, 26)
        Me.scProPend.TabIndex = 2277
        '
        'TabTasas
        '
        Me.TabTasas.Caption = "Tasas y Otros"
        Me.TabTasas.Controls.Add(Me.grdTasas)
        Me.TabTasas.Controls.Add(Me.PanelControl6)
        Me.TabTasas.ImageOptions.SvgImage = CType(resources.GetObject("TabTasas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabTasas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabTasas.Name = "TabTasas"
        Me.TabTasas.Size = New System.Drawing.Size(1781, 740)
        '
        'grdTasas
        '
        Me.grdTasas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTasas.Location = New System.Drawing.Point(0, 100)
        Me.grdTasas.MainView = Me.grdTasasView
        Me.grdTasas.Name = "grdTasas"
        Me.grdTasas.Size = New System.Drawing.Size(1781, 640)
        Me.grdTasas.TabIndex = 2284
        Me.grdTasas.UseEmbeddedNavigator = True
        Me.grdTasas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdTasasView})
        '
        'grdTasasView
        '
        Me.grdTasasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTasasBand})
        Me.grdTasasView.GridControl = Me.grdTasas
        Me.grdTasasView.Name = "grdTasasView"
        Me.grdTasasView.OptionsView.ShowGroupPanel = False
        '
        'grdTasasBand
        '
        Me.grdTasasBand.Name = "grdTasasBand"
        Me.grdTasasBand.VisibleIndex = 0
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.txtAnotacionesTasas)
        Me.PanelControl6.Controls.Add(Me.LabelControl6)
        Me.PanelControl6.Controls.Add(Me.LabelControl11)
        Me.PanelControl6.Controls.Add(Me.txtImporteTasas)
        Me.PanelControl6.Controls.Add(Me.scTasas)
        Me.PanelControl6.Controls.Add(Me.txtProveTasas)
        Me.PanelControl6.Controls.Add(Me.cmdCancelTasas)
        Me.PanelControl6.Controls.Add(Me.LabelControl12)
        Me.PanelControl6.Controls.Add(Me.cmdOKTasas)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1781, 100)
        Me.PanelControl6.TabIndex = 2285
        '
        'txtAnotacionesTasas
        '
        Me.txtAnotacionesTasas.EditValue = ""
        Me.txtAnotacionesTasas.Location = New System.Drawing.Point(535, 30)
        Me.txtAnotacionesTasas.Name = "txtAnotacionesTasas"
        Me.txtAnotacionesTasas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnotacionesTasas.Properties.Appearance.Options.UseFont = True
        Me.txtAnotacionesTasas.Properties.AutoHeight = False
        Me.txtAnotacionesTasas.Size = New System.Drawing.Size(589, 23)
        Me.txtAnotacionesTasas.TabIndex = 2281
        Me.txtAnotacionesTasas.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(535, 11)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl6.TabIndex = 2282
        Me.LabelControl6.Text = "Anotaciones"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(453, 11)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl11.TabIndex = 2280
        Me.LabelControl11.Text = "Importe"
        '
        'txtImporteTasas
        '
        Me.txtImporteTasas.EditValue = "0"
        Me.txtImporteTasas.Location = New System.Drawing.Point(443, 30)
        Me.txtImporteTasas.Name = "txtImporteTasas"
        Me.txtImporteTasas.Properties.AccessibleName = "Precio"
        Me.txtImporteTasas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTasas.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTasas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTasas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTasas.Properties.AutoHeight = False
        Me.txtImporteTasas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTasas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteTasas.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteTasas.Properties.NullText = "0"
        Me.txtImporteTasas.Size = New System.Drawing.Size(86, 23)
        Me.txtImporteTasas.TabIndex = 2
        Me.txtImporteTasas.Tag = ""
        '
        'scTasas
        '
        Me.scTasas.Client = Me.grdTasas
        Me.scTasas.Location = New System.Drawing.Point(25, 68)
        Me.scTasas.Name = "scTasas"
        Me.scTasas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scTasas.Properties.Appearance.Options.UseFont = True
        Me.scTasas.Properties.AutoHeight = False
        EditorButtonImageOptions25.SvgImage = CType(resources.GetObject("EditorButtonImageOptions25.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions25.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem25.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage16"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem25.Text = "Activar Filtros"
        ToolTipItem25.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        EditorButtonImageOptions26.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions26.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem26.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem26.Text = "Exportar a Excel"
        ToolTipItem26.Text = "Exporta la Rejilla a Excel"
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        EditorButtonImageOptions27.ImageUri.Uri = "Save"
        EditorButtonImageOptions27.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem27.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem27.Text = "Guardar Rejilla"
        ToolTipItem27.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip27.Items.Add(ToolTipItem27)
        EditorButtonImageOptions28.SvgImage = CType(resources.GetObject("EditorButtonImageOptions28.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions28.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage18"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem28.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip28.Items.Add(ToolTipItem28)
        EditorButtonImageOptions29.SvgImage = CType(resources.GetObject("EditorButtonImageOptions29.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions29.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem29.Text = "Agrupar Celdas"
        ToolTipItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage19"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem29.Text = "Combina las Celdas de igual Valor"
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip29.Items.Add(ToolTipItem29)
        EditorButtonImageOptions30.Image = CType(resources.GetObject("EditorButtonImageOptions30.Image"), System.Drawing.Image)
        ToolTipTitleItem30.Text = "Quitar Filtros"
        ToolTipItem30.ImageOptions.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ToolTipItem30.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipSeparatorItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.scTasas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, SuperToolTip25, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, SuperToolTip26, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, SuperToolTip27, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject109, SerializableAppearanceObject110, SerializableAppearanceObject111, SerializableAppearanceObject112, "", Nothing, SuperToolTip28, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions29, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject113, SerializableAppearanceObject114, SerializableAppearanceObject115, SerializableAppearanceObject116, "", Nothing, SuperToolTip29, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject117, SerializableAppearanceObject118, SerializableAppearanceObject119, SerializableAppearanceObject120, "", Nothing, SuperToolTip30, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scTasas.Properties.Client = Me.grdTasas
        Me.scTasas.Properties.FindDelay = 100
        Me.scTasas.Properties.NullValuePrompt = "Buscar..."
        Me.scTasas.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scTasas.Properties.ShowSearchButton = False
        Me.scTasas.Size = New System.Drawing.Size(260, 26)
        Me.scTasas.TabIndex = 2276
        '
        'txtProveTasas
        '
        Me.txtProveTasas.EditValue = ""
        Me.txtProveTasas.Location = New System.Drawing.Point(25, 30)
        Me.txtProveTasas.Name = "txtProveTasas"
        Me.txtProveTasas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProveTasas.Properties.Appearance.Options.UseFont = True
        Me.txtProveTasas.Properties.AutoHeight = False
        Me.txtProveTasas.Size = New System.Drawing.Size(412, 23)
        Me.txtProveTasas.TabIndex = 1
        Me.txtProveTasas.Tag = ""
        '
        'cmdCancelTasas
        '
        Me.cmdCancelTasas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelTasas.Appearance.Options.UseFont = True
        Me.cmdCancelTasas.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelTasas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelTasas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelTasas.Location = New System.Drawing.Point(1158, 30)
        Me.cmdCancelTasas.Name = "cmdCancelTasas"
        Me.cmdCancelTasas.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelTasas.TabIndex = 4
        Me.cmdCancelTasas.TabStop = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(25, 11)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl12.TabIndex = 2271
        Me.LabelControl12.Text = "Proveedor"
        '
        'cmdOKTasas
        '
        Me.cmdOKTasas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKTasas.Appearance.Options.UseFont = True
        Me.cmdOKTasas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKTasas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKTasas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKTasas.Location = New System.Drawing.Point(1130, 30)
        Me.cmdOKTasas.Name = "cmdOKTasas"
        Me.cmdOKTasas.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKTasas.TabIndex = 3
        Me.cmdOKTasas.TabStop = False
        '
        'TabPrincipales
        '
        Me.TabPrincipales.Caption = "Principales"
        Me.TabPrincipales.Controls.Add(Me.grdPrincipal)
        Me.TabPrincipales.Controls.Add(Me.PanelControl7)
        Me.TabPrincipales.ImageOptions.SvgImage = CType(resources.GetObject("TabPrincipales.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPrincipales.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPrincipales.Name = "TabPrincipales"
        Me.TabPrincipales.Size = New System.Drawing.Size(1781, 740)
        '
        'grdPrincipal
        '
        Me.grdPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPrincipal.Location = New System.Drawing.Point(0, 72)
        Me.grdPrincipal.MainView = Me.grdPrincipalView
        Me.grdPrincipal.Name = "grdPrincipal"
        Me.grdPrincipal.Size = New System.Drawing.Size(1781, 668)
        Me.grdPrincipal.TabIndex = 2286
        Me.grdPrincipal.UseEmbeddedNavigator = True
        Me.grdPrincipal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPrincipalView})
        '
        'grdPrincipalView
        '
        Me.grdPrincipalView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPrincipalBand})
        Me.grdPrincipalView.GridControl = Me.grdPrincipal
        Me.grdPrincipalView.Name = "grdPrincipalView"
        Me.grdPrincipalView.OptionsView.ShowGroupPanel = False
        '
        'grdPrincipalBand
        '
        Me.grdPrincipalBand.Name = "grdPrincipalBand"
        Me.grdPrincipalBand.VisibleIndex = 0
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.cmdRecalcularPrincipal)
        Me.PanelControl7.Controls.Add(Me.scPrincipales)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1781, 72)
        Me.PanelControl7.TabIndex = 2287
        '
        'cmdRecalcularPrincipal
        '
        Me.cmdRecalcularPrincipal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecalcularPrincipal.Appearance.Options.UseFont = True
        Me.cmdRecalcularPrincipal.ImageOptions.SvgImage = CType(resources.GetObject("cmdRecalcularPrincipal.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRecalcularPrincipal.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRecalcularPrincipal.Location = New System.Drawing.Point(25, 5)
        Me.cmdRecalcularPrincipal.Name = "cmdRecalcularPrincipal"
        Me.cmdRecalcularPrincipal.Size = New System.Drawing.Size(89, 28)
        Me.cmdRecalcularPrincipal.TabIndex = 2277
        Me.cmdRecalcularPrincipal.TabStop = False
        Me.cmdRecalcularPrincipal.Text = "Recalcular"
        '
        'scPrincipales
        '
        Me.scPrincipales.Client = Me.grdPrincipal
        Me.scPrincipales.Location = New System.Drawing.Point(25, 39)
        Me.scPrincipales.Name = "scPrincipales"
        Me.scPrincipales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scPrincipales.Properties.Appearance.Options.UseFont = True
        Me.scPrincipales.Properties.AutoHeight = False
        EditorButtonImageOptions31.SvgImage = CType(resources.GetObject("EditorButtonImageOptions31.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions31.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage20"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Activar Filtros"
        ToolTipItem31.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipSeparatorItem31)
        SuperToolTip31.Items.Add(ToolTipItem31)
        EditorButtonImageOptions32.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions32.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem32.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem32.Text = "Exportar a Excel"
        ToolTipItem32.Text = "Exporta la Rejilla a Excel"
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipSeparatorItem32)
        SuperToolTip32.Items.Add(ToolTipItem32)
        EditorButtonImageOptions33.ImageUri.Uri = "Save"
        EditorButtonImageOptions33.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage21"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem33.Text = "Guardar Rejilla"
        ToolTipItem33.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipSeparatorItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        EditorButtonImageOptions34.SvgImage = CType(resources.GetObject("EditorButtonImageOptions34.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions34.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem34.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage22"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem34.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem34.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipSeparatorItem34)
        SuperToolTip34.Items.Add(ToolTipItem34)
        EditorButtonImageOptions35.SvgImage = CType(resources.GetObject("EditorButtonImageOptions35.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions35.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem35.Text = "Agrupar Celdas"
        ToolTipItem35.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage23"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem35.Text = "Combina las Celdas de igual Valor"
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipSeparatorItem35)
        SuperToolTip35.Items.Add(ToolTipItem35)
        EditorButtonImageOptions36.Image = CType(resources.GetObject("EditorButtonImageOptions36.Image"), System.Drawing.Image)
        ToolTipTitleItem36.Text = "Quitar Filtros"
        ToolTipItem36.ImageOptions.Image = CType(resources.GetObject("resource.Image5"), System.Drawing.Image)
        ToolTipItem36.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip36.Items.Add(ToolTipTitleItem36)
        SuperToolTip36.Items.Add(ToolTipSeparatorItem36)
        SuperToolTip36.Items.Add(ToolTipItem36)
        Me.scPrincipales.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject121, SerializableAppearanceObject122, SerializableAppearanceObject123, SerializableAppearanceObject124, "", Nothing, SuperToolTip31, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject125, SerializableAppearanceObject126, SerializableAppearanceObject127, SerializableAppearanceObject128, "", Nothing, SuperToolTip32, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject129, SerializableAppearanceObject130, SerializableAppearanceObject131, SerializableAppearanceObject132, "", Nothing, SuperToolTip33, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, "", Nothing, SuperToolTip34, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject137, SerializableAppearanceObject138, SerializableAppearanceObject139, SerializableAppearanceObject140, "", Nothing, SuperToolTip35, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject141, SerializableAppearanceObject142, SerializableAppearanceObject143, SerializableAppearanceObject144, "", Nothing, SuperToolTip36, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scPrincipales.Properties.Client = Me.grdPrincipal
        Me.scPrincipales.Properties.FindDelay = 100
        Me.scPrincipales.Properties.NullValuePrompt = "Buscar..."
        Me.scPrincipales.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scPrincipales.Properties.ShowSearchButton = False
        Me.scPrincipales.Size = New System.Drawing.Size(260, 26)
        Me.scPrincipales.TabIndex = 2276
        '
        'TabActivos
        '
        Me.TabActivos.Caption = "Activos"
        Me.TabActivos.Controls.Add(Me.grdActivos)
        Me.TabActivos.Controls.Add(Me.PanelControl8)
        Me.TabActivos.ImageOptions.SvgImage = CType(resources.GetObject("TabActivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabActivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabActivos.Name = "TabActivos"
        Me.TabActivos.Size = New System.Drawing.Size(1781, 740)
        '
        'grdActivos
        '
        Me.grdActivos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdActivos.Location = New System.Drawing.Point(0, 100)
        Me.grdActivos.MainView = Me.grdActivosView
        Me.grdActivos.Name = "grdActivos"
        Me.grdActivos.Size = New System.Drawing.Size(1781, 640)
        Me.grdActivos.TabIndex = 2289
        Me.grdActivos.UseEmbeddedNavigator = True
        Me.grdActivos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdActivosView})
        '
        'grdActivosView
        '
        Me.grdActivosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdActivosBand})
        Me.grdActivosView.GridControl = Me.grdActivos
        Me.grdActivosView.Name = "grdActivosView"
        Me.grdActivosView.OptionsView.ShowGroupPanel = False
        '
        'grdActivosBand
        '
        Me.grdActivosBand.Name = "grdActivosBand"
        Me.grdActivosBand.VisibleIndex = 0
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.txtLocalizaActivos)
        Me.PanelControl8.Controls.Add(Me.LabelControl16)
        Me.PanelControl8.Controls.Add(Me.LabelControl15)
        Me.PanelControl8.Controls.Add(Me.txtValorActivos)
        Me.PanelControl8.Controls.Add(Me.LabelControl13)
        Me.PanelControl8.Controls.Add(Me.slueActivos)
        Me.PanelControl8.Controls.Add(Me.txtPrecompraActivos)
        Me.PanelControl8.Controls.Add(Me.LabelControl14)
        Me.PanelControl8.Controls.Add(Me.cmdGrupoActivos)
        Me.PanelControl8.Controls.Add(Me.scActivos)
        Me.PanelControl8.Controls.Add(Me.txtDescriActivos)
        Me.PanelControl8.Controls.Add(Me.cmdCancelActivos)
        Me.PanelControl8.Controls.Add(Me.Label40)
        Me.PanelControl8.Controls.Add(Me.cmdOKactivos)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1781, 100)
        Me.PanelControl8.TabIndex = 2283
        '
        'txtLocalizaActivos
        '
        Me.txtLocalizaActivos.EditValue = ""
        Me.txtLocalizaActivos.Location = New System.Drawing.Point(982, 30)
        Me.txtLocalizaActivos.Name = "txtLocalizaActivos"
        Me.txtLocalizaActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalizaActivos.Properties.Appearance.Options.UseFont = True
        Me.txtLocalizaActivos.Properties.AutoHeight = False
        Me.txtLocalizaActivos.Size = New System.Drawing.Size(259, 23)
        Me.txtLocalizaActivos.TabIndex = 2283
        Me.txtLocalizaActivos.Tag = ""
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(982, 11)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl16.TabIndex = 2284
        Me.LabelControl16.Text = "Localización"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(949, 11)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl15.TabIndex = 2282
        Me.LabelControl15.Text = "Valor"
        '
        'txtValorActivos
        '
        Me.txtValorActivos.EditValue = "0"
        Me.txtValorActivos.Location = New System.Drawing.Point(890, 30)
        Me.txtValorActivos.Name = "txtValorActivos"
        Me.txtValorActivos.Properties.AccessibleName = "Precio"
        Me.txtValorActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorActivos.Properties.Appearance.Options.UseFont = True
        Me.txtValorActivos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorActivos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorActivos.Properties.AutoHeight = False
        Me.txtValorActivos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtValorActivos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtValorActivos.Properties.MaskSettings.Set("mask", "c")
        Me.txtValorActivos.Properties.NullText = "0"
        Me.txtValorActivos.Size = New System.Drawing.Size(86, 23)
        Me.txtValorActivos.TabIndex = 2281
        Me.txtValorActivos.Tag = ""
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(805, 11)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl13.TabIndex = 2280
        Me.LabelControl13.Text = "Precio Compra"
        '
        'slueActivos
        '
        Me.slueActivos.EditValue = ""
        Me.slueActivos.Location = New System.Drawing.Point(51, 30)
        Me.slueActivos.Name = "slueActivos"
        Me.slueActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueActivos.Properties.Appearance.Options.UseFont = True
        Me.slueActivos.Properties.AutoHeight = False
        Me.slueActivos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueActivos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueActivos.Properties.NullText = ""
        Me.slueActivos.Properties.PopupView = Me.slueActivosView
        Me.slueActivos.Size = New System.Drawing.Size(340, 23)
        Me.slueActivos.TabIndex = 0
        Me.slueActivos.Tag = ""
        '
        'slueActivosView
        '
        Me.slueActivosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueActivosView.Name = "slueActivosView"
        Me.slueActivosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueActivosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueActivosView.OptionsView.ShowGroupPanel = False
        '
        'txtPrecompraActivos
        '
        Me.txtPrecompraActivos.EditValue = "0"
        Me.txtPrecompraActivos.Location = New System.Drawing.Point(798, 30)
        Me.txtPrecompraActivos.Name = "txtPrecompraActivos"
        Me.txtPrecompraActivos.Properties.AccessibleName = "Precio"
        Me.txtPrecompraActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecompraActivos.Properties.Appearance.Options.UseFont = True
        Me.txtPrecompraActivos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecompraActivos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecompraActivos.Properties.AutoHeight = False
        Me.txtPrecompraActivos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecompraActivos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPrecompraActivos.Properties.MaskSettings.Set("mask", "c")
        Me.txtPrecompraActivos.Properties.NullText = "0"
        Me.txtPrecompraActivos.Size = New System.Drawing.Size(86, 23)
        Me.txtPrecompraActivos.TabIndex = 2
        Me.txtPrecompraActivos.Tag = ""
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(51, 11)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(44, 17)
        Me.LabelControl14.TabIndex = 2274
        Me.LabelControl14.Text = "GRUPO"
        '
        'cmdGrupoActivos
        '
        Me.cmdGrupoActivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdGrupoActivos.Appearance.Options.UseFont = True
        Me.cmdGrupoActivos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdGrupoActivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdGrupoActivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGrupoActivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGrupoActivos.Location = New System.Drawing.Point(25, 30)
        Me.cmdGrupoActivos.Name = "cmdGrupoActivos"
        Me.cmdGrupoActivos.Size = New System.Drawing.Size(25, 23)
        Me.cmdGrupoActivos.TabIndex = 2275
        '
        'scActivos
        '
        Me.scActivos.Client = Me.grdActivos
        Me.scActivos.Location = New System.Drawing.Point(25, 68)
        Me.scActivos.Name = "scActivos"
        Me.scActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scActivos.Properties.Appearance.Options.UseFont = True
        Me.scActivos.Properties.AutoHeight = False
        EditorButtonImageOptions37.SvgImage = CType(resources.GetObject("EditorButtonImageOptions37.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions37.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem37.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage24"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem37.Text = "Activar Filtros"
        ToolTipItem37.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipSeparatorItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        EditorButtonImageOptions38.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions38.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem38.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem38.Text = "Exportar a Excel"
        ToolTipItem38.Text = "Exporta la Rejilla a Excel"
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipSeparatorItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        EditorButtonImageOptions39.ImageUri.Uri = "Save"
        EditorButtonImageOptions39.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem39.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage25"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem39.Text = "Guardar Rejilla"
        ToolTipItem39.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipSeparatorItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        EditorButtonImageOptions40.SvgImage = CType(resources.GetObject("EditorButtonImageOptions40.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions40.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem40.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage26"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem40.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem40.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho" &
    " de las mismas a su estado Original"
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        EditorButtonImageOptions41.SvgImage = CType(resources.GetObject("EditorButtonImageOptions41.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions41.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem41.Text = "Agrupar Celdas"
        ToolTipItem41.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage27"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem41.Text = "Combina las Celdas de igual Valor"
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipSeparatorItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        EditorButtonImageOptions42.Image = CType(resources.GetObject("EditorButtonImageOptions42.Image"), System.Drawing.Image)
        ToolTipTitleItem42.Text = "Quitar Filtros"
        ToolTipItem42.ImageOptions.Image = CType(resources.GetObject("resource.Image6"), System.Drawing.Image)
        ToolTipItem42.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipSeparatorItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        Me.scActivos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject145, SerializableAppearanceObject146, SerializableAppearanceObject147, SerializableAppearanceObject148, "", Nothing, SuperToolTip37, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions38, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject149, SerializableAppearanceObject150, SerializableAppearanceObject151, SerializableAppearanceObject152, "", Nothing, SuperToolTip38, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions39, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject153, SerializableAppearanceObject154, SerializableAppearanceObject155, SerializableAppearanceObject156, "", Nothing, SuperToolTip39, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions40, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject157, SerializableAppearanceObject158, SerializableAppearanceObject159, SerializableAppearanceObject160, "", Nothing, SuperToolTip40, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions41, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject161, SerializableAppearanceObject162, SerializableAppearanceObject163, SerializableAppearanceObject164, "", Nothing, SuperToolTip41, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions42, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject165, SerializableAppearanceObject166, SerializableAppearanceObject167, SerializableAppearanceObject168, "", Nothing, SuperToolTip42, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scActivos.Properties.Client = Me.grdActivos
        Me.scActivos.Properties.FindDelay = 100
        Me.scActivos.Properties.NullValuePrompt = "Buscar..."
        Me.scActivos.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scActivos.Properties.ShowSearchButton = False
        Me.scActivos.Size = New System.Drawing.Size(260, 26)
        Me.scActivos.TabIndex = 2276
        '
        'txtDescriActivos
        '
        Me.txtDescriActivos.EditValue = ""
        Me.txtDescriActivos.Location = New System.Drawing.Point(397, 30)
        Me.txtDescriActivos.Name = "txtDescriActivos"
        Me.txtDescriActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriActivos.Properties.Appearance.Options.UseFont = True
        Me.txtDescriActivos.Properties.AutoHeight = False
        Me.txtDescriActivos.Size = New System.Drawing.Size(395, 23)
        Me.txtDescriActivos.TabIndex = 1
        Me.txtDescriActivos.Tag = ""
        '
        'cmdCancelActivos
        '
        Me.cmdCancelActivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelActivos.Appearance.Options.UseFont = True
        Me.cmdCancelActivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelActivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelActivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelActivos.Location = New System.Drawing.Point(1275, 30)
        Me.cmdCancelActivos.Name = "cmdCancelActivos"
        Me.cmdCancelActivos.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelActivos.TabIndex = 4
        Me.cmdCancelActivos.TabStop = False
        '
        'Label40
        '
        Me.Label40.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Appearance.Options.UseBackColor = True
        Me.Label40.Appearance.Options.UseFont = True
        Me.Label40.Location = New System.Drawing.Point(397, 11)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 15)
        Me.Label40.TabIndex = 2271
        Me.Label40.Text = "Descripción"
        '
        'cmdOKactivos
        '
        Me.cmdOKactivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKactivos.Appearance.Options.UseFont = True
        Me.cmdOKactivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKactivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKactivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKactivos.Location = New System.Drawing.Point(1247, 30)
        Me.cmdOKactivos.Name = "cmdOKactivos"
        Me.cmdOKactivos.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKactivos.TabIndex = 3
        Me.cmdOKactivos.TabStop = False
        '
        'TabEstadoCuentas
        '
        Me.TabEstadoCuentas.Caption = "Estado Cuentas"
        Me.TabEstadoCuentas.Controls.Add(Me.CtlHojaCalculo1)
        Me.TabEstadoCuentas.ImageOptions.SvgImage = CType(resources.GetObject("TabEstadoCuentas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEstadoCuentas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEstadoCuentas.Name = "TabEstadoCuentas"
        Me.TabEstadoCuentas.Size = New System.Drawing.Size(1781, 740)
        '
        'CtlHojaCalculo1
        '
        Me.CtlHojaCalculo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlHojaCalculo1.Location = New System.Drawing.Point(0, 0)
        Me.CtlHojaCalculo1.Name = "CtlHojaCalculo1"
        Me.CtlHojaCalculo1.Size = New System.Drawing.Size(1781, 740)
        Me.CtlHojaCalculo1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.seAño)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1781, 33)
        Me.PanelControl2.TabIndex = 2286
        '
        'frmEstratComerFinanciera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1821, 828)
        Me.Controls.Add(Me.TabPane)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl10)
        Me.Name = "frmEstratComerFinanciera"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Cierre Gastos Mensuales"
        CType(Me.grdLineas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLineasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabComercial.ResumeLayout(False)
        Me.TabFinanciera.ResumeLayout(False)
        Me.TabCliPend.ResumeLayout(False)
        CType(Me.grdCliPend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCliPendView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.scCliPend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabGarantias.ResumeLayout(False)
        CType(Me.grdGarantias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGarantiasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtAnotacionesGarantia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteGarantia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscarGarantia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGarantia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabProPend.ResumeLayout(False)
        CType(Me.grdProPend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProPendView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.scProPend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTasas.ResumeLayout(False)
        CType(Me.grdTasas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTasasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.txtAnotacionesTasas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTasas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scTasas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProveTasas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPrincipales.ResumeLayout(False)
        CType(Me.grdPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPrincipalView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.scPrincipales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabActivos.ResumeLayout(False)
        CType(Me.grdActivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdActivosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.txtLocalizaActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueActivosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecompraActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEstadoCuentas.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
