Partial Class frmControlVentas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlVentas))
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPortesFac = New DevExpress.XtraEditors.TextEdit()
        Me.txtPortesAlb = New DevExpress.XtraEditors.TextEdit()
        Me.txtPortesPed = New DevExpress.XtraEditors.TextEdit()
        Me.txtPortesPre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorBeneFac = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorBeneAlb = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorBenePed = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorBenePre = New DevExpress.XtraEditors.TextEdit()
        Me.txtBeneficioAlb = New DevExpress.XtraEditors.TextEdit()
        Me.txtBeneficioFac = New DevExpress.XtraEditors.TextEdit()
        Me.txtBeneficioPre = New DevExpress.XtraEditors.TextEdit()
        Me.txtBeneficioPed = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalCosteAlb = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalCosteFac = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalCostePre = New DevExpress.XtraEditors.TextEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAuxilliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpDocumentos = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPresupuestosV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedidosV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbaranesV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacturasV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtTotalCostePed = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelImportes = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalVentaAlb = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalVentaFac = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalVentaPre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalVentaPed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFechaDe = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFechaA = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtPortesFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortesAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortesPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortesPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorBeneFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorBeneAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorBenePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorBenePre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeneficioAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeneficioFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeneficioPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeneficioPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCosteAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCosteFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCostePre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCostePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelImportes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelImportes.SuspendLayout()
        CType(Me.txtTotalVentaAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalVentaFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalVentaPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalVentaPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.Location = New System.Drawing.Point(36, 8)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl16.TabIndex = 1785
        Me.LabelControl16.Text = "Aplicar Filtro:"
        '
        'txtPortesFac
        '
        Me.txtPortesFac.EditValue = ""
        Me.txtPortesFac.EnterMoveNextControl = True
        Me.txtPortesFac.Location = New System.Drawing.Point(767, 155)
        Me.txtPortesFac.Name = "txtPortesFac"
        Me.txtPortesFac.Properties.AccessibleName = "Importe"
        Me.txtPortesFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortesFac.Properties.Appearance.Options.UseFont = True
        Me.txtPortesFac.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortesFac.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortesFac.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPortesFac.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortesFac.Properties.AutoHeight = False
        Me.txtPortesFac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortesFac.Properties.Mask.BeepOnError = True
        Me.txtPortesFac.Properties.NullText = "0"
        Me.txtPortesFac.Properties.ReadOnly = True
        Me.txtPortesFac.Size = New System.Drawing.Size(88, 23)
        Me.txtPortesFac.TabIndex = 1783
        Me.txtPortesFac.Tag = "numPorBeneFac"
        '
        'txtPortesAlb
        '
        Me.txtPortesAlb.EditValue = ""
        Me.txtPortesAlb.EnterMoveNextControl = True
        Me.txtPortesAlb.Location = New System.Drawing.Point(675, 155)
        Me.txtPortesAlb.Name = "txtPortesAlb"
        Me.txtPortesAlb.Properties.AccessibleName = "Importe"
        Me.txtPortesAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortesAlb.Properties.Appearance.Options.UseFont = True
        Me.txtPortesAlb.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortesAlb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortesAlb.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPortesAlb.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortesAlb.Properties.AutoHeight = False
        Me.txtPortesAlb.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortesAlb.Properties.Mask.BeepOnError = True
        Me.txtPortesAlb.Properties.NullText = "0"
        Me.txtPortesAlb.Properties.ReadOnly = True
        Me.txtPortesAlb.Size = New System.Drawing.Size(88, 23)
        Me.txtPortesAlb.TabIndex = 1782
        Me.txtPortesAlb.Tag = "numBeneFac"
        '
        'txtPortesPed
        '
        Me.txtPortesPed.EditValue = ""
        Me.txtPortesPed.EnterMoveNextControl = True
        Me.txtPortesPed.Location = New System.Drawing.Point(583, 155)
        Me.txtPortesPed.Name = "txtPortesPed"
        Me.txtPortesPed.Properties.AccessibleName = "Importe"
        Me.txtPortesPed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortesPed.Properties.Appearance.Options.UseFont = True
        Me.txtPortesPed.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortesPed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortesPed.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPortesPed.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortesPed.Properties.AutoHeight = False
        Me.txtPortesPed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortesPed.Properties.Mask.BeepOnError = True
        Me.txtPortesPed.Properties.NullText = "0"
        Me.txtPortesPed.Properties.ReadOnly = True
        Me.txtPortesPed.Size = New System.Drawing.Size(88, 23)
        Me.txtPortesPed.TabIndex = 1781
        Me.txtPortesPed.Tag = "numTotalCosteFac"
        '
        'txtPortesPre
        '
        Me.txtPortesPre.EditValue = ""
        Me.txtPortesPre.EnterMoveNextControl = True
        Me.txtPortesPre.Location = New System.Drawing.Point(491, 155)
        Me.txtPortesPre.Name = "txtPortesPre"
        Me.txtPortesPre.Properties.AccessibleName = "Importe"
        Me.txtPortesPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortesPre.Properties.Appearance.Options.UseFont = True
        Me.txtPortesPre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortesPre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortesPre.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPortesPre.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortesPre.Properties.AutoHeight = False
        Me.txtPortesPre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortesPre.Properties.Mask.BeepOnError = True
        Me.txtPortesPre.Properties.NullText = "0"
        Me.txtPortesPre.Properties.ReadOnly = True
        Me.txtPortesPre.Size = New System.Drawing.Size(88, 23)
        Me.txtPortesPre.TabIndex = 1778
        Me.txtPortesPre.Tag = "numTotalVentaFac"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(99, 159)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(378, 15)
        Me.LabelControl13.TabIndex = 1779
        Me.LabelControl13.Text = "(NOTA: Este Importe está Incluído en la Base Imponible)   ----->   Portes"
        '
        'txtPorBeneFac
        '
        Me.txtPorBeneFac.EditValue = ""
        Me.txtPorBeneFac.EnterMoveNextControl = True
        Me.txtPorBeneFac.Location = New System.Drawing.Point(767, 130)
        Me.txtPorBeneFac.Name = "txtPorBeneFac"
        Me.txtPorBeneFac.Properties.AccessibleName = "Porcentaje"
        Me.txtPorBeneFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorBeneFac.Properties.Appearance.Options.UseFont = True
        Me.txtPorBeneFac.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorBeneFac.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorBeneFac.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPorBeneFac.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorBeneFac.Properties.AutoHeight = False
        Me.txtPorBeneFac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorBeneFac.Properties.Mask.BeepOnError = True
        Me.txtPorBeneFac.Properties.NullText = "0"
        Me.txtPorBeneFac.Properties.ReadOnly = True
        Me.txtPorBeneFac.Size = New System.Drawing.Size(88, 23)
        Me.txtPorBeneFac.TabIndex = 1774
        Me.txtPorBeneFac.Tag = "numPorBeneFac"
        '
        'txtPorBeneAlb
        '
        Me.txtPorBeneAlb.EditValue = ""
        Me.txtPorBeneAlb.EnterMoveNextControl = True
        Me.txtPorBeneAlb.Location = New System.Drawing.Point(675, 130)
        Me.txtPorBeneAlb.Name = "txtPorBeneAlb"
        Me.txtPorBeneAlb.Properties.AccessibleName = "Porcentaje"
        Me.txtPorBeneAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorBeneAlb.Properties.Appearance.Options.UseFont = True
        Me.txtPorBeneAlb.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorBeneAlb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorBeneAlb.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPorBeneAlb.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorBeneAlb.Properties.AutoHeight = False
        Me.txtPorBeneAlb.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorBeneAlb.Properties.Mask.BeepOnError = True
        Me.txtPorBeneAlb.Properties.NullText = "0"
        Me.txtPorBeneAlb.Properties.ReadOnly = True
        Me.txtPorBeneAlb.Size = New System.Drawing.Size(88, 23)
        Me.txtPorBeneAlb.TabIndex = 1773
        Me.txtPorBeneAlb.Tag = "numPorBeneAlb"
        '
        'txtPorBenePed
        '
        Me.txtPorBenePed.EditValue = ""
        Me.txtPorBenePed.EnterMoveNextControl = True
        Me.txtPorBenePed.Location = New System.Drawing.Point(583, 130)
        Me.txtPorBenePed.Name = "txtPorBenePed"
        Me.txtPorBenePed.Properties.AccessibleName = "Porcentaje"
        Me.txtPorBenePed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorBenePed.Properties.Appearance.Options.UseFont = True
        Me.txtPorBenePed.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorBenePed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorBenePed.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPorBenePed.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorBenePed.Properties.AutoHeight = False
        Me.txtPorBenePed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorBenePed.Properties.Mask.BeepOnError = True
        Me.txtPorBenePed.Properties.NullText = "0"
        Me.txtPorBenePed.Properties.ReadOnly = True
        Me.txtPorBenePed.Size = New System.Drawing.Size(88, 23)
        Me.txtPorBenePed.TabIndex = 1772
        Me.txtPorBenePed.Tag = "numPorBenePed"
        '
        'txtPorBenePre
        '
        Me.txtPorBenePre.EditValue = ""
        Me.txtPorBenePre.EnterMoveNextControl = True
        Me.txtPorBenePre.Location = New System.Drawing.Point(491, 130)
        Me.txtPorBenePre.Name = "txtPorBenePre"
        Me.txtPorBenePre.Properties.AccessibleName = "Porcentaje"
        Me.txtPorBenePre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorBenePre.Properties.Appearance.Options.UseFont = True
        Me.txtPorBenePre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorBenePre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorBenePre.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtPorBenePre.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorBenePre.Properties.AutoHeight = False
        Me.txtPorBenePre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorBenePre.Properties.Mask.BeepOnError = True
        Me.txtPorBenePre.Properties.NullText = "0"
        Me.txtPorBenePre.Properties.ReadOnly = True
        Me.txtPorBenePre.Size = New System.Drawing.Size(88, 23)
        Me.txtPorBenePre.TabIndex = 1771
        Me.txtPorBenePre.Tag = "numPorBenePre"
        '
        'txtBeneficioAlb
        '
        Me.txtBeneficioAlb.EditValue = ""
        Me.txtBeneficioAlb.EnterMoveNextControl = True
        Me.txtBeneficioAlb.Location = New System.Drawing.Point(675, 105)
        Me.txtBeneficioAlb.Name = "txtBeneficioAlb"
        Me.txtBeneficioAlb.Properties.AccessibleName = "Importe"
        Me.txtBeneficioAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeneficioAlb.Properties.Appearance.Options.UseFont = True
        Me.txtBeneficioAlb.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBeneficioAlb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBeneficioAlb.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtBeneficioAlb.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBeneficioAlb.Properties.AutoHeight = False
        Me.txtBeneficioAlb.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBeneficioAlb.Properties.Mask.BeepOnError = True
        Me.txtBeneficioAlb.Properties.NullText = "0"
        Me.txtBeneficioAlb.Properties.ReadOnly = True
        Me.txtBeneficioAlb.Size = New System.Drawing.Size(88, 23)
        Me.txtBeneficioAlb.TabIndex = 1769
        Me.txtBeneficioAlb.Tag = "numBeneAlb"
        '
        'txtBeneficioFac
        '
        Me.txtBeneficioFac.EditValue = ""
        Me.txtBeneficioFac.EnterMoveNextControl = True
        Me.txtBeneficioFac.Location = New System.Drawing.Point(767, 105)
        Me.txtBeneficioFac.Name = "txtBeneficioFac"
        Me.txtBeneficioFac.Properties.AccessibleName = "Importe"
        Me.txtBeneficioFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeneficioFac.Properties.Appearance.Options.UseFont = True
        Me.txtBeneficioFac.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBeneficioFac.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBeneficioFac.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtBeneficioFac.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBeneficioFac.Properties.AutoHeight = False
        Me.txtBeneficioFac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBeneficioFac.Properties.Mask.BeepOnError = True
        Me.txtBeneficioFac.Properties.NullText = "0"
        Me.txtBeneficioFac.Properties.ReadOnly = True
        Me.txtBeneficioFac.Size = New System.Drawing.Size(88, 23)
        Me.txtBeneficioFac.TabIndex = 1770
        Me.txtBeneficioFac.Tag = "numBeneFac"
        '
        'txtBeneficioPre
        '
        Me.txtBeneficioPre.EditValue = ""
        Me.txtBeneficioPre.EnterMoveNextControl = True
        Me.txtBeneficioPre.Location = New System.Drawing.Point(491, 105)
        Me.txtBeneficioPre.Name = "txtBeneficioPre"
        Me.txtBeneficioPre.Properties.AccessibleName = "Importe"
        Me.txtBeneficioPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeneficioPre.Properties.Appearance.Options.UseFont = True
        Me.txtBeneficioPre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBeneficioPre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBeneficioPre.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtBeneficioPre.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBeneficioPre.Properties.AutoHeight = False
        Me.txtBeneficioPre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBeneficioPre.Properties.Mask.BeepOnError = True
        Me.txtBeneficioPre.Properties.NullText = "0"
        Me.txtBeneficioPre.Properties.ReadOnly = True
        Me.txtBeneficioPre.Size = New System.Drawing.Size(88, 23)
        Me.txtBeneficioPre.TabIndex = 1767
        Me.txtBeneficioPre.Tag = "numBenePre"
        '
        'txtBeneficioPed
        '
        Me.txtBeneficioPed.EditValue = ""
        Me.txtBeneficioPed.EnterMoveNextControl = True
        Me.txtBeneficioPed.Location = New System.Drawing.Point(583, 105)
        Me.txtBeneficioPed.Name = "txtBeneficioPed"
        Me.txtBeneficioPed.Properties.AccessibleName = "Importe"
        Me.txtBeneficioPed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeneficioPed.Properties.Appearance.Options.UseFont = True
        Me.txtBeneficioPed.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBeneficioPed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBeneficioPed.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtBeneficioPed.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBeneficioPed.Properties.AutoHeight = False
        Me.txtBeneficioPed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBeneficioPed.Properties.Mask.BeepOnError = True
        Me.txtBeneficioPed.Properties.NullText = "0"
        Me.txtBeneficioPed.Properties.ReadOnly = True
        Me.txtBeneficioPed.Size = New System.Drawing.Size(88, 23)
        Me.txtBeneficioPed.TabIndex = 1768
        Me.txtBeneficioPed.Tag = "numBenePed"
        '
        'txtTotalCosteAlb
        '
        Me.txtTotalCosteAlb.EditValue = ""
        Me.txtTotalCosteAlb.EnterMoveNextControl = True
        Me.txtTotalCosteAlb.Location = New System.Drawing.Point(675, 80)
        Me.txtTotalCosteAlb.Name = "txtTotalCosteAlb"
        Me.txtTotalCosteAlb.Properties.AccessibleName = "Importe"
        Me.txtTotalCosteAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCosteAlb.Properties.Appearance.Options.UseFont = True
        Me.txtTotalCosteAlb.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalCosteAlb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalCosteAlb.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalCosteAlb.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalCosteAlb.Properties.AutoHeight = False
        Me.txtTotalCosteAlb.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCosteAlb.Properties.Mask.BeepOnError = True
        Me.txtTotalCosteAlb.Properties.NullText = "0"
        Me.txtTotalCosteAlb.Properties.ReadOnly = True
        Me.txtTotalCosteAlb.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalCosteAlb.TabIndex = 1765
        Me.txtTotalCosteAlb.Tag = "numTotalCosteAlb"
        '
        'txtTotalCosteFac
        '
        Me.txtTotalCosteFac.EditValue = ""
        Me.txtTotalCosteFac.EnterMoveNextControl = True
        Me.txtTotalCosteFac.Location = New System.Drawing.Point(767, 80)
        Me.txtTotalCosteFac.Name = "txtTotalCosteFac"
        Me.txtTotalCosteFac.Properties.AccessibleName = "Importe"
        Me.txtTotalCosteFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCosteFac.Properties.Appearance.Options.UseFont = True
        Me.txtTotalCosteFac.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalCosteFac.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalCosteFac.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalCosteFac.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalCosteFac.Properties.AutoHeight = False
        Me.txtTotalCosteFac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCosteFac.Properties.Mask.BeepOnError = True
        Me.txtTotalCosteFac.Properties.NullText = "0"
        Me.txtTotalCosteFac.Properties.ReadOnly = True
        Me.txtTotalCosteFac.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalCosteFac.TabIndex = 1766
        Me.txtTotalCosteFac.Tag = "numTotalCosteFac"
        '
        'txtTotalCostePre
        '
        Me.txtTotalCostePre.EditValue = ""
        Me.txtTotalCostePre.EnterMoveNextControl = True
        Me.txtTotalCostePre.Location = New System.Drawing.Point(491, 80)
        Me.txtTotalCostePre.Name = "txtTotalCostePre"
        Me.txtTotalCostePre.Properties.AccessibleName = "Importe"
        Me.txtTotalCostePre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCostePre.Properties.Appearance.Options.UseFont = True
        Me.txtTotalCostePre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalCostePre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalCostePre.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalCostePre.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalCostePre.Properties.AutoHeight = False
        Me.txtTotalCostePre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCostePre.Properties.Mask.BeepOnError = True
        Me.txtTotalCostePre.Properties.NullText = "0"
        Me.txtTotalCostePre.Properties.ReadOnly = True
        Me.txtTotalCostePre.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalCostePre.TabIndex = 1763
        Me.txtTotalCostePre.Tag = "numTotalCostePre"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsFind.FindDelay = 100
        Me.slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelBuscar.Appearance.Options.UseBackColor = True
        Me.PanelBuscar.Controls.Add(Me.scBuscar)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 255)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1820, 40)
        Me.PanelBuscar.TabIndex = 1723
        Me.PanelBuscar.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAuxiliar
        Me.scBuscar.Location = New System.Drawing.Point(48, 7)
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject31, SerializableAppearanceObject32, SerializableAppearanceObject33, SerializableAppearanceObject34, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdAuxiliar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2243
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAuxiliar.Location = New System.Drawing.Point(20, 295)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1780, 440)
        Me.grdAuxiliar.TabIndex = 1721
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAuxiliarView})
        Me.grdAuxiliar.Visible = False
        '
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAuxilliarBand})
        Me.grdAuxiliarView.GridControl = Me.grdAuxiliar
        Me.grdAuxiliarView.Name = "grdAuxiliarView"
        Me.grdAuxiliarView.OptionsBehavior.Editable = False
        Me.grdAuxiliarView.OptionsFind.FindDelay = 100
        Me.grdAuxiliarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAuxiliarView.OptionsSelection.MultiSelect = True
        Me.grdAuxiliarView.OptionsView.ShowGroupPanel = False
        Me.grdAuxiliarView.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'grdAuxilliarBand
        '
        Me.grdAuxilliarBand.Name = "grdAuxilliarBand"
        Me.grdAuxilliarBand.VisibleIndex = 0
        Me.grdAuxilliarBand.Width = 75
        '
        'tnpDocumentos
        '
        Me.tnpDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.tnpDocumentos.Buttons.Add(Me.nbPresupuestosV)
        Me.tnpDocumentos.Buttons.Add(Me.nbPedidosV)
        Me.tnpDocumentos.Buttons.Add(Me.nbAlbaranesV)
        Me.tnpDocumentos.Buttons.Add(Me.nbFacturasV)
        Me.tnpDocumentos.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpDocumentos.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocumentos.Location = New System.Drawing.Point(274, 12)
        Me.tnpDocumentos.Name = "tnpDocumentos"
        Me.tnpDocumentos.Size = New System.Drawing.Size(1408, 36)
        Me.tnpDocumentos.TabIndex = 1338
        Me.tnpDocumentos.Text = "TileNavPane3"
        '
        'nbPresupuestosV
        '
        Me.nbPresupuestosV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPresupuestosV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbPresupuestosV.Appearance.Options.UseFont = True
        Me.nbPresupuestosV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPresupuestosV.AppearanceDisabled.Options.UseFont = True
        Me.nbPresupuestosV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPresupuestosV.AppearanceHovered.Options.UseFont = True
        Me.nbPresupuestosV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPresupuestosV.AppearanceSelected.Options.UseFont = True
        Me.nbPresupuestosV.Caption = "Presupuestos"
        Me.nbPresupuestosV.Name = "nbPresupuestosV"
        '
        'nbPedidosV
        '
        Me.nbPedidosV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPedidosV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbPedidosV.Appearance.Options.UseFont = True
        Me.nbPedidosV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPedidosV.AppearanceDisabled.Options.UseFont = True
        Me.nbPedidosV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPedidosV.AppearanceHovered.Options.UseFont = True
        Me.nbPedidosV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPedidosV.AppearanceSelected.Options.UseFont = True
        Me.nbPedidosV.Caption = "Pedidos"
        Me.nbPedidosV.Name = "nbPedidosV"
        '
        'nbAlbaranesV
        '
        Me.nbAlbaranesV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbaranesV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbAlbaranesV.Appearance.Options.UseFont = True
        Me.nbAlbaranesV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAlbaranesV.AppearanceDisabled.Options.UseFont = True
        Me.nbAlbaranesV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAlbaranesV.AppearanceHovered.Options.UseFont = True
        Me.nbAlbaranesV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAlbaranesV.AppearanceSelected.Options.UseFont = True
        Me.nbAlbaranesV.Caption = "Albaranes"
        Me.nbAlbaranesV.Name = "nbAlbaranesV"
        '
        'nbFacturasV
        '
        Me.nbFacturasV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacturasV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFacturasV.Appearance.Options.UseFont = True
        Me.nbFacturasV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFacturasV.AppearanceDisabled.Options.UseFont = True
        Me.nbFacturasV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFacturasV.AppearanceHovered.Options.UseFont = True
        Me.nbFacturasV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFacturasV.AppearanceSelected.Options.UseFont = True
        Me.nbFacturasV.Caption = "Facturas"
        Me.nbFacturasV.Name = "nbFacturasV"
        '
        'txtTotalCostePed
        '
        Me.txtTotalCostePed.EditValue = ""
        Me.txtTotalCostePed.EnterMoveNextControl = True
        Me.txtTotalCostePed.Location = New System.Drawing.Point(583, 80)
        Me.txtTotalCostePed.Name = "txtTotalCostePed"
        Me.txtTotalCostePed.Properties.AccessibleName = "Importe"
        Me.txtTotalCostePed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCostePed.Properties.Appearance.Options.UseFont = True
        Me.txtTotalCostePed.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalCostePed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalCostePed.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalCostePed.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalCostePed.Properties.AutoHeight = False
        Me.txtTotalCostePed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCostePed.Properties.Mask.BeepOnError = True
        Me.txtTotalCostePed.Properties.NullText = "0"
        Me.txtTotalCostePed.Properties.ReadOnly = True
        Me.txtTotalCostePed.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalCostePed.TabIndex = 1764
        Me.txtTotalCostePed.Tag = "numTotalCostePed"
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelImportes
        '
        Me.PanelImportes.Controls.Add(Me.LabelControl7)
        Me.PanelImportes.Controls.Add(Me.LabelControl14)
        Me.PanelImportes.Controls.Add(Me.LabelControl16)
        Me.PanelImportes.Controls.Add(Me.txtPortesFac)
        Me.PanelImportes.Controls.Add(Me.txtPortesAlb)
        Me.PanelImportes.Controls.Add(Me.txtPortesPed)
        Me.PanelImportes.Controls.Add(Me.txtPortesPre)
        Me.PanelImportes.Controls.Add(Me.LabelControl13)
        Me.PanelImportes.Controls.Add(Me.txtPorBeneFac)
        Me.PanelImportes.Controls.Add(Me.txtPorBeneAlb)
        Me.PanelImportes.Controls.Add(Me.txtPorBenePed)
        Me.PanelImportes.Controls.Add(Me.txtPorBenePre)
        Me.PanelImportes.Controls.Add(Me.txtBeneficioAlb)
        Me.PanelImportes.Controls.Add(Me.txtBeneficioFac)
        Me.PanelImportes.Controls.Add(Me.txtBeneficioPre)
        Me.PanelImportes.Controls.Add(Me.txtBeneficioPed)
        Me.PanelImportes.Controls.Add(Me.txtTotalCosteAlb)
        Me.PanelImportes.Controls.Add(Me.txtTotalCosteFac)
        Me.PanelImportes.Controls.Add(Me.txtTotalCostePre)
        Me.PanelImportes.Controls.Add(Me.txtTotalCostePed)
        Me.PanelImportes.Controls.Add(Me.LabelControl12)
        Me.PanelImportes.Controls.Add(Me.LabelControl10)
        Me.PanelImportes.Controls.Add(Me.LabelControl8)
        Me.PanelImportes.Controls.Add(Me.LabelControl6)
        Me.PanelImportes.Controls.Add(Me.txtTotalVentaAlb)
        Me.PanelImportes.Controls.Add(Me.txtTotalVentaFac)
        Me.PanelImportes.Controls.Add(Me.txtTotalVentaPre)
        Me.PanelImportes.Controls.Add(Me.LabelControl2)
        Me.PanelImportes.Controls.Add(Me.LabelControl15)
        Me.PanelImportes.Controls.Add(Me.txtTotalVentaPed)
        Me.PanelImportes.Controls.Add(Me.LabelControl26)
        Me.PanelImportes.Controls.Add(Me.LabelControl3)
        Me.PanelImportes.Controls.Add(Me.LabelControl9)
        Me.PanelImportes.Controls.Add(Me.LabelControl11)
        Me.PanelImportes.Controls.Add(Me.dtpFechaDe)
        Me.PanelImportes.Controls.Add(Me.LabelControl4)
        Me.PanelImportes.Controls.Add(Me.slueProveedor)
        Me.PanelImportes.Controls.Add(Me.LabelControl1)
        Me.PanelImportes.Controls.Add(Me.dtpFechaA)
        Me.PanelImportes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelImportes.Location = New System.Drawing.Point(0, 64)
        Me.PanelImportes.Name = "PanelImportes"
        Me.PanelImportes.Size = New System.Drawing.Size(1820, 191)
        Me.PanelImportes.TabIndex = 1722
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(2, 182)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1816, 6)
        Me.LabelControl7.TabIndex = 1791
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl14.Location = New System.Drawing.Point(2, 188)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(1816, 1)
        Me.LabelControl14.TabIndex = 1790
        Me.LabelControl14.Tag = ""
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(415, 134)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl12.TabIndex = 1762
        Me.LabelControl12.Text = "Beneficio %"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(415, 109)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl10.TabIndex = 1761
        Me.LabelControl10.Text = "Beneficio €"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(415, 84)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl8.TabIndex = 1760
        Me.LabelControl8.Text = "Total Coste"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(415, 59)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl6.TabIndex = 1759
        Me.LabelControl6.Text = "B. Imponible"
        '
        'txtTotalVentaAlb
        '
        Me.txtTotalVentaAlb.EditValue = ""
        Me.txtTotalVentaAlb.EnterMoveNextControl = True
        Me.txtTotalVentaAlb.Location = New System.Drawing.Point(675, 55)
        Me.txtTotalVentaAlb.Name = "txtTotalVentaAlb"
        Me.txtTotalVentaAlb.Properties.AccessibleName = "Importe"
        Me.txtTotalVentaAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalVentaAlb.Properties.Appearance.Options.UseFont = True
        Me.txtTotalVentaAlb.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalVentaAlb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalVentaAlb.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalVentaAlb.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalVentaAlb.Properties.AutoHeight = False
        Me.txtTotalVentaAlb.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalVentaAlb.Properties.Mask.BeepOnError = True
        Me.txtTotalVentaAlb.Properties.NullText = "0"
        Me.txtTotalVentaAlb.Properties.ReadOnly = True
        Me.txtTotalVentaAlb.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalVentaAlb.TabIndex = 1753
        Me.txtTotalVentaAlb.Tag = "numTotalVentaAlb"
        '
        'txtTotalVentaFac
        '
        Me.txtTotalVentaFac.EditValue = ""
        Me.txtTotalVentaFac.EnterMoveNextControl = True
        Me.txtTotalVentaFac.Location = New System.Drawing.Point(767, 55)
        Me.txtTotalVentaFac.Name = "txtTotalVentaFac"
        Me.txtTotalVentaFac.Properties.AccessibleName = "Importe"
        Me.txtTotalVentaFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalVentaFac.Properties.Appearance.Options.UseFont = True
        Me.txtTotalVentaFac.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalVentaFac.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalVentaFac.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalVentaFac.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalVentaFac.Properties.AutoHeight = False
        Me.txtTotalVentaFac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalVentaFac.Properties.Mask.BeepOnError = True
        Me.txtTotalVentaFac.Properties.NullText = "0"
        Me.txtTotalVentaFac.Properties.ReadOnly = True
        Me.txtTotalVentaFac.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalVentaFac.TabIndex = 1754
        Me.txtTotalVentaFac.Tag = "numTotalVentaFac"
        '
        'txtTotalVentaPre
        '
        Me.txtTotalVentaPre.EditValue = ""
        Me.txtTotalVentaPre.EnterMoveNextControl = True
        Me.txtTotalVentaPre.Location = New System.Drawing.Point(491, 55)
        Me.txtTotalVentaPre.Name = "txtTotalVentaPre"
        Me.txtTotalVentaPre.Properties.AccessibleName = "Importe"
        Me.txtTotalVentaPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalVentaPre.Properties.Appearance.Options.UseFont = True
        Me.txtTotalVentaPre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalVentaPre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalVentaPre.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalVentaPre.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalVentaPre.Properties.AutoHeight = False
        Me.txtTotalVentaPre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalVentaPre.Properties.Mask.BeepOnError = True
        Me.txtTotalVentaPre.Properties.NullText = "0"
        Me.txtTotalVentaPre.Properties.ReadOnly = True
        Me.txtTotalVentaPre.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalVentaPre.TabIndex = 1750
        Me.txtTotalVentaPre.Tag = "numTotalVentaPre"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(715, 36)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl2.TabIndex = 1755
        Me.LabelControl2.Text = "Albaranes"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(813, 36)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl15.TabIndex = 1756
        Me.LabelControl15.Text = "Facturas"
        '
        'txtTotalVentaPed
        '
        Me.txtTotalVentaPed.EditValue = ""
        Me.txtTotalVentaPed.EnterMoveNextControl = True
        Me.txtTotalVentaPed.Location = New System.Drawing.Point(583, 55)
        Me.txtTotalVentaPed.Name = "txtTotalVentaPed"
        Me.txtTotalVentaPed.Properties.AccessibleName = "Importe"
        Me.txtTotalVentaPed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalVentaPed.Properties.Appearance.Options.UseFont = True
        Me.txtTotalVentaPed.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalVentaPed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalVentaPed.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Lime
        Me.txtTotalVentaPed.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTotalVentaPed.Properties.AutoHeight = False
        Me.txtTotalVentaPed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalVentaPed.Properties.Mask.BeepOnError = True
        Me.txtTotalVentaPed.Properties.NullText = "0"
        Me.txtTotalVentaPed.Properties.ReadOnly = True
        Me.txtTotalVentaPed.Size = New System.Drawing.Size(88, 23)
        Me.txtTotalVentaPed.TabIndex = 1752
        Me.txtTotalVentaPed.Tag = "numTotalVentaPed"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(514, 36)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(70, 15)
        Me.LabelControl26.TabIndex = 1749
        Me.LabelControl26.Text = "Presupuestos"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(632, 36)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 1751
        Me.LabelControl3.Text = "Pedidos"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(415, 8)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(96, 15)
        Me.LabelControl9.TabIndex = 1748
        Me.LabelControl9.Text = "Resumen Ventas:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(41, 78)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl11.TabIndex = 1693
        Me.LabelControl11.Text = "Proveedor"
        '
        'dtpFechaDe
        '
        Me.dtpFechaDe.EditValue = Nothing
        Me.dtpFechaDe.Location = New System.Drawing.Point(36, 51)
        Me.dtpFechaDe.Name = "dtpFechaDe"
        Me.dtpFechaDe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaDe.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaDe.Properties.AutoHeight = False
        Me.dtpFechaDe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaDe.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaDe.Size = New System.Drawing.Size(83, 23)
        Me.dtpFechaDe.TabIndex = 1689
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(48, 29)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl4.TabIndex = 1691
        Me.LabelControl4.Text = "De Fecha  "
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(36, 101)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(279, 23)
        Me.slueProveedor.TabIndex = 1676
        Me.slueProveedor.Tag = "numCdProveedor"
        Me.slueProveedor.ToolTipTitle = "Código Proveedor"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(144, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 18)
        Me.LabelControl1.TabIndex = 1692
        Me.LabelControl1.Text = "A Fecha"
        '
        'dtpFechaA
        '
        Me.dtpFechaA.EditValue = Nothing
        Me.dtpFechaA.Location = New System.Drawing.Point(125, 51)
        Me.dtpFechaA.Name = "dtpFechaA"
        Me.dtpFechaA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaA.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaA.Properties.AutoHeight = False
        Me.dtpFechaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaA.Size = New System.Drawing.Size(83, 23)
        Me.dtpFechaA.TabIndex = 1690
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.tnpDocumentos)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl38)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1820, 64)
        Me.PanelControl4.TabIndex = 1732
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(171, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "CONTROL DE VENTAS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1820, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(1820, 1)
        Me.LabelControl18.TabIndex = 1698
        Me.LabelControl18.Tag = ""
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
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(20, 735)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1780, 20)
        Me.LabelControl5.TabIndex = 1735
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl19.Location = New System.Drawing.Point(0, 295)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(20, 460)
        Me.LabelControl19.TabIndex = 1733
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl20.Location = New System.Drawing.Point(1800, 295)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(20, 460)
        Me.LabelControl20.TabIndex = 1734
        '
        'frmControlVentas
        '
        Me.ClientSize = New System.Drawing.Size(1820, 755)
        Me.Controls.Add(Me.grdAuxiliar)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl19)
        Me.Controls.Add(Me.LabelControl20)
        Me.Controls.Add(Me.PanelBuscar)
        Me.Controls.Add(Me.PanelImportes)
        Me.Controls.Add(Me.PanelControl4)
        Me.Name = "frmControlVentas"
        Me.Text = "Control Ventas"
        CType(Me.txtPortesFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortesAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortesPed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortesPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorBeneFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorBeneAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorBenePed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorBenePre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeneficioAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeneficioFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeneficioPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeneficioPed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCosteAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCosteFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCostePre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCostePed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelImportes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelImportes.ResumeLayout(False)
        Me.PanelImportes.PerformLayout()
        CType(Me.txtTotalVentaAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalVentaFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalVentaPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalVentaPed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
