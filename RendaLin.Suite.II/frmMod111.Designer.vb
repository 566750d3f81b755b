<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMod111
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMod111))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nb1tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb2tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb3tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb4tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIvaCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBiCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIrpf1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.cboSerie = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbFiltro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(773, 15)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl20.TabIndex = 153
        Me.LabelControl20.Text = "TRIMESTRE 4º"
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nb1tr)
        Me.TileNavPane1.Buttons.Add(Me.nb2tr)
        Me.TileNavPane1.Buttons.Add(Me.nb3tr)
        Me.TileNavPane1.Buttons.Add(Me.nb4tr)
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(383, 192)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(856, 24)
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
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(567, 15)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl19.TabIndex = 152
        Me.LabelControl19.Text = "TRIMESTRE 3º"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(155, 15)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl17.TabIndex = 150
        Me.LabelControl17.Text = "TRIMESTRE 1º"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(361, 15)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl18.TabIndex = 151
        Me.LabelControl18.Text = "TRIMESTRE 2º"
        '
        'txtIvaCom2
        '
        Me.txtIvaCom2.Enabled = False
        Me.txtIvaCom2.Location = New System.Drawing.Point(564, 95)
        Me.txtIvaCom2.Name = "txtIvaCom2"
        Me.txtIvaCom2.Properties.AccessibleName = "Importe"
        Me.txtIvaCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom2.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom2.Properties.AutoHeight = False
        Me.txtIvaCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom2.TabIndex = 122
        '
        'txtBiCom2
        '
        Me.txtBiCom2.Enabled = False
        Me.txtBiCom2.Location = New System.Drawing.Point(564, 66)
        Me.txtBiCom2.Name = "txtBiCom2"
        Me.txtBiCom2.Properties.AccessibleName = "Importe"
        Me.txtBiCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom2.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom2.Properties.AutoHeight = False
        Me.txtBiCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom2.TabIndex = 121
        '
        'txtIrpf2
        '
        Me.txtIrpf2.Enabled = False
        Me.txtIrpf2.Location = New System.Drawing.Point(564, 124)
        Me.txtIrpf2.Name = "txtIrpf2"
        Me.txtIrpf2.Properties.AccessibleName = "Importe"
        Me.txtIrpf2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf2.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf2.Properties.AutoHeight = False
        Me.txtIrpf2.Size = New System.Drawing.Size(82, 23)
        Me.txtIrpf2.TabIndex = 123
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(804, 49)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl15.TabIndex = 148
        Me.LabelControl15.Text = "Compras"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(598, 49)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl13.TabIndex = 146
        Me.LabelControl13.Text = "Compras"
        '
        'txtTotCom2
        '
        Me.txtTotCom2.Enabled = False
        Me.txtTotCom2.Location = New System.Drawing.Point(564, 153)
        Me.txtTotCom2.Name = "txtTotCom2"
        Me.txtTotCom2.Properties.AccessibleName = "Importe"
        Me.txtTotCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom2.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom2.Properties.AutoHeight = False
        Me.txtTotCom2.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom2.TabIndex = 125
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(392, 49)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl11.TabIndex = 144
        Me.LabelControl11.Text = "Compras"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.TileNavPane1)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom2)
        Me.PanelControl1.Controls.Add(Me.txtBiCom2)
        Me.PanelControl1.Controls.Add(Me.txtIrpf2)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.txtTotCom2)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtBiCom0)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtTotCom1)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.txtIrpf1)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom0)
        Me.PanelControl1.Controls.Add(Me.txtBiCom3)
        Me.PanelControl1.Controls.Add(Me.txtIrpf0)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom1)
        Me.PanelControl1.Controls.Add(Me.txtIvaCom3)
        Me.PanelControl1.Controls.Add(Me.txtBiCom1)
        Me.PanelControl1.Controls.Add(Me.txtIrpf3)
        Me.PanelControl1.Controls.Add(Me.txtTotCom0)
        Me.PanelControl1.Controls.Add(Me.txtTotCom3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1340, 221)
        Me.PanelControl1.TabIndex = 1395
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Location = New System.Drawing.Point(40, 188)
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
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(186, 49)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl1.TabIndex = 142
        Me.LabelControl1.Text = "Compras"
        '
        'txtBiCom0
        '
        Me.txtBiCom0.Enabled = False
        Me.txtBiCom0.Location = New System.Drawing.Point(152, 66)
        Me.txtBiCom0.Name = "txtBiCom0"
        Me.txtBiCom0.Properties.AccessibleName = "Importe"
        Me.txtBiCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom0.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom0.Properties.AutoHeight = False
        Me.txtBiCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom0.TabIndex = 103
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(64, 70)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl3.TabIndex = 98
        Me.LabelControl3.Text = "Base Imponible"
        '
        'txtTotCom1
        '
        Me.txtTotCom1.Enabled = False
        Me.txtTotCom1.Location = New System.Drawing.Point(358, 153)
        Me.txtTotCom1.Name = "txtTotCom1"
        Me.txtTotCom1.Properties.AccessibleName = "Importe"
        Me.txtTotCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom1.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom1.Properties.AutoHeight = False
        Me.txtTotCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom1.TabIndex = 116
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(64, 99)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl4.TabIndex = 99
        Me.LabelControl4.Text = "Importe I.V.A."
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(64, 128)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl6.TabIndex = 100
        Me.LabelControl6.Text = "Importe I.R.P.F"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(63, 157)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl7.TabIndex = 101
        Me.LabelControl7.Text = "Importe Total"
        '
        'txtIrpf1
        '
        Me.txtIrpf1.Enabled = False
        Me.txtIrpf1.Location = New System.Drawing.Point(358, 124)
        Me.txtIrpf1.Name = "txtIrpf1"
        Me.txtIrpf1.Properties.AccessibleName = "Importe"
        Me.txtIrpf1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf1.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf1.Properties.AutoHeight = False
        Me.txtIrpf1.Size = New System.Drawing.Size(82, 23)
        Me.txtIrpf1.TabIndex = 114
        '
        'txtIvaCom0
        '
        Me.txtIvaCom0.Enabled = False
        Me.txtIvaCom0.Location = New System.Drawing.Point(152, 95)
        Me.txtIvaCom0.Name = "txtIvaCom0"
        Me.txtIvaCom0.Properties.AccessibleName = "Importe"
        Me.txtIvaCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom0.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom0.Properties.AutoHeight = False
        Me.txtIvaCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom0.TabIndex = 104
        '
        'txtBiCom3
        '
        Me.txtBiCom3.Enabled = False
        Me.txtBiCom3.Location = New System.Drawing.Point(770, 66)
        Me.txtBiCom3.Name = "txtBiCom3"
        Me.txtBiCom3.Properties.AccessibleName = "Importe"
        Me.txtBiCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom3.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom3.Properties.AutoHeight = False
        Me.txtBiCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom3.TabIndex = 130
        '
        'txtIrpf0
        '
        Me.txtIrpf0.Enabled = False
        Me.txtIrpf0.Location = New System.Drawing.Point(152, 124)
        Me.txtIrpf0.Name = "txtIrpf0"
        Me.txtIrpf0.Properties.AccessibleName = "Importe"
        Me.txtIrpf0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf0.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf0.Properties.AutoHeight = False
        Me.txtIrpf0.Size = New System.Drawing.Size(82, 23)
        Me.txtIrpf0.TabIndex = 105
        '
        'txtIvaCom1
        '
        Me.txtIvaCom1.Enabled = False
        Me.txtIvaCom1.Location = New System.Drawing.Point(358, 95)
        Me.txtIvaCom1.Name = "txtIvaCom1"
        Me.txtIvaCom1.Properties.AccessibleName = "Importe"
        Me.txtIvaCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom1.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom1.Properties.AutoHeight = False
        Me.txtIvaCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom1.TabIndex = 113
        '
        'txtIvaCom3
        '
        Me.txtIvaCom3.Enabled = False
        Me.txtIvaCom3.Location = New System.Drawing.Point(770, 95)
        Me.txtIvaCom3.Name = "txtIvaCom3"
        Me.txtIvaCom3.Properties.AccessibleName = "Importe"
        Me.txtIvaCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom3.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom3.Properties.AutoHeight = False
        Me.txtIvaCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtIvaCom3.TabIndex = 131
        '
        'txtBiCom1
        '
        Me.txtBiCom1.Enabled = False
        Me.txtBiCom1.Location = New System.Drawing.Point(358, 66)
        Me.txtBiCom1.Name = "txtBiCom1"
        Me.txtBiCom1.Properties.AccessibleName = "Importe"
        Me.txtBiCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom1.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom1.Properties.AutoHeight = False
        Me.txtBiCom1.Size = New System.Drawing.Size(82, 23)
        Me.txtBiCom1.TabIndex = 112
        '
        'txtIrpf3
        '
        Me.txtIrpf3.Enabled = False
        Me.txtIrpf3.Location = New System.Drawing.Point(770, 124)
        Me.txtIrpf3.Name = "txtIrpf3"
        Me.txtIrpf3.Properties.AccessibleName = "Importe"
        Me.txtIrpf3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf3.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf3.Properties.AutoHeight = False
        Me.txtIrpf3.Size = New System.Drawing.Size(82, 23)
        Me.txtIrpf3.TabIndex = 132
        '
        'txtTotCom0
        '
        Me.txtTotCom0.Enabled = False
        Me.txtTotCom0.Location = New System.Drawing.Point(152, 153)
        Me.txtTotCom0.Name = "txtTotCom0"
        Me.txtTotCom0.Properties.AccessibleName = "Importe"
        Me.txtTotCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom0.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom0.Properties.AutoHeight = False
        Me.txtTotCom0.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom0.TabIndex = 107
        '
        'txtTotCom3
        '
        Me.txtTotCom3.Enabled = False
        Me.txtTotCom3.Location = New System.Drawing.Point(770, 153)
        Me.txtTotCom3.Name = "txtTotCom3"
        Me.txtTotCom3.Properties.AccessibleName = "Importe"
        Me.txtTotCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom3.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom3.Properties.AutoHeight = False
        Me.txtTotCom3.Size = New System.Drawing.Size(82, 23)
        Me.txtTotCom3.TabIndex = 134
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl16.TabIndex = 1394
        '
        'cboSerie
        '
        Me.cboSerie.Location = New System.Drawing.Point(99, 21)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSerie.Properties.Appearance.Options.UseFont = True
        Me.cboSerie.Properties.AutoHeight = False
        Me.cboSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSerie.Size = New System.Drawing.Size(62, 23)
        Me.cboSerie.TabIndex = 1728
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl6.Controls.Add(Me.cboSerie)
        Me.PanelControl6.Controls.Add(Me.LabelControl21)
        Me.PanelControl6.Controls.Add(Me.LabelControl9)
        Me.PanelControl6.Controls.Add(Me.LabelControl16)
        Me.PanelControl6.Controls.Add(Me.txtAño)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 64)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1384, 48)
        Me.PanelControl6.TabIndex = 1731
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbFiltro)
        '
        '
        '
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory2"
        '
        '
        '
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(197, 6)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(205, 36)
        Me.tnpCBarraForm.TabIndex = 1729
        '
        'nbFiltro
        '
        Me.nbFiltro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFiltro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFiltro.Appearance.Options.UseFont = True
        Me.nbFiltro.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFiltro.AppearanceDisabled.Options.UseFont = True
        Me.nbFiltro.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFiltro.AppearanceHovered.Options.UseFont = True
        Me.nbFiltro.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFiltro.AppearanceSelected.Options.UseFont = True
        Me.nbFiltro.Caption = "Filtrar"
        Me.nbFiltro.ImageOptions.SvgImage = CType(resources.GetObject("nbFiltro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFiltro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFiltro.Name = "nbFiltro"
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Ventas "
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Calcula las Ventas del Modelo 130"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        Me.nbFiltro.SuperTip = SuperToolTip7
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl21.Location = New System.Drawing.Point(104, 6)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl21.TabIndex = 1727
        Me.LabelControl21.Text = "Excluir Serie"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(47, 6)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl9.TabIndex = 143
        Me.LabelControl9.Text = "Año"
        '
        'txtAño
        '
        Me.txtAño.Location = New System.Drawing.Point(40, 21)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Size = New System.Drawing.Size(51, 23)
        Me.txtAño.TabIndex = 0
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(2, 223)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1340, 396)
        Me.GridControl.TabIndex = 142
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        '
        '
        '
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        '
        '
        '
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelDatos
        '
        Me.PanelDatos.Controls.Add(Me.GridControl)
        Me.PanelDatos.Controls.Add(Me.PanelControl1)
        Me.PanelDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDatos.Location = New System.Drawing.Point(20, 112)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1344, 621)
        Me.PanelDatos.TabIndex = 1729
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl22)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl23)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1384, 64)
        Me.PanelControl3.TabIndex = 2295
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(772, 36)
        Me.LabelControl22.TabIndex = 1793
        Me.LabelControl22.Text = "MODELO 111 (I.R.P.F.)"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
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
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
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
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl24.Location = New System.Drawing.Point(20, 733)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(1344, 20)
        Me.LabelControl24.TabIndex = 2305
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl25.Location = New System.Drawing.Point(0, 112)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(20, 641)
        Me.LabelControl25.TabIndex = 2303
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl26.Location = New System.Drawing.Point(1364, 112)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(20, 641)
        Me.LabelControl26.TabIndex = 2304
        '
        'frmMod111
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 753)
        Me.Controls.Add(Me.PanelDatos)
        Me.Controls.Add(Me.LabelControl24)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl3)
        Me.Name = "frmMod111"
        Me.Text = "Modelo 111"
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nb1tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nb2tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nb3tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nb4tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIvaCom2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBiCom2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotCom2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBiCom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotCom1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIrpf1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIvaCom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBiCom3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIvaCom1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIvaCom3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBiCom1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotCom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotCom3 As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSerie As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelDatos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbFiltro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
End Class
