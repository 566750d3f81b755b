Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(234, 89)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Properties.ShowClearButton = False
        Me.slueIdBanco.Size = New System.Drawing.Size(24, 36)
        Me.slueIdBanco.TabIndex = 1747
        Me.slueIdBanco.Tag = "numCdCtaBancaria"
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.Location = New System.Drawing.Point(2, 47)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPago.Properties.UseReadOnlyAppearance = False
        Me.slueFormaPago.Size = New System.Drawing.Size(256, 36)
        Me.slueFormaPago.TabIndex = 1748
        Me.slueFormaPago.Tag = "numCdFormaPago"
        Me.slueFormaPago.ToolTipTitle = "Código Forma de Pago"
        '
        'slueViewFormaPago
        '
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = ""
        Me.TextEdit2.EnterMoveNextControl = True
        Me.TextEdit2.Location = New System.Drawing.Point(1393, 241)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.TextEdit2.Properties.Appearance.Options.UseBorderColor = True
        Me.TextEdit2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit2.Size = New System.Drawing.Size(37, 22)
        Me.TextEdit2.TabIndex = 1249
        Me.TextEdit2.Tag = ""
        Me.TextEdit2.ToolTipTitle = "Día 1 de Pago"
        '
        'slueTransportistaRec
        '
        Me.slueTransportistaRec.EditValue = ""
        Me.slueTransportistaRec.Location = New System.Drawing.Point(938, 89)
        Me.slueTransportistaRec.Name = "slueTransportistaRec"
        Me.slueTransportistaRec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportistaRec.Properties.Appearance.Options.UseFont = True
        Me.slueTransportistaRec.Properties.AutoHeight = False
        Me.slueTransportistaRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaRec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaRec.Properties.NullText = ""
        Me.slueTransportistaRec.Properties.PopupView = Me.slueViewTransportistaRec
        Me.slueTransportistaRec.Size = New System.Drawing.Size(24, 78)
        Me.slueTransportistaRec.TabIndex = 1789
        Me.slueTransportistaRec.Tag = "nCdTransporteReco"
        Me.slueTransportistaRec.ToolTipTitle = "Código Transportista Recogida"
        '
        'slueViewTransportistaRec
        '
        Me.slueViewTransportistaRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaRec.Name = "slueViewTransportistaRec"
        Me.slueViewTransportistaRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaRec.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaRec.OptionsView.ShowGroupPanel = False
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.Location = New System.Drawing.Point(342, 5)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentante.Size = New System.Drawing.Size(232, 36)
        Me.slueRepresentante.TabIndex = 1750
        Me.slueRepresentante.Tag = "numCdRepresentante"
        Me.slueRepresentante.ToolTipTitle = "Código del Comercial"
        '
        'slueViewRepresentante
        '
        Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentante.Name = "slueViewRepresentante"
        Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(234, 5)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(24, 36)
        Me.slueDomiEnvio.TabIndex = 1746
        Me.slueDomiEnvio.Tag = "numIdDomReco"
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.Location = New System.Drawing.Point(938, 5)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Size = New System.Drawing.Size(24, 78)
        Me.slueTransportista.TabIndex = 1749
        Me.slueTransportista.Tag = "numCdTransportista"
        Me.slueTransportista.ToolTipTitle = "Código Transportista Envío"
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'txtSolicitadoPor
        '
        Me.txtSolicitadoPor.EditValue = ""
        Me.txtSolicitadoPor.EnterMoveNextControl = True
        Me.txtSolicitadoPor.Location = New System.Drawing.Point(1045, 88)
        Me.txtSolicitadoPor.Name = "txtSolicitadoPor"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Solicitado por:"
        Me.txtSolicitadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitadoPor.Properties.AutoHeight = False
        Me.txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSolicitadoPor.Properties.UseReadOnlyAppearance = False
        Me.txtSolicitadoPor.Size = New System.Drawing.Size(256, 36)
        Me.txtSolicitadoPor.TabIndex = 1745
        Me.txtSolicitadoPor.Tag = "strNomSolicita"
        Me.txtSolicitadoPor.ToolTipTitle = "Solicitado por"
        '
        'slueBancoCobro
        '
        Me.slueBancoCobro.EditValue = ""
        Me.slueBancoCobro.EnterMoveNextControl = True
        Me.slueBancoCobro.Location = New System.Drawing.Point(2, 131)
        Me.slueBancoCobro.Name = "slueBancoCobro"
        Me.slueBancoCobro.Properties.AccessibleName = "TEXTO"
        Me.slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        Me.slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueBancoCobro.Properties.Appearance.Options.UseFont = True
        Me.slueBancoCobro.Properties.AutoHeight = False
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoCobro.Properties.NullText = ""
        Me.slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        Me.slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoCobro.Size = New System.Drawing.Size(256, 36)
        Me.slueBancoCobro.TabIndex = 1768
        Me.slueBancoCobro.Tag = "strBancoCobro"
        Me.slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        '
        'slueBancoCobroView
        '
        Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCobroView.Name = "slueBancoCobroView"
        Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
        '
        'cboGrupoDoc
        '
        Me.cboGrupoDoc.Location = New System.Drawing.Point(342, 131)
        Me.cboGrupoDoc.Name = "cboGrupoDoc"
        Me.cboGrupoDoc.Properties.AccessibleName = ""
        Me.cboGrupoDoc.Properties.AdvancedModeOptions.Label = "Grupo Documentos:"
        Me.cboGrupoDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboGrupoDoc.Properties.Appearance.Options.UseFont = True
        Me.cboGrupoDoc.Properties.AutoHeight = False
        Me.cboGrupoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGrupoDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboGrupoDoc.Size = New System.Drawing.Size(232, 36)
        Me.cboGrupoDoc.TabIndex = 1757
        Me.cboGrupoDoc.Tag = "strGrupoMat"
        Me.cboGrupoDoc.ToolTipTitle = "Grupo de Documentos"
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(1045, 5)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.AdvancedModeOptions.Label = "Realizado por:"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtRealizadoPor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRealizadoPor.Size = New System.Drawing.Size(202, 36)
        Me.txtRealizadoPor.TabIndex = 1779
        Me.txtRealizadoPor.Tag = "strIdOperario"
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'NavigationPage10
        '
        Me.NavigationPage10.Caption = "NavigationPage10"
        Me.NavigationPage10.Controls.Add(Me.PanelControl1)
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(1768, 180)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtDescripcion)
        Me.PanelControl1.Controls.Add(Me.cmdF7Ref)
        Me.PanelControl1.Controls.Add(Me.lblInfoNoControlDisp)
        Me.PanelControl1.Controls.Add(Me.PanelGrupos)
        Me.PanelControl1.Controls.Add(Me.btnOK)
        Me.PanelControl1.Controls.Add(Me.txtReferencia)
        Me.PanelControl1.Controls.Add(Me.lblInfoDtos)
        Me.PanelControl1.Controls.Add(Me.txtPorDto)
        Me.PanelControl1.Controls.Add(Me.txtCantidad)
        Me.PanelControl1.Controls.Add(Me.seTarifa)
        Me.PanelControl1.Controls.Add(Me.txtImporte)
        Me.PanelControl1.Controls.Add(Me.GrupoDiasAlq)
        Me.PanelControl1.Controls.Add(Me.txtPrecio)
        Me.PanelControl1.Controls.Add(Me.cmdCancelAlta)
        Me.PanelControl1.Controls.Add(Me.slueAlmacen)
        Me.PanelControl1.Controls.Add(Me.cmdSalirDetalles)
        Me.PanelControl1.Controls.Add(Me.picImage)
        Me.PanelControl1.Controls.Add(Me.chkLote)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TabPane1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1768, 180)
        Me.PanelControl1.TabIndex = 1362
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Location = New System.Drawing.Point(561, 29)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(388, 36)
        Me.txtDescripcion.TabIndex = 2
        Me.txtDescripcion.Tag = ""
        '
        'cmdF7Ref
        '
        Me.cmdF7Ref.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdF7Ref.Appearance.Options.UseFont = True
        Me.cmdF7Ref.Appearance.Options.UseTextOptions = True
        Me.cmdF7Ref.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdF7Ref.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdF7Ref.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdF7Ref.Location = New System.Drawing.Point(402, 2)
        Me.cmdF7Ref.Name = "cmdF7Ref"
        Me.cmdF7Ref.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdF7Ref.Size = New System.Drawing.Size(27, 26)
        Me.cmdF7Ref.TabIndex = 1713
        Me.cmdF7Ref.ToolTip = "Mostrar Ventana de Búsquedas"
        '
        'lblInfoNoControlDisp
        '
        Me.lblInfoNoControlDisp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoNoControlDisp.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoNoControlDisp.Appearance.Options.UseFont = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseForeColor = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseTextOptions = True
        Me.lblInfoNoControlDisp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoNoControlDisp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoNoControlDisp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoNoControlDisp.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.lblInfoNoControlDisp.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoNoControlDisp.Location = New System.Drawing.Point(980, 3)
        Me.lblInfoNoControlDisp.Name = "lblInfoNoControlDisp"
        Me.lblInfoNoControlDisp.Size = New System.Drawing.Size(258, 15)
        Me.lblInfoNoControlDisp.TabIndex = 1719
        Me.lblInfoNoControlDisp.Text = "CONTROL DE DISPONIBILIDAD DESACTIVADO"
        Me.lblInfoNoControlDisp.Visible = False
        '
        'PanelGrupos
        '
        Me.PanelGrupos.Controls.Add(Me.txtGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.chkMantener)
        Me.PanelGrupos.Controls.Add(Me.txtSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.cmdGruposDoc)
        Me.PanelGrupos.Location = New System.Drawing.Point(402, 71)
        Me.PanelGrupos.Name = "PanelGrupos"
        Me.PanelGrupos.Size = New System.Drawing.Size(359, 103)
        Me.PanelGrupos.TabIndex = 1693
        Me.PanelGrupos.Visible = False
        '
        'txtGrupoRef
        '
        Me.txtGrupoRef.EditValue = ""
        Me.txtGrupoRef.EnterMoveNextControl = True
        Me.txtGrupoRef.Location = New System.Drawing.Point(0, 27)
        Me.txtGrupoRef.Name = "txtGrupoRef"
        Me.txtGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoRef.Properties.AutoHeight = False
        Me.txtGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGrupoRef.Size = New System.Drawing.Size(302, 36)
        Me.txtGrupoRef.TabIndex = 1641
        Me.txtGrupoRef.Tag = ""
        '
        'chkMantener
        '
        Me.chkMantener.EnterMoveNextControl = True
        Me.chkMantener.Location = New System.Drawing.Point(3, 0)
        Me.chkMantener.Name = "chkMantener"
        Me.chkMantener.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMantener.Properties.Appearance.Options.UseFont = True
        Me.chkMantener.Properties.AutoHeight = False
        Me.chkMantener.Properties.AutoWidth = True
        Me.chkMantener.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMantener.Properties.Caption = "Mantener Grupos"
        Me.chkMantener.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMantener.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkMantener.Size = New System.Drawing.Size(116, 23)
        Me.chkMantener.TabIndex = 1644
        Me.chkMantener.Tag = ""
        '
        'txtSubGrupoRef
        '
        Me.txtSubGrupoRef.EditValue = ""
        Me.txtSubGrupoRef.EnterMoveNextControl = True
        Me.txtSubGrupoRef.Location = New System.Drawing.Point(0, 67)
        Me.txtSubGrupoRef.Name = "txtSubGrupoRef"
        Me.txtSubGrupoRef.Properties.AdvancedModeOptions.Label = "Subgrupo:"
        Me.txtSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupoRef.Properties.AutoHeight = False
        Me.txtSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSubGrupoRef.Size = New System.Drawing.Size(302, 36)
        Me.txtSubGrupoRef.TabIndex = 1642
        Me.txtSubGrupoRef.Tag = ""
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.Location = New System.Drawing.Point(300, 27)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueGrupoRef.TabIndex = 1619
        Me.slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(300, 67)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueSubGrupoRef.TabIndex = 1618
        Me.slueSubGrupoRef.Tag = ""
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'cmdGruposDoc
        '
        Me.cmdGruposDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdGruposDoc.Appearance.Options.UseFont = True
        Me.cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGruposDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGruposDoc.Location = New System.Drawing.Point(133, 0)
        Me.cmdGruposDoc.Name = "cmdGruposDoc"
        Me.cmdGruposDoc.Size = New System.Drawing.Size(191, 23)
        Me.cmdGruposDoc.TabIndex = 1643
        Me.cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        Me.cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        '
        'btnOK
        '
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Appearance.Options.UseTextOptions = True
        Me.btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(1217, 29)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOK.Size = New System.Drawing.Size(27, 36)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Visible = False
        '
        'txtReferencia
        '
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(402, 29)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReferencia.Size = New System.Drawing.Size(153, 36)
        Me.txtReferencia.TabIndex = 1
        Me.txtReferencia.Tag = ""
        '
        'lblInfoDtos
        '
        Me.lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblInfoDtos.Appearance.Options.UseFont = True
        Me.lblInfoDtos.Appearance.Options.UseTextOptions = True
        Me.lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoDtos.Location = New System.Drawing.Point(383, 68)
        Me.lblInfoDtos.Name = "lblInfoDtos"
        Me.lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoDtos.TabIndex = 1711
        '
        'txtPorDto
        '
        Me.txtPorDto.EditValue = "0"
        Me.txtPorDto.Location = New System.Drawing.Point(1089, 29)
        Me.txtPorDto.Name = "txtPorDto"
        Me.txtPorDto.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        Me.txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorDto.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto.Properties.AutoHeight = False
        Me.txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto.Properties.NullText = "0"
        Me.txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDto.Size = New System.Drawing.Size(53, 36)
        Me.txtPorDto.TabIndex = 5
        Me.txtPorDto.Tag = ""
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(955, 29)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCantidad.Size = New System.Drawing.Size(59, 36)
        Me.txtCantidad.TabIndex = 3
        Me.txtCantidad.Tag = ""
        '
        'seTarifa
        '
        Me.seTarifa.EditValue = New Decimal(CType(0, UInt64))
        Me.seTarifa.Location = New System.Drawing.Point(336, 29)
        Me.seTarifa.Name = "seTarifa"
        Me.seTarifa.Properties.AccessibleName = "Entero"
        Me.seTarifa.Properties.AdvancedModeOptions.Label = "Tarifa:"
        Me.seTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.seTarifa.Properties.Appearance.Options.UseFont = True
        Me.seTarifa.Properties.AutoHeight = False
        Me.seTarifa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seTarifa.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.seTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTarifa.Size = New System.Drawing.Size(59, 36)
        Me.seTarifa.TabIndex = 1692
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = CType(0, Object)
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(1148, 29)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.ReadOnly = True
        Me.txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporte.Size = New System.Drawing.Size(63, 36)
        Me.txtImporte.TabIndex = 1697
        Me.txtImporte.Tag = ""
        '
        'GrupoDiasAlq
        '
        Me.GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GrupoDiasAlq.Controls.Add(Me.chkAplicarCoef)
        Me.GrupoDiasAlq.Controls.Add(Me.dtInicio)
        Me.GrupoDiasAlq.Controls.Add(Me.dtFin)
        Me.GrupoDiasAlq.Controls.Add(Me.slueCoeficientes)
        Me.GrupoDiasAlq.Controls.Add(Me.txtDiasAlq)
        Me.GrupoDiasAlq.Location = New System.Drawing.Point(1020, 70)
        Me.GrupoDiasAlq.Name = "GrupoDiasAlq"
        Me.GrupoDiasAlq.ShowCaption = False
        Me.GrupoDiasAlq.Size = New System.Drawing.Size(208, 100)
        Me.GrupoDiasAlq.TabIndex = 1709
        Me.GrupoDiasAlq.Visible = False
        '
        'chkAplicarCoef
        '
        Me.chkAplicarCoef.EditValue = True
        Me.chkAplicarCoef.Location = New System.Drawing.Point(103, 61)
        Me.chkAplicarCoef.Name = "chkAplicarCoef"
        Me.chkAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        Me.chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkAplicarCoef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        Me.chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkAplicarCoef.Size = New System.Drawing.Size(85, 34)
        Me.chkAplicarCoef.TabIndex = 1608
        Me.chkAplicarCoef.Tag = ""
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(0, 14)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtInicio.Properties.Appearance.Options.UseFont = True
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(88, 14)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFin.Properties.Appearance.Options.UseFont = True
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
    End Sub

End Class
