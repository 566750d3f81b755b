<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmArchivarDocumentos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArchivarDocumentos))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl134 = New DevExpress.XtraEditors.LabelControl()
        Me.btnArchivarCRM = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaCRM = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl135 = New DevExpress.XtraEditors.LabelControl()
        Me.slueEtapasArchivar = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapasArchivarView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl143 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl147 = New DevExpress.XtraEditors.LabelControl()
        Me.btnNoArchivar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkPreVen = New DevExpress.XtraEditors.CheckEdit()
        Me.fecAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTodas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPreCom = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.chkPedCom = New DevExpress.XtraEditors.CheckEdit()
        Me.cboSerie = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkPedVen = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAlbCom = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAlbVen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFacCom = New DevExpress.XtraEditors.CheckEdit()
        Me.fecDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.chkFacVen = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtFechaCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaCRM.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapasArchivar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapasArchivarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTodas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlbCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlbVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFacCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFacVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl134)
        Me.PanelControl1.Controls.Add(Me.btnArchivarCRM)
        Me.PanelControl1.Controls.Add(Me.dtFechaCRM)
        Me.PanelControl1.Controls.Add(Me.LabelControl135)
        Me.PanelControl1.Controls.Add(Me.slueEtapasArchivar)
        Me.PanelControl1.Controls.Add(Me.LabelControl143)
        Me.PanelControl1.Controls.Add(Me.LabelControl147)
        Me.PanelControl1.Controls.Add(Me.btnNoArchivar)
        Me.PanelControl1.Controls.Add(Me.btnAceptar)
        Me.PanelControl1.Controls.Add(Me.chkPreVen)
        Me.PanelControl1.Controls.Add(Me.fecAFecha)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.chkTodas)
        Me.PanelControl1.Controls.Add(Me.chkPreCom)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.chkPedCom)
        Me.PanelControl1.Controls.Add(Me.cboSerie)
        Me.PanelControl1.Controls.Add(Me.chkPedVen)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.chkAlbCom)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.chkAlbVen)
        Me.PanelControl1.Controls.Add(Me.chkFacCom)
        Me.PanelControl1.Controls.Add(Me.fecDeFecha)
        Me.PanelControl1.Controls.Add(Me.chkFacVen)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(23, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(600, 613)
        Me.PanelControl1.TabIndex = 1773
        '
        'LabelControl134
        '
        Me.LabelControl134.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl134.Appearance.Options.UseFont = True
        Me.LabelControl134.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl134.Location = New System.Drawing.Point(9, 379)
        Me.LabelControl134.Name = "LabelControl134"
        Me.LabelControl134.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl134.TabIndex = 1821
        Me.LabelControl134.Text = "C.R.M."
        '
        'btnArchivarCRM
        '
        Me.btnArchivarCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivarCRM.Appearance.Options.UseFont = True
        Me.btnArchivarCRM.Appearance.Options.UseTextOptions = True
        Me.btnArchivarCRM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnArchivarCRM.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarCRM.AppearanceDisabled.Options.UseFont = True
        Me.btnArchivarCRM.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarCRM.AppearanceHovered.Options.UseFont = True
        Me.btnArchivarCRM.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarCRM.AppearancePressed.Options.UseFont = True
        Me.btnArchivarCRM.ImageOptions.SvgImage = CType(resources.GetObject("btnArchivarCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnArchivarCRM.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnArchivarCRM.Location = New System.Drawing.Point(9, 516)
        Me.btnArchivarCRM.Name = "btnArchivarCRM"
        Me.btnArchivarCRM.Size = New System.Drawing.Size(151, 31)
        Me.btnArchivarCRM.TabIndex = 1822
        Me.btnArchivarCRM.Text = "Archivar Eventos"
        '
        'dtFechaCRM
        '
        Me.dtFechaCRM.EditValue = ""
        Me.dtFechaCRM.EnterMoveNextControl = True
        Me.dtFechaCRM.Location = New System.Drawing.Point(135, 412)
        Me.dtFechaCRM.Name = "dtFechaCRM"
        Me.dtFechaCRM.Properties.AutoHeight = False
        Me.dtFechaCRM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaCRM.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaCRM.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaCRM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaCRM.Properties.EditFormat.FormatString = ""
        Me.dtFechaCRM.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaCRM.Properties.MaskSettings.Set("mask", "")
        Me.dtFechaCRM.Size = New System.Drawing.Size(80, 23)
        Me.dtFechaCRM.TabIndex = 1823
        Me.dtFechaCRM.Tag = "fecAlta"
        Me.dtFechaCRM.ToolTipTitle = "Fecha de Alta"
        '
        'LabelControl135
        '
        Me.LabelControl135.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl135.Appearance.Options.UseFont = True
        Me.LabelControl135.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl135.Location = New System.Drawing.Point(9, 416)
        Me.LabelControl135.Name = "LabelControl135"
        Me.LabelControl135.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl135.TabIndex = 1824
        Me.LabelControl135.Text = "Fecha Menor o Igual a:"
        '
        'slueEtapasArchivar
        '
        Me.slueEtapasArchivar.EditValue = " "
        Me.slueEtapasArchivar.Location = New System.Drawing.Point(9, 477)
        Me.slueEtapasArchivar.Name = "slueEtapasArchivar"
        Me.slueEtapasArchivar.Properties.AutoHeight = False
        Me.slueEtapasArchivar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapasArchivar.Properties.NullText = ""
        Me.slueEtapasArchivar.Properties.PopupView = Me.slueEtapasArchivarView
        Me.slueEtapasArchivar.Size = New System.Drawing.Size(206, 23)
        Me.slueEtapasArchivar.TabIndex = 1825
        '
        'slueEtapasArchivarView
        '
        Me.slueEtapasArchivarView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueEtapasArchivarView.Name = "slueEtapasArchivarView"
        Me.slueEtapasArchivarView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapasArchivarView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl143
        '
        Me.LabelControl143.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl143.Appearance.Options.UseFont = True
        Me.LabelControl143.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl143.Location = New System.Drawing.Point(9, 454)
        Me.LabelControl143.Name = "LabelControl143"
        Me.LabelControl143.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl143.TabIndex = 1826
        Me.LabelControl143.Text = "Etapa"
        '
        'LabelControl147
        '
        Me.LabelControl147.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl147.Appearance.Options.UseFont = True
        Me.LabelControl147.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl147.Location = New System.Drawing.Point(9, 561)
        Me.LabelControl147.Name = "LabelControl147"
        Me.LabelControl147.Size = New System.Drawing.Size(500, 15)
        Me.LabelControl147.TabIndex = 1827
        Me.LabelControl147.Text = "(NOTA: Los Eventos Archivados pueden volver a ser activos desde la propia ventana" &
    " del C.R.M.)"
        '
        'btnNoArchivar
        '
        Me.btnNoArchivar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoArchivar.Appearance.Options.UseFont = True
        Me.btnNoArchivar.ImageOptions.SvgImage = CType(resources.GetObject("btnNoArchivar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNoArchivar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNoArchivar.Location = New System.Drawing.Point(262, 292)
        Me.btnNoArchivar.Name = "btnNoArchivar"
        Me.btnNoArchivar.Size = New System.Drawing.Size(330, 31)
        Me.btnNoArchivar.TabIndex = 1820
        Me.btnNoArchivar.Text = "Anular el Estado ""Archivado"" de Todos los Documentos"
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Appearance.Options.UseFont = True
        Me.btnAceptar.ImageOptions.SvgImage = CType(resources.GetObject("btnAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAceptar.Location = New System.Drawing.Point(23, 292)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(151, 31)
        Me.btnAceptar.TabIndex = 1819
        Me.btnAceptar.Text = "Archivar Documentos"
        '
        'chkPreVen
        '
        Me.chkPreVen.EditValue = True
        Me.chkPreVen.Location = New System.Drawing.Point(9, 78)
        Me.chkPreVen.Name = "chkPreVen"
        Me.chkPreVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreVen.Properties.Appearance.Options.UseFont = True
        Me.chkPreVen.Properties.Caption = "Presupuestos"
        Me.chkPreVen.Size = New System.Drawing.Size(176, 20)
        Me.chkPreVen.TabIndex = 5
        '
        'fecAFecha
        '
        Me.fecAFecha.EditValue = Nothing
        Me.fecAFecha.Location = New System.Drawing.Point(380, 242)
        Me.fecAFecha.Name = "fecAFecha"
        Me.fecAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecAFecha.Properties.Appearance.Options.UseFont = True
        Me.fecAFecha.Properties.AutoHeight = False
        Me.fecAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecAFecha.Size = New System.Drawing.Size(96, 27)
        Me.fecAFecha.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(405, 222)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl2.TabIndex = 1755
        Me.LabelControl2.Text = "A Fecha"
        '
        'chkTodas
        '
        Me.chkTodas.EditValue = True
        Me.chkTodas.EnterMoveNextControl = True
        Me.chkTodas.Location = New System.Drawing.Point(103, 243)
        Me.chkTodas.Name = "chkTodas"
        Me.chkTodas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodas.Properties.Appearance.Options.UseFont = True
        Me.chkTodas.Properties.Caption = "Todas"
        Me.chkTodas.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTodas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkTodas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkTodas.Size = New System.Drawing.Size(83, 20)
        Me.chkTodas.TabIndex = 3
        Me.chkTodas.Tag = ""
        '
        'chkPreCom
        '
        Me.chkPreCom.EditValue = True
        Me.chkPreCom.Location = New System.Drawing.Point(300, 78)
        Me.chkPreCom.Name = "chkPreCom"
        Me.chkPreCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreCom.Properties.Appearance.Options.UseFont = True
        Me.chkPreCom.Properties.Caption = "Presupuestos"
        Me.chkPreCom.Size = New System.Drawing.Size(176, 20)
        Me.chkPreCom.TabIndex = 9
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(45, 222)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl7.TabIndex = 1767
        Me.LabelControl7.Text = "Serie"
        '
        'chkPedCom
        '
        Me.chkPedCom.EditValue = True
        Me.chkPedCom.Location = New System.Drawing.Point(300, 107)
        Me.chkPedCom.Name = "chkPedCom"
        Me.chkPedCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedCom.Properties.Appearance.Options.UseFont = True
        Me.chkPedCom.Properties.Caption = "Pedidos"
        Me.chkPedCom.Size = New System.Drawing.Size(176, 20)
        Me.chkPedCom.TabIndex = 10
        '
        'cboSerie
        '
        Me.cboSerie.Enabled = False
        Me.cboSerie.Location = New System.Drawing.Point(23, 242)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSerie.Properties.Appearance.Options.UseFont = True
        Me.cboSerie.Properties.AutoHeight = False
        Me.cboSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSerie.Size = New System.Drawing.Size(72, 27)
        Me.cboSerie.TabIndex = 2
        '
        'chkPedVen
        '
        Me.chkPedVen.EditValue = True
        Me.chkPedVen.Location = New System.Drawing.Point(9, 107)
        Me.chkPedVen.Name = "chkPedVen"
        Me.chkPedVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedVen.Properties.Appearance.Options.UseFont = True
        Me.chkPedVen.Properties.Caption = "Pedidos"
        Me.chkPedVen.Size = New System.Drawing.Size(176, 20)
        Me.chkPedVen.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(9, 57)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl6.TabIndex = 1764
        Me.LabelControl6.Text = "CLIENTES"
        '
        'chkAlbCom
        '
        Me.chkAlbCom.EditValue = True
        Me.chkAlbCom.Location = New System.Drawing.Point(300, 136)
        Me.chkAlbCom.Name = "chkAlbCom"
        Me.chkAlbCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlbCom.Properties.Appearance.Options.UseFont = True
        Me.chkAlbCom.Properties.Caption = "Albaranes"
        Me.chkAlbCom.Size = New System.Drawing.Size(176, 20)
        Me.chkAlbCom.TabIndex = 11
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(300, 57)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl5.TabIndex = 1763
        Me.LabelControl5.Text = "PROVEEDORES"
        '
        'chkAlbVen
        '
        Me.chkAlbVen.EditValue = True
        Me.chkAlbVen.Location = New System.Drawing.Point(9, 136)
        Me.chkAlbVen.Name = "chkAlbVen"
        Me.chkAlbVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlbVen.Properties.Appearance.Options.UseFont = True
        Me.chkAlbVen.Properties.Caption = "Albaranes"
        Me.chkAlbVen.Size = New System.Drawing.Size(176, 20)
        Me.chkAlbVen.TabIndex = 7
        '
        'chkFacCom
        '
        Me.chkFacCom.EditValue = True
        Me.chkFacCom.Location = New System.Drawing.Point(300, 165)
        Me.chkFacCom.Name = "chkFacCom"
        Me.chkFacCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFacCom.Properties.Appearance.Options.UseFont = True
        Me.chkFacCom.Properties.Caption = "Facturas"
        Me.chkFacCom.Size = New System.Drawing.Size(176, 20)
        Me.chkFacCom.TabIndex = 12
        '
        'fecDeFecha
        '
        Me.fecDeFecha.EditValue = Nothing
        Me.fecDeFecha.Location = New System.Drawing.Point(262, 242)
        Me.fecDeFecha.Name = "fecDeFecha"
        Me.fecDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecDeFecha.Properties.Appearance.Options.UseFont = True
        Me.fecDeFecha.Properties.AutoHeight = False
        Me.fecDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecDeFecha.Size = New System.Drawing.Size(96, 27)
        Me.fecDeFecha.TabIndex = 0
        '
        'chkFacVen
        '
        Me.chkFacVen.EditValue = True
        Me.chkFacVen.Location = New System.Drawing.Point(9, 165)
        Me.chkFacVen.Name = "chkFacVen"
        Me.chkFacVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFacVen.Properties.Appearance.Options.UseFont = True
        Me.chkFacVen.Properties.Caption = "Facturas"
        Me.chkFacVen.Size = New System.Drawing.Size(176, 20)
        Me.chkFacVen.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(283, 222)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl1.TabIndex = 1754
        Me.LabelControl1.Text = "De Fecha"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(9, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(233, 15)
        Me.LabelControl3.TabIndex = 1757
        Me.LabelControl3.Text = "Marque los Documentos que desea Archivar"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 613)
        Me.LabelControl4.TabIndex = 1819
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(0, 613)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(623, 23)
        Me.LabelControl8.TabIndex = 1818
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl9.Location = New System.Drawing.Point(623, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(23, 636)
        Me.LabelControl9.TabIndex = 1820
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(9, 348)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(565, 15)
        Me.LabelControl10.TabIndex = 1828
        Me.LabelControl10.Text = "_________________________________________________________________________________________________________________"
        '
        'frmArchivarDocumentos
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 636)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl9)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmArchivarDocumentos.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmArchivarDocumentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivar Documentos"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dtFechaCRM.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapasArchivar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapasArchivarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTodas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlbCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlbVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFacCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFacVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkPreVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents fecAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTodas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPreCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkPedCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboSerie As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkPedVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAlbCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAlbVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFacCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents fecDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkFacVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNoArchivar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl134 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnArchivarCRM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFechaCRM As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl135 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueEtapasArchivar As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapasArchivarView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl143 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl147 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
End Class
