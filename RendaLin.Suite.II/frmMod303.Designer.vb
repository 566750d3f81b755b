Partial Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMod303))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalIva = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBiCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.GridFacV = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFacV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nb1tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb2tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb3tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb4tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.cboSerie = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFacV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFacV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAño
        '
        Me.txtAño.Location = New System.Drawing.Point(43, 21)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Size = New System.Drawing.Size(51, 23)
        Me.txtAño.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl5.Location = New System.Drawing.Point(1071, 129)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(92, 18)
        Me.LabelControl5.TabIndex = 91
        Me.LabelControl5.Text = "Diferencia I.V.A."
        '
        'txtTotalIva
        '
        Me.txtTotalIva.Enabled = False
        Me.txtTotalIva.Location = New System.Drawing.Point(971, 151)
        Me.txtTotalIva.Name = "txtTotalIva"
        Me.txtTotalIva.Properties.AccessibleName = "Importe"
        Me.txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold)
        Me.txtTotalIva.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIva.Size = New System.Drawing.Size(192, 42)
        Me.txtTotalIva.TabIndex = 92
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(26, 59)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl3.TabIndex = 98
        Me.LabelControl3.Text = "Base Imponible"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(26, 88)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl4.TabIndex = 99
        Me.LabelControl4.Text = "Importe I.V.A."
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(26, 117)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl6.TabIndex = 100
        Me.LabelControl6.Text = "Importe R.E."
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(25, 146)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl7.TabIndex = 101
        Me.LabelControl7.Text = "Importe Total"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(26, 175)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl8.TabIndex = 102
        Me.LabelControl8.Text = "Diferencia I.V.A."
        '
        'txtBiCom0
        '
        Me.txtBiCom0.Enabled = False
        Me.txtBiCom0.Location = New System.Drawing.Point(114, 54)
        Me.txtBiCom0.Name = "txtBiCom0"
        Me.txtBiCom0.Properties.AccessibleName = "Importe"
        Me.txtBiCom0.Properties.AutoHeight = False
        Me.txtBiCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom0.TabIndex = 103
        '
        'txtIvaCom0
        '
        Me.txtIvaCom0.Enabled = False
        Me.txtIvaCom0.Location = New System.Drawing.Point(114, 83)
        Me.txtIvaCom0.Name = "txtIvaCom0"
        Me.txtIvaCom0.Properties.AccessibleName = "Importe"
        Me.txtIvaCom0.Properties.AutoHeight = False
        Me.txtIvaCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom0.TabIndex = 104
        '
        'txtReCom0
        '
        Me.txtReCom0.Enabled = False
        Me.txtReCom0.Location = New System.Drawing.Point(114, 112)
        Me.txtReCom0.Name = "txtReCom0"
        Me.txtReCom0.Properties.AccessibleName = "Importe"
        Me.txtReCom0.Properties.AutoHeight = False
        Me.txtReCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtReCom0.TabIndex = 105
        '
        'txtPagarIva0
        '
        Me.txtPagarIva0.Enabled = False
        Me.txtPagarIva0.Location = New System.Drawing.Point(114, 170)
        Me.txtPagarIva0.Name = "txtPagarIva0"
        Me.txtPagarIva0.Properties.AccessibleName = "Importe"
        Me.txtPagarIva0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva0.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva0.Properties.AutoHeight = False
        Me.txtPagarIva0.Size = New System.Drawing.Size(170, 23)
        Me.txtPagarIva0.TabIndex = 106
        '
        'txtTotCom0
        '
        Me.txtTotCom0.Enabled = False
        Me.txtTotCom0.Location = New System.Drawing.Point(114, 141)
        Me.txtTotCom0.Name = "txtTotCom0"
        Me.txtTotCom0.Properties.AccessibleName = "Importe"
        Me.txtTotCom0.Properties.AutoHeight = False
        Me.txtTotCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom0.TabIndex = 107
        '
        'txtTotVen0
        '
        Me.txtTotVen0.Enabled = False
        Me.txtTotVen0.Location = New System.Drawing.Point(202, 141)
        Me.txtTotVen0.Name = "txtTotVen0"
        Me.txtTotVen0.Properties.AccessibleName = "Importe"
        Me.txtTotVen0.Properties.AutoHeight = False
        Me.txtTotVen0.Size = New System.Drawing.Size(82, 23)
        Me.txtTotVen0.TabIndex = 111
        '
        'txtReVen0
        '
        Me.txtReVen0.Enabled = False
        Me.txtReVen0.Location = New System.Drawing.Point(202, 112)
        Me.txtReVen0.Name = "txtReVen0"
        Me.txtReVen0.Properties.AccessibleName = "Importe"
        Me.txtReVen0.Properties.AutoHeight = False
        Me.txtReVen0.Size = New System.Drawing.Size(82, 23)
        Me.txtReVen0.TabIndex = 110
        '
        'txtIvaVen0
        '
        Me.txtIvaVen0.Enabled = False
        Me.txtIvaVen0.Location = New System.Drawing.Point(202, 83)
        Me.txtIvaVen0.Name = "txtIvaVen0"
        Me.txtIvaVen0.Properties.AccessibleName = "Importe"
        Me.txtIvaVen0.Properties.AutoHeight = False
        Me.txtIvaVen0.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaVen0.TabIndex = 109
        '
        'txtBiVen0
        '
        Me.txtBiVen0.Enabled = False
        Me.txtBiVen0.Location = New System.Drawing.Point(202, 54)
        Me.txtBiVen0.Name = "txtBiVen0"
        Me.txtBiVen0.Properties.AccessibleName = "Importe"
        Me.txtBiVen0.Properties.AutoHeight = False
        Me.txtBiVen0.Size = New System.Drawing.Size(82, 23)
        Me.txtBiVen0.TabIndex = 108
        '
        'txtTotVen1
        '
        Me.txtTotVen1.Enabled = False
        Me.txtTotVen1.Location = New System.Drawing.Point(408, 141)
        Me.txtTotVen1.Name = "txtTotVen1"
        Me.txtTotVen1.Properties.AccessibleName = "Importe"
        Me.txtTotVen1.Properties.AutoHeight = False
        Me.txtTotVen1.Size = New System.Drawing.Size(82, 23)
        Me.txtTotVen1.TabIndex = 120
        '
        'txtReVen1
        '
        Me.txtReVen1.Enabled = False
        Me.txtReVen1.Location = New System.Drawing.Point(408, 112)
        Me.txtReVen1.Name = "txtReVen1"
        Me.txtReVen1.Properties.AccessibleName = "Importe"
        Me.txtReVen1.Properties.AutoHeight = False
        Me.txtReVen1.Size = New System.Drawing.Size(82, 23)
        Me.txtReVen1.TabIndex = 119
        '
        'txtIvaVen1
        '
        Me.txtIvaVen1.Enabled = False
        Me.txtIvaVen1.Location = New System.Drawing.Point(408, 83)
        Me.txtIvaVen1.Name = "txtIvaVen1"
        Me.txtIvaVen1.Properties.AccessibleName = "Importe"
        Me.txtIvaVen1.Properties.AutoHeight = False
        Me.txtIvaVen1.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaVen1.TabIndex = 118
        '
        'txtBiVen1
        '
        Me.txtBiVen1.Enabled = False
        Me.txtBiVen1.Location = New System.Drawing.Point(408, 54)
        Me.txtBiVen1.Name = "txtBiVen1"
        Me.txtBiVen1.Properties.AccessibleName = "Importe"
        Me.txtBiVen1.Properties.AutoHeight = False
        Me.txtBiVen1.Size = New System.Drawing.Size(82, 23)
        Me.txtBiVen1.TabIndex = 117
        '
        'txtTotCom1
        '
        Me.txtTotCom1.Enabled = False
        Me.txtTotCom1.Location = New System.Drawing.Point(320, 141)
        Me.txtTotCom1.Name = "txtTotCom1"
        Me.txtTotCom1.Properties.AccessibleName = "Importe"
        Me.txtTotCom1.Properties.AutoHeight = False
        Me.txtTotCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom1.TabIndex = 116
        '
        'txtPagarIva1
        '
        Me.txtPagarIva1.Enabled = False
        Me.txtPagarIva1.Location = New System.Drawing.Point(320, 170)
        Me.txtPagarIva1.Name = "txtPagarIva1"
        Me.txtPagarIva1.Properties.AccessibleName = "Importe"
        Me.txtPagarIva1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva1.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva1.Properties.AutoHeight = False
        Me.txtPagarIva1.Size = New System.Drawing.Size(170, 23)
        Me.txtPagarIva1.TabIndex = 115
        '
        'txtReCom1
        '
        Me.txtReCom1.Enabled = False
        Me.txtReCom1.Location = New System.Drawing.Point(320, 112)
        Me.txtReCom1.Name = "txtReCom1"
        Me.txtReCom1.Properties.AccessibleName = "Importe"
        Me.txtReCom1.Properties.AutoHeight = False
        Me.txtReCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtReCom1.TabIndex = 114
        '
        'txtIvaCom1
        '
        Me.txtIvaCom1.Enabled = False
        Me.txtIvaCom1.Location = New System.Drawing.Point(320, 83)
        Me.txtIvaCom1.Name = "txtIvaCom1"
        Me.txtIvaCom1.Properties.AccessibleName = "Importe"
        Me.txtIvaCom1.Properties.AutoHeight = False
        Me.txtIvaCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom1.TabIndex = 113
        '
        'txtBiCom1
        '
        Me.txtBiCom1.Enabled = False
        Me.txtBiCom1.Location = New System.Drawing.Point(320, 54)
        Me.txtBiCom1.Name = "txtBiCom1"
        Me.txtBiCom1.Properties.AccessibleName = "Importe"
        Me.txtBiCom1.Properties.AutoHeight = False
        Me.txtBiCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom1.TabIndex = 112
        '
        'txtTotVen2
        '
        Me.txtTotVen2.Enabled = False
        Me.txtTotVen2.Location = New System.Drawing.Point(614, 141)
        Me.txtTotVen2.Name = "txtTotVen2"
        Me.txtTotVen2.Properties.AccessibleName = "Importe"
        Me.txtTotVen2.Properties.AutoHeight = False
        Me.txtTotVen2.Size = New System.Drawing.Size(82, 23)
        Me.txtTotVen2.TabIndex = 129
        '
        'txtReVen2
        '
        Me.txtReVen2.Enabled = False
        Me.txtReVen2.Location = New System.Drawing.Point(614, 112)
        Me.txtReVen2.Name = "txtReVen2"
        Me.txtReVen2.Properties.AccessibleName = "Importe"
        Me.txtReVen2.Properties.AutoHeight = False
        Me.txtReVen2.Size = New System.Drawing.Size(82, 23)
        Me.txtReVen2.TabIndex = 128
        '
        'txtIvaVen2
        '
        Me.txtIvaVen2.Enabled = False
        Me.txtIvaVen2.Location = New System.Drawing.Point(614, 83)
        Me.txtIvaVen2.Name = "txtIvaVen2"
        Me.txtIvaVen2.Properties.AccessibleName = "Importe"
        Me.txtIvaVen2.Properties.AutoHeight = False
        Me.txtIvaVen2.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaVen2.TabIndex = 127
        '
        'txtBiVen2
        '
        Me.txtBiVen2.Enabled = False
        Me.txtBiVen2.Location = New System.Drawing.Point(614, 54)
        Me.txtBiVen2.Name = "txtBiVen2"
        Me.txtBiVen2.Properties.AccessibleName = "Importe"
        Me.txtBiVen2.Properties.AutoHeight = False
        Me.txtBiVen2.Size = New System.Drawing.Size(82, 23)
        Me.txtBiVen2.TabIndex = 126
        '
        'txtTotCom2
        '
        Me.txtTotCom2.Enabled = False
        Me.txtTotCom2.Location = New System.Drawing.Point(526, 141)
        Me.txtTotCom2.Name = "txtTotCom2"
        Me.txtTotCom2.Properties.AccessibleName = "Importe"
        Me.txtTotCom2.Properties.AutoHeight = False
        Me.txtTotCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom2.TabIndex = 125
        '
        'txtPagarIva2
        '
        Me.txtPagarIva2.Enabled = False
        Me.txtPagarIva2.Location = New System.Drawing.Point(526, 170)
        Me.txtPagarIva2.Name = "txtPagarIva2"
        Me.txtPagarIva2.Properties.AccessibleName = "Importe"
        Me.txtPagarIva2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva2.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva2.Properties.AutoHeight = False
        Me.txtPagarIva2.Size = New System.Drawing.Size(170, 23)
        Me.txtPagarIva2.TabIndex = 124
        '
        'txtReCom2
        '
        Me.txtReCom2.Enabled = False
        Me.txtReCom2.Location = New System.Drawing.Point(526, 112)
        Me.txtReCom2.Name = "txtReCom2"
        Me.txtReCom2.Properties.AccessibleName = "Importe"
        Me.txtReCom2.Properties.AutoHeight = False
        Me.txtReCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtReCom2.TabIndex = 123
        '
        'txtIvaCom2
        '
        Me.txtIvaCom2.Enabled = False
        Me.txtIvaCom2.Location = New System.Drawing.Point(526, 83)
        Me.txtIvaCom2.Name = "txtIvaCom2"
        Me.txtIvaCom2.Properties.AccessibleName = "Importe"
        Me.txtIvaCom2.Properties.AutoHeight = False
        Me.txtIvaCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom2.TabIndex = 122
        '
        'txtBiCom2
        '
        Me.txtBiCom2.Enabled = False
        Me.txtBiCom2.Location = New System.Drawing.Point(526, 54)
        Me.txtBiCom2.Name = "txtBiCom2"
        Me.txtBiCom2.Properties.AccessibleName = "Importe"
        Me.txtBiCom2.Properties.AutoHeight = False
        Me.txtBiCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom2.TabIndex = 121
        '
        'txtTotVen3
        '
        Me.txtTotVen3.Enabled = False
        Me.txtTotVen3.Location = New System.Drawing.Point(820, 141)
        Me.txtTotVen3.Name = "txtTotVen3"
        Me.txtTotVen3.Properties.AccessibleName = "Importe"
        Me.txtTotVen3.Properties.AutoHeight = False
        Me.txtTotVen3.Size = New System.Drawing.Size(82, 23)
        Me.txtTotVen3.TabIndex = 138
        '
        'txtReVen3
        '
        Me.txtReVen3.Enabled = False
        Me.txtReVen3.Location = New System.Drawing.Point(820, 112)
        Me.txtReVen3.Name = "txtReVen3"
        Me.txtReVen3.Properties.AccessibleName = "Importe"
        Me.txtReVen3.Properties.AutoHeight = False
        Me.txtReVen3.Size = New System.Drawing.Size(82, 23)
        Me.txtReVen3.TabIndex = 137
        '
        'txtIvaVen3
        '
        Me.txtIvaVen3.Enabled = False
        Me.txtIvaVen3.Location = New System.Drawing.Point(820, 83)
        Me.txtIvaVen3.Name = "txtIvaVen3"
        Me.txtIvaVen3.Properties.AccessibleName = "Importe"
        Me.txtIvaVen3.Properties.AutoHeight = False
        Me.txtIvaVen3.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaVen3.TabIndex = 136
        '
        'txtBiVen3
        '
        Me.txtBiVen3.Enabled = False
        Me.txtBiVen3.Location = New System.Drawing.Point(820, 54)
        Me.txtBiVen3.Name = "txtBiVen3"
        Me.txtBiVen3.Properties.AccessibleName = "Importe"
        Me.txtBiVen3.Properties.AutoHeight = False
        Me.txtBiVen3.Size = New System.Drawing.Size(82, 23)
        Me.txtBiVen3.TabIndex = 135
        '
        'txtTotCom3
        '
        Me.txtTotCom3.Enabled = False
        Me.txtTotCom3.Location = New System.Drawing.Point(732, 141)
        Me.txtTotCom3.Name = "txtTotCom3"
        Me.txtTotCom3.Properties.AccessibleName = "Importe"
        Me.txtTotCom3.Properties.AutoHeight = False
        Me.txtTotCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom3.TabIndex = 134
        '
        'txtPagarIva3
        '
        Me.txtPagarIva3.Enabled = False
        Me.txtPagarIva3.Location = New System.Drawing.Point(732, 170)
        Me.txtPagarIva3.Name = "txtPagarIva3"
        Me.txtPagarIva3.Properties.AccessibleName = "Importe"
        Me.txtPagarIva3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva3.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva3.Properties.AutoHeight = False
        Me.txtPagarIva3.Size = New System.Drawing.Size(170, 23)
        Me.txtPagarIva3.TabIndex = 133
        '
        'txtReCom3
        '
        Me.txtReCom3.Enabled = False
        Me.txtReCom3.Location = New System.Drawing.Point(732, 112)
        Me.txtReCom3.Name = "txtReCom3"
        Me.txtReCom3.Properties.AccessibleName = "Importe"
        Me.txtReCom3.Properties.AutoHeight = False
        Me.txtReCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtReCom3.TabIndex = 132
        '
        'txtIvaCom3
        '
        Me.txtIvaCom3.Enabled = False
        Me.txtIvaCom3.Location = New System.Drawing.Point(732, 83)
        Me.txtIvaCom3.Name = "txtIvaCom3"
        Me.txtIvaCom3.Properties.AccessibleName = "Importe"
        Me.txtIvaCom3.Properties.AutoHeight = False
        Me.txtIvaCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom3.TabIndex = 131
        '
        'txtBiCom3
        '
        Me.txtBiCom3.Enabled = False
        Me.txtBiCom3.Location = New System.Drawing.Point(732, 54)
        Me.txtBiCom3.Name = "txtBiCom3"
        Me.txtBiCom3.Properties.AccessibleName = "Importe"
        Me.txtBiCom3.Properties.AutoHeight = False
        Me.txtBiCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom3.TabIndex = 130
        '
        'GridFacV
        '
        Me.GridFacV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFacV.Location = New System.Drawing.Point(2, 232)
        Me.GridFacV.MainView = Me.GridViewFacV
        Me.GridFacV.Name = "GridFacV"
        Me.GridFacV.Size = New System.Drawing.Size(1340, 386)
        Me.GridFacV.TabIndex = 142
        Me.GridFacV.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFacV})
        '
        'GridViewFacV
        '
        Me.GridViewFacV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridViewFacV.GridControl = Me.GridFacV
        Me.GridViewFacV.Name = "GridViewFacV"
        Me.GridViewFacV.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbVentas)
        Me.tnpCBarraForm.Buttons.Add(Me.nbCompras)
        '
        'tnpCBarraForm.DefaultCategory
        '
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(248, 6)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(205, 36)
        Me.tnpCBarraForm.TabIndex = 1326
        '
        'nbVentas
        '
        Me.nbVentas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbVentas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVentas.Appearance.Options.UseFont = True
        Me.nbVentas.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceDisabled.Options.UseFont = True
        Me.nbVentas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceHovered.Options.UseFont = True
        Me.nbVentas.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceSelected.Options.UseFont = True
        Me.nbVentas.Caption = "Ventas"
        Me.nbVentas.Name = "nbVentas"
        ToolTipTitleItem41.Text = "Acción:"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "Ventas "
        ToolTipTitleItem42.LeftIndent = 6
        ToolTipTitleItem42.Text = "Calcula las Ventas del Modelo 130"
        SuperToolTip4.Items.Add(ToolTipTitleItem41)
        SuperToolTip4.Items.Add(ToolTipItem49)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem42)
        Me.nbVentas.SuperTip = SuperToolTip4
        '
        'nbCompras
        '
        Me.nbCompras.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCompras.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCompras.Appearance.Options.UseFont = True
        Me.nbCompras.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceDisabled.Options.UseFont = True
        Me.nbCompras.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceHovered.Options.UseFont = True
        Me.nbCompras.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceSelected.Options.UseFont = True
        Me.nbCompras.Caption = "Compras"
        Me.nbCompras.Name = "nbCompras"
        ToolTipTitleItem43.Text = "Acción:"
        ToolTipItem50.LeftIndent = 6
        ToolTipItem50.Text = "Compras"
        ToolTipTitleItem44.LeftIndent = 6
        ToolTipTitleItem44.Text = "Calcula las Compras del Modelo 130"
        SuperToolTip5.Items.Add(ToolTipTitleItem43)
        SuperToolTip5.Items.Add(ToolTipItem50)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem44)
        Me.nbCompras.SuperTip = SuperToolTip5
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(50, 5)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl9.TabIndex = 143
        Me.LabelControl9.Text = "Año"
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nb1tr)
        Me.TileNavPane1.Buttons.Add(Me.nb2tr)
        Me.TileNavPane1.Buttons.Add(Me.nb3tr)
        Me.TileNavPane1.Buttons.Add(Me.nb4tr)
        '
        'TileNavPane1.DefaultCategory
        '
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(383, 199)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(856, 26)
        Me.TileNavPane1.TabIndex = 1329
        '
        'nb1tr
        '
        Me.nb1tr.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nb1tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb1tr.Appearance.Options.UseFont = True
        Me.nb1tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb1tr.AppearanceDisabled.Options.UseFont = True
        Me.nb1tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb1tr.AppearanceHovered.Options.UseFont = True
        Me.nb1tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb1tr.AppearanceSelected.Options.UseFont = True
        Me.nb1tr.Caption = "Trimestre 1º"
        Me.nb1tr.Name = "nb1tr"
        '
        'nb2tr
        '
        Me.nb2tr.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nb2tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb2tr.Appearance.Options.UseFont = True
        Me.nb2tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb2tr.AppearanceDisabled.Options.UseFont = True
        Me.nb2tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb2tr.AppearanceHovered.Options.UseFont = True
        Me.nb2tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb2tr.AppearanceSelected.Options.UseFont = True
        Me.nb2tr.Caption = "Trimestre 2º"
        Me.nb2tr.Name = "nb2tr"
        '
        'nb3tr
        '
        Me.nb3tr.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nb3tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb3tr.Appearance.Options.UseFont = True
        Me.nb3tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb3tr.AppearanceDisabled.Options.UseFont = True
        Me.nb3tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb3tr.AppearanceHovered.Options.UseFont = True
        Me.nb3tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb3tr.AppearanceSelected.Options.UseFont = True
        Me.nb3tr.Caption = "Trimestre 3º"
        Me.nb3tr.Name = "nb3tr"
        '
        'nb4tr
        '
        Me.nb4tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb4tr.Appearance.Options.UseFont = True
        Me.nb4tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb4tr.AppearanceDisabled.Options.UseFont = True
        Me.nb4tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb4tr.AppearanceHovered.Options.UseFont = True
        Me.nb4tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb4tr.AppearanceSelected.Options.UseFont = True
        Me.nb4tr.Caption = "Trimestre 4º"
        Me.nb4tr.Name = "nb4tr"
        '
        'PanelDatos
        '
        Me.PanelDatos.Controls.Add(Me.GridFacV)
        Me.PanelDatos.Controls.Add(Me.PanelControl1)
        Me.PanelDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDatos.Location = New System.Drawing.Point(20, 112)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1344, 620)
        Me.PanelDatos.TabIndex = 1331
        Me.PanelDatos.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtTotalIva)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.TileNavPane1)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom2)
        Me.PanelControl1.Controls.Add(Me.txtBiCom2)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.txtReCom2)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.txtTotVen1)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.txtPagarIva2)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.txtReVen1)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.txtTotCom2)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.txtIvaVen1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtBiVen2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtBiVen1)
        Me.PanelControl1.Controls.Add(Me.txtBiCom0)
        Me.PanelControl1.Controls.Add(Me.txtIvaVen2)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtTotCom1)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtReVen2)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.txtPagarIva1)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.txtTotVen2)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.txtReCom1)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom0)
        Me.PanelControl1.Controls.Add(Me.txtBiCom3)
        Me.PanelControl1.Controls.Add(Me.txtReCom0)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom1)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom3)
        Me.PanelControl1.Controls.Add(Me.txtBiCom1)
        Me.PanelControl1.Controls.Add(Me.txtTotVen3)
        Me.PanelControl1.Controls.Add(Me.txtReCom3)
        Me.PanelControl1.Controls.Add(Me.txtPagarIva0)
        Me.PanelControl1.Controls.Add(Me.txtTotVen0)
        Me.PanelControl1.Controls.Add(Me.txtReVen3)
        Me.PanelControl1.Controls.Add(Me.txtPagarIva3)
        Me.PanelControl1.Controls.Add(Me.txtTotCom0)
        Me.PanelControl1.Controls.Add(Me.txtReVen0)
        Me.PanelControl1.Controls.Add(Me.txtIvaVen3)
        Me.PanelControl1.Controls.Add(Me.txtTotCom3)
        Me.PanelControl1.Controls.Add(Me.txtBiVen0)
        Me.PanelControl1.Controls.Add(Me.txtIvaVen0)
        Me.PanelControl1.Controls.Add(Me.txtBiVen3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1340, 230)
        Me.PanelControl1.TabIndex = 1395
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Location = New System.Drawing.Point(43, 199)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem45.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem45.Text = "Activar Filtros"
        ToolTipItem51.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip6.Items.Add(ToolTipTitleItem45)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem51)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem46.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem46.Text = "Exportar a Excel"
        ToolTipItem52.Text = "Exporta la Rejilla a Excel"
        SuperToolTip7.Items.Add(ToolTipTitleItem46)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem52)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem47.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem47.Text = "Guardar Rejilla"
        ToolTipItem53.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip8.Items.Add(ToolTipTitleItem47)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem53)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem48.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem48.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem54.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" &
    "as a su estado Original"
        SuperToolTip9.Items.Add(ToolTipTitleItem48)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem54)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem49.Text = "Agrupar Celdas"
        ToolTipItem55.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem55.Text = "Combina las Celdas de igual Valor"
        SuperToolTip10.Items.Add(ToolTipTitleItem49)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem55)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem50.Text = "Quitar Filtros"
        ToolTipItem56.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem56.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip11.Items.Add(ToolTipTitleItem50)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem56)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(732, 16)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl20.TabIndex = 153
        Me.LabelControl20.Text = "TRIMESTRE 4º"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(526, 16)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl19.TabIndex = 152
        Me.LabelControl19.Text = "TRIMESTRE 3º"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(114, 16)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl17.TabIndex = 150
        Me.LabelControl17.Text = "TRIMESTRE 1º"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(320, 16)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl18.TabIndex = 151
        Me.LabelControl18.Text = "TRIMESTRE 2º"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(867, 37)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl14.TabIndex = 149
        Me.LabelControl14.Text = "Ventas"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(769, 37)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl15.TabIndex = 148
        Me.LabelControl15.Text = "Compras"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(661, 37)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl12.TabIndex = 147
        Me.LabelControl12.Text = "Ventas"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(563, 37)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl13.TabIndex = 146
        Me.LabelControl13.Text = "Compras"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(455, 37)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl10.TabIndex = 145
        Me.LabelControl10.Text = "Ventas"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(357, 37)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl11.TabIndex = 144
        Me.LabelControl11.Text = "Compras"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(249, 37)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl2.TabIndex = 143
        Me.LabelControl2.Text = "Ventas"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(151, 37)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 142
        Me.LabelControl1.Text = "Compras"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.cboSerie)
        Me.PanelControl6.Controls.Add(Me.LabelControl21)
        Me.PanelControl6.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl6.Controls.Add(Me.LabelControl9)
        Me.PanelControl6.Controls.Add(Me.LabelControl16)
        Me.PanelControl6.Controls.Add(Me.txtAño)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 64)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1384, 48)
        Me.PanelControl6.TabIndex = 1728
        '
        'cboSerie
        '
        Me.cboSerie.Location = New System.Drawing.Point(102, 21)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSerie.Properties.Appearance.Options.UseFont = True
        Me.cboSerie.Properties.AutoHeight = False
        Me.cboSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSerie.Size = New System.Drawing.Size(62, 23)
        Me.cboSerie.TabIndex = 1728
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(107, 5)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl21.TabIndex = 1727
        Me.LabelControl21.Text = "Excluir Serie"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl16.TabIndex = 1394
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Controls.Add(Me.LabelControl22)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl23)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1384, 64)
        Me.PanelControl3.TabIndex = 2294
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl27)
        Me.PanelControl2.Controls.Add(Me.LabelControl28)
        Me.PanelControl2.Controls.Add(Me.LabelControl29)
        Me.PanelControl2.Controls.Add(Me.LabelControl31)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1384, 64)
        Me.PanelControl2.TabIndex = 2295
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl32)
        Me.PanelControl4.Controls.Add(Me.LabelControl33)
        Me.PanelControl4.Controls.Add(Me.LabelControl34)
        Me.PanelControl4.Controls.Add(Me.LabelControl35)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1384, 64)
        Me.PanelControl4.TabIndex = 2295
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(772, 36)
        Me.LabelControl32.TabIndex = 1793
        Me.LabelControl32.Text = "MODELO 303 (I.V.A.)"
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl33.LineVisible = True
        Me.LabelControl33.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(1384, 6)
        Me.LabelControl33.TabIndex = 1789
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl34.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl34.Appearance.Options.UseBackColor = True
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Appearance.Options.UseForeColor = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl34.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(1384, 1)
        Me.LabelControl34.TabIndex = 1698
        Me.LabelControl34.Tag = ""
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl35.Appearance.Options.UseBackColor = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl35.TabIndex = 1394
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(772, 36)
        Me.LabelControl27.TabIndex = 1793
        Me.LabelControl27.Text = "MODELO 303 (I.V.A.)"
        '
        'LabelControl28
        '
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl28.LineVisible = True
        Me.LabelControl28.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(1384, 6)
        Me.LabelControl28.TabIndex = 1789
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl29.Appearance.Options.UseBackColor = True
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl29.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl29.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(1384, 1)
        Me.LabelControl29.TabIndex = 1698
        Me.LabelControl29.Tag = ""
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl31.TabIndex = 1394
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(772, 36)
        Me.LabelControl22.TabIndex = 1793
        Me.LabelControl22.Text = "MODELO 303 (I.V.A.)"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1384, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl23.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(1384, 1)
        Me.LabelControl23.TabIndex = 1698
        Me.LabelControl23.Tag = ""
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
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl24.Location = New System.Drawing.Point(20, 732)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(1344, 20)
        Me.LabelControl24.TabIndex = 2302
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl25.Location = New System.Drawing.Point(0, 112)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(20, 640)
        Me.LabelControl25.TabIndex = 2300
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl26.Location = New System.Drawing.Point(1364, 112)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(20, 640)
        Me.LabelControl26.TabIndex = 2301
        '
        'frmMod303
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 752)
        Me.Controls.Add(Me.PanelDatos)
        Me.Controls.Add(Me.LabelControl24)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl3)
        Me.Name = "frmMod303"
        Me.Text = "Modelo 303"
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
