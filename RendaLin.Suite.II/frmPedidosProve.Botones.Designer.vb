Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem36 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem37 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem38 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        ToolTipItem36.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem36.Appearance.Options.UseFont = True
        ToolTipItem36.Text = "Acción:"
        ToolTipItem37.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem37.Text = "Unificar Nombres en los Documentos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iguala el Nombre del Documentos al de la Ficha"
        SuperToolTip18.Items.Add(ToolTipItem36)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem36)
        SuperToolTip18.Items.Add(ToolTipItem37)
        Me.nbActuNomCliente.SuperTip = SuperToolTip18
        Me.txtSuDocumento.EditValue = ""
        Me.txtSuDocumento.EnterMoveNextControl = True
        Me.txtSuDocumento.Location = New System.Drawing.Point(875, 183)
        Me.txtSuDocumento.Name = "txtSuDocumento"
        Me.txtSuDocumento.Properties.AdvancedModeOptions.Label = "Su Nº Documento:"
        Me.txtSuDocumento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSuDocumento.Properties.Appearance.Options.UseFont = True
        Me.txtSuDocumento.Properties.AutoHeight = False
        Me.txtSuDocumento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSuDocumento.Properties.UseReadOnlyAppearance = False
        Me.txtSuDocumento.Size = New System.Drawing.Size(170, 36)
        Me.txtSuDocumento.TabIndex = 1914
        Me.txtSuDocumento.Tag = "strSuDocumento"
        Me.txtSuDocumento.ToolTipTitle = "Su Nº de Documento"
        '
        'chkEnviado
        '
        Me.chkEnviado.Enabled = False
        Me.chkEnviado.Location = New System.Drawing.Point(1477, 145)
        Me.chkEnviado.Name = "chkEnviado"
        Me.chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEnviado.Properties.Appearance.Options.UseFont = True
        Me.chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkEnviado.Properties.AutoHeight = False
        Me.chkEnviado.Properties.Caption = "Enviado por Email"
        Me.chkEnviado.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviado.Properties.ReadOnly = True
        Me.chkEnviado.Size = New System.Drawing.Size(192, 19)
        Me.chkEnviado.TabIndex = 1919
        Me.chkEnviado.Tag = "bolEnviado"
        Me.chkEnviado.ToolTipTitle = "Enviado por Email"
        Me.chkEnviado.Visible = False
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(875, 118)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo Evento"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(170, 36)
        Me.slueEvento.TabIndex = 1920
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
        'slueNombre
        '
        Me.slueNombre.EditValue = ""
        Me.slueNombre.Location = New System.Drawing.Point(0, 110)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseReadOnlyAppearance = False
        Me.slueNombre.Size = New System.Drawing.Size(356, 44)
        Me.slueNombre.TabIndex = 1923
        Me.slueNombre.Tag = "strNomProve"
        Me.slueNombre.ToolTipTitle = "Nombre del Cliente"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'memNotas
        '
        Me.memNotas.EditValue = ""
        Me.memNotas.Location = New System.Drawing.Point(400, 159)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(430, 60)
        Me.memNotas.TabIndex = 1917
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Notas del Documento"
        '
        'TileNavPane4
        '
        Me.TileNavPane4.Buttons.Add(Me.btnCambiarSerie)
        Me.TileNavPane4.Buttons.Add(Me.nbDuplicarDoc)
        '
        '
        '
        Me.TileNavPane4.DefaultCategory.Name = "TileNavCategory7"
        '
        '
        '
        Me.TileNavPane4.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane4.Location = New System.Drawing.Point(400, 78)
        Me.TileNavPane4.Name = "TileNavPane4"
        Me.TileNavPane4.Size = New System.Drawing.Size(107, 25)
        Me.TileNavPane4.TabIndex = 1922
        Me.TileNavPane4.Text = "1"
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Caption = Nothing
        Me.btnCambiarSerie.ImageOptions.Image = CType(resources.GetObject("btnCambiarSerie.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCambiarSerie.Name = "btnCambiarSerie"
        Me.btnCambiarSerie.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem19.Text = "Acción:"
        ToolTipItem38.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem38.Text = "Permite Cambiar la Serie al Documento"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem37)
        SuperToolTip19.Items.Add(ToolTipItem38)
        Me.btnCambiarSerie.SuperTip = SuperToolTip19
        '
        'nbDuplicarDoc
        '
        Me.nbDuplicarDoc.Caption = Nothing
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        Me.nbDuplicarDoc.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem20.Text = "Acción:"
        ToolTipItem39.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem39.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem39.Text = "Duplicar Documento"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem38)
        SuperToolTip20.Items.Add(ToolTipItem39)
        Me.nbDuplicarDoc.SuperTip = SuperToolTip20
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(0, 159)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(356, 60)
        Me.memObservaciones.TabIndex = 1916
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Evento"
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.TileNavPane9)
        Me.PanelControl6.Controls.Add(Me.LabelControl25)
        Me.PanelControl6.Controls.Add(Me.TileNavPane1)
        Me.PanelControl6.Controls.Add(Me.LabelControl71)
        Me.PanelControl6.Controls.Add(Me.TileNavPane8)
        Me.PanelControl6.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl6.Controls.Add(Me.LabelControl72)
        Me.PanelControl6.Controls.Add(Me.LabelControl75)
        Me.PanelControl6.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1764, 70)
        Me.PanelControl6.TabIndex = 1798
        '
        'TileNavPane9
        '
        Me.TileNavPane9.Appearance.Options.UseFont = True
        Me.TileNavPane9.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane9.Buttons.Add(Me.NavButton7)
        '
        '
        '
        Me.TileNavPane9.DefaultCategory.Name = "TileNavCategory5"
        '
        '
        '
        Me.TileNavPane9.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane9.Location = New System.Drawing.Point(1473, 10)
        Me.TileNavPane9.Name = "TileNavPane9"
        Me.TileNavPane9.Size = New System.Drawing.Size(213, 36)
        Me.TileNavPane9.TabIndex = 1798
        Me.TileNavPane9.Text = "1"
        '
        'NavButton7
        '
        Me.NavButton7.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton7.Appearance.Options.UseFont = True
        Me.NavButton7.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton7.AppearanceDisabled.Options.UseFont = True
        Me.NavButton7.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton7.AppearanceHovered.Options.UseFont = True
        Me.NavButton7.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton7.AppearanceSelected.Options.UseFont = True
        Me.NavButton7.Caption = "PEDIDOS PROVEEDORES"
        Me.NavButton7.Name = "NavButton7"
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Green
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1764, 4)
        Me.LabelControl25.TabIndex = 1792
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Appearance.Options.UseFont = True
        Me.TileNavPane1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane1.Buttons.Add(Me.lblUltimoNum)
        Me.TileNavPane1.Buttons.Add(Me.picCerrado)
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory3"
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1473, 45)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(213, 18)
        Me.TileNavPane1.TabIndex = 1759
        Me.TileNavPane1.Text = "1"
        '
        'lblUltimoNum
        '
        Me.lblUltimoNum.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.lblUltimoNum.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoNum.Appearance.Options.UseFont = True
        Me.lblUltimoNum.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoNum.AppearanceDisabled.Options.UseFont = True
        Me.lblUltimoNum.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoNum.AppearanceHovered.Options.UseFont = True
        Me.lblUltimoNum.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoNum.AppearanceSelected.Options.UseFont = True
        Me.lblUltimoNum.Caption = "Último Número"
        Me.lblUltimoNum.Enabled = False
        Me.lblUltimoNum.Name = "lblUltimoNum"
        Me.lblUltimoNum.Visible = False
        '
        'picCerrado
        '
        Me.picCerrado.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.picCerrado.Appearance.BackColor = System.Drawing.Color.Gold
        Me.picCerrado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.picCerrado.Appearance.ForeColor = System.Drawing.Color.White
        Me.picCerrado.Appearance.Options.UseBackColor = True
        Me.picCerrado.Appearance.Options.UseFont = True
        Me.picCerrado.Appearance.Options.UseForeColor = True
        Me.picCerrado.Caption = Nothing
        Me.picCerrado.Enabled = False
        Me.picCerrado.ImageOptions.Image = CType(resources.GetObject("picCerrado.ImageOptions.Image"), System.Drawing.Image)
        Me.picCerrado.Name = "picCerrado"
        Me.picCerrado.Visible = False
        '
        'LabelControl71
        '
        Me.LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl71.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl71.LineVisible = True
        Me.LabelControl71.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(1764, 6)
        Me.LabelControl71.TabIndex = 1789
        '
        'TileNavPane8
        '
        Me.TileNavPane8.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane8.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane8.Buttons.Add(Me.NavButton4)
        Me.TileNavPane8.Buttons.Add(Me.nbCrm)
        Me.TileNavPane8.Buttons.Add(Me.nbWeb)
        Me.TileNavPane8.Buttons.Add(Me.nbInfoPendientes)
        Me.TileNavPane8.Buttons.Add(Me.cmdFacturarDoc)
        '
        '
        '
        Me.TileNavPane8.DefaultCategory.Name = "TileNavCategory4"
        '
        '
        '
        Me.TileNavPane8.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane8.Location = New System.Drawing.Point(8, 10)
        Me.TileNavPane8.Name = "TileNavPane8"
        Me.TileNavPane8.Size = New System.Drawing.Size(1333, 36)
        Me.TileNavPane8.TabIndex = 1702
        Me.TileNavPane8.Text = "1"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'NavButton4
        '
        Me.NavButton4.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        '
        'nbCrm
        '
        Me.nbCrm.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCrm.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCrm.Appearance.Options.UseFont = True
        Me.nbCrm.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrm.AppearanceDisabled.Options.UseFont = True
        Me.nbCrm.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrm.AppearanceHovered.Options.UseFont = True
        Me.nbCrm.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrm.AppearanceSelected.Options.UseFont = True
        Me.nbCrm.Caption = "C.R.M."
        Me.nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrm.Name = "nbCrm"
        Me.nbCrm.Padding = New System.Windows.Forms.Padding(3)
        Me.nbCrm.Visible = False
        '
        'nbWeb
        '
        Me.nbWeb.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbWeb.Appearance.Options.UseFont = True
        Me.nbWeb.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceDisabled.Options.UseFont = True
        Me.nbWeb.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceHovered.Options.UseFont = True
        Me.nbWeb.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceSelected.Options.UseFont = True
        Me.nbWeb.Caption = Nothing
        Me.nbWeb.ImageOptions.SvgImage = CType(resources.GetObject("nbWeb.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbWeb.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbWeb.Name = "nbWeb"
        Me.nbWeb.Padding = New System.Windows.Forms.Padding(9)
        Me.nbWeb.Visible = False
        '
        'nbInfoPendientes
        '
        Me.nbInfoPendientes.Appearance.BackColor = System.Drawing.Color.Red
        Me.nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbInfoPendientes.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbInfoPendientes.Appearance.Options.UseBackColor = True
        Me.nbInfoPendientes.Appearance.Options.UseFont = True
        Me.nbInfoPendientes.Appearance.Options.UseForeColor = True
        Me.nbInfoPendientes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfoPendientes.AppearanceDisabled.Options.UseFont = True
        Me.nbInfoPendientes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfoPendientes.AppearanceHovered.Options.UseFont = True
        Me.nbInfoPendientes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfoPendientes.AppearanceSelected.Options.UseFont = True
        Me.nbInfoPendientes.Caption = Nothing
        Me.nbInfoPendientes.Name = "nbInfoPendientes"
        Me.nbInfoPendientes.Padding = New System.Windows.Forms.Padding(9)
        Me.nbInfoPendientes.Visible = False
        '
        'cmdFacturarDoc
        '
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdFacturarDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFacturarDoc.Appearance.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceDisabled.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceHovered.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceSelected.Options.UseFont = True
        Me.cmdFacturarDoc.Caption = "Crear Albarán"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        Me.cmdFacturarDoc.Visible = False
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1443, 10)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1784
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl72.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl72.Appearance.Options.UseBackColor = True
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.Appearance.Options.UseForeColor = True
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl72.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl72.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl72.Location = New System.Drawing.Point(0, 69)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(1764, 1)
        Me.LabelControl72.TabIndex = 1698
        Me.LabelControl72.Tag = ""
        '
        'LabelControl75
        '
        Me.LabelControl75.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl75.Appearance.Options.UseBackColor = True
        Me.LabelControl75.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl75.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl75.TabIndex = 1394
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1686, 10)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1785
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.PanelControl7.Controls.Add(Me.LabelControl3)
        Me.PanelControl7.Controls.Add(Me.SimpleButton1)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(160, 939)
        Me.PanelControl7.TabIndex = 1774
        '
        'CtlBarraMtoGestion1
        '
        Me.CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoGestion1.BotonCrearDocDeDoc = False
        Me.CtlBarraMtoGestion1.BotonGuardar = False
        Me.CtlBarraMtoGestion1.BotonImprimir = False
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraMtoGestion1.Location = New System.Drawing.Point(2, 6)
        Me.CtlBarraMtoGestion1.ModoBarra = Nothing
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Size = New System.Drawing.Size(156, 931)
        Me.CtlBarraMtoGestion1.TabIndex = 1721
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "NOCAMBIAR"
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Green
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(156, 4)
        Me.LabelControl3.TabIndex = 1793
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 962)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(115, 52)
        Me.SimpleButton1.TabIndex = 1722
        Me.SimpleButton1.Text = "Botón de ANDRÉS"
        '
        'frmPedidosProve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1928, 939)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Name = "frmPedidosProve"
        Me.Text = "PEDIDOS COMPRAS"
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.NavigationFrameDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrameDetalle.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        Me.NavigationPage5.PerformLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage6.ResumeLayout(False)
        Me.NavigationPage6.PerformLayout()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
