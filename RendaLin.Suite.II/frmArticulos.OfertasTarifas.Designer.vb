Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(107, 111)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.AccessibleName = "TEXTO"
        Me.slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(302, 23)
        Me.slueSubGrupoRef.TabIndex = 30
        Me.slueSubGrupoRef.Tag = "strCdSubGrupoRef"
        Me.slueSubGrupoRef.ToolTipTitle = "Código SubGrupo Referencia"
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueTipoCliente
        '
        Me.slueTipoCliente.EditValue = ""
        Me.slueTipoCliente.EnterMoveNextControl = True
        Me.slueTipoCliente.Location = New System.Drawing.Point(107, 135)
        Me.slueTipoCliente.Name = "slueTipoCliente"
        Me.slueTipoCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoCliente.Properties.Appearance.Options.UseFont = True
        Me.slueTipoCliente.Properties.AutoHeight = False
        Me.slueTipoCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoCliente.Properties.NullText = ""
        Me.slueTipoCliente.Properties.PopupView = Me.slueViewTipoCliente
        Me.slueTipoCliente.Size = New System.Drawing.Size(302, 23)
        Me.slueTipoCliente.TabIndex = 31
        Me.slueTipoCliente.Tag = "numCdTipoCli"
        Me.slueTipoCliente.ToolTipTitle = "Código Tipo Cliente"
        '
        'slueViewTipoCliente
        '
        Me.slueViewTipoCliente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoCliente.Name = "slueViewTipoCliente"
        Me.slueViewTipoCliente.OptionsFind.FindDelay = 100
        Me.slueViewTipoCliente.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoCliente.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoCliente.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.EnterMoveNextControl = True
        Me.slueTipoIva.Location = New System.Drawing.Point(107, 207)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(302, 23)
        Me.slueTipoIva.TabIndex = 32
        Me.slueTipoIva.Tag = "numCdTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de I.V.A."
        '
        'slueViewTipoIva
        '
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'txtCodBarras
        '
        Me.txtCodBarras.EditValue = ""
        Me.txtCodBarras.EnterMoveNextControl = True
        Me.txtCodBarras.Location = New System.Drawing.Point(584, 138)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodBarras.Properties.AutoHeight = False
        Me.txtCodBarras.Size = New System.Drawing.Size(90, 23)
        Me.txtCodBarras.TabIndex = 2
        Me.txtCodBarras.Tag = "strEan"
        Me.txtCodBarras.ToolTipTitle = "Código de Barras"
        '
        'txtRefFabricante
        '
        Me.txtRefFabricante.EditValue = ""
        Me.txtRefFabricante.EnterMoveNextControl = True
        Me.txtRefFabricante.Location = New System.Drawing.Point(792, 26)
        Me.txtRefFabricante.Name = "txtRefFabricante"
        Me.txtRefFabricante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefFabricante.Properties.Appearance.Options.UseFont = True
        Me.txtRefFabricante.Properties.AutoHeight = False
        Me.txtRefFabricante.Size = New System.Drawing.Size(144, 23)
        Me.txtRefFabricante.TabIndex = 3
        Me.txtRefFabricante.Tag = "strRefProve"
        Me.txtRefFabricante.ToolTipTitle = "Referencia Proveedor"
        '
        'txtPVP
        '
        Me.txtPVP.EditValue = ""
        Me.txtPVP.EnterMoveNextControl = True
        Me.txtPVP.Location = New System.Drawing.Point(149, 154)
        Me.txtPVP.Name = "txtPVP"
        Me.txtPVP.Properties.AccessibleName = "Precio"
        Me.txtPVP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVP.Properties.Appearance.Options.UseFont = True
        Me.txtPVP.Properties.AutoHeight = False
        Me.txtPVP.Properties.NullText = "0"
        Me.txtPVP.Size = New System.Drawing.Size(82, 23)
        Me.txtPVP.TabIndex = 9
        Me.txtPVP.Tag = "numPVP"
        Me.txtPVP.ToolTipTitle = "Precio Tarifa 0"
        '
        'lblT0
        '
        Me.lblT0.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT0.Appearance.Options.UseFont = True
        Me.lblT0.Appearance.Options.UseTextOptions = True
        Me.lblT0.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT0.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT0.Location = New System.Drawing.Point(16, 159)
        Me.lblT0.Name = "lblT0"
        Me.lblT0.Size = New System.Drawing.Size(126, 13)
        Me.lblT0.TabIndex = 1241
        Me.lblT0.Text = "Tarifa 0  "
        '
        'lblPrecio
        '
        Me.lblPrecio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecio.Appearance.Options.UseFont = True
        Me.lblPrecio.Appearance.Options.UseTextOptions = True
        Me.lblPrecio.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPrecio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPrecio.Location = New System.Drawing.Point(149, 134)
        Me.lblPrecio.Name = "lblPrecio"
        Me.lblPrecio.Size = New System.Drawing.Size(81, 16)
        Me.lblPrecio.TabIndex = 1241
        Me.lblPrecio.Text = "Precio"
        '
        'lblT1
        '
        Me.lblT1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT1.Appearance.Options.UseFont = True
        Me.lblT1.Appearance.Options.UseTextOptions = True
        Me.lblT1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT1.Location = New System.Drawing.Point(16, 183)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(126, 13)
        Me.lblT1.TabIndex = 213
        Me.lblT1.Text = "Tarifa 1  "
        '
        'txtTarifa4
        '
        Me.txtTarifa4.EditValue = ""
        Me.txtTarifa4.EnterMoveNextControl = True
        Me.txtTarifa4.Location = New System.Drawing.Point(149, 250)
        Me.txtTarifa4.Name = "txtTarifa4"
        Me.txtTarifa4.Properties.AccessibleName = "Precio"
        Me.txtTarifa4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa4.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa4.Properties.AutoHeight = False
        Me.txtTarifa4.Properties.NullText = "0"
        Me.txtTarifa4.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa4.TabIndex = 13
        Me.txtTarifa4.Tag = "numTarifa4"
        Me.txtTarifa4.ToolTipTitle = "Precio Tarifa 4"
        '
        'lblT2
        '
        Me.lblT2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT2.Appearance.Options.UseFont = True
        Me.lblT2.Appearance.Options.UseTextOptions = True
        Me.lblT2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT2.Location = New System.Drawing.Point(16, 207)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(126, 13)
        Me.lblT2.TabIndex = 214
        Me.lblT2.Text = "Tarifa 2  "
        '
        'txtTarifa3
        '
        Me.txtTarifa3.EditValue = ""
        Me.txtTarifa3.EnterMoveNextControl = True
        Me.txtTarifa3.Location = New System.Drawing.Point(149, 226)
        Me.txtTarifa3.Name = "txtTarifa3"
        Me.txtTarifa3.Properties.AccessibleName = "Precio"
        Me.txtTarifa3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa3.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa3.Properties.AutoHeight = False
        Me.txtTarifa3.Properties.NullText = "0"
        Me.txtTarifa3.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa3.TabIndex = 12
        Me.txtTarifa3.Tag = "numTarifa3"
        Me.txtTarifa3.ToolTipTitle = "Precio Tarifa 3"
        '
        'txtTarifa2
        '
        Me.txtTarifa2.EditValue = ""
        Me.txtTarifa2.EnterMoveNextControl = True
        Me.txtTarifa2.Location = New System.Drawing.Point(149, 202)
        Me.txtTarifa2.Name = "txtTarifa2"
        Me.txtTarifa2.Properties.AccessibleName = "Precio"
        Me.txtTarifa2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa2.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa2.Properties.AutoHeight = False
        Me.txtTarifa2.Properties.NullText = "0"
        Me.txtTarifa2.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa2.TabIndex = 11
        Me.txtTarifa2.Tag = "numTarifa2"
        Me.txtTarifa2.ToolTipTitle = "Precio Tarifa 2"
        '
        'txtTarifa1
        '
        Me.txtTarifa1.EditValue = ""
        Me.txtTarifa1.EnterMoveNextControl = True
        Me.txtTarifa1.Location = New System.Drawing.Point(149, 178)
        Me.txtTarifa1.Name = "txtTarifa1"
        Me.txtTarifa1.Properties.AccessibleName = "Precio"
        Me.txtTarifa1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa1.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa1.Properties.AutoHeight = False
        Me.txtTarifa1.Properties.NullText = "0"
        Me.txtTarifa1.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa1.TabIndex = 10
        Me.txtTarifa1.Tag = "numTarifa1"
        Me.txtTarifa1.ToolTipTitle = "Precio Tarifa 1"
        '
        'lblT4
        '
        Me.lblT4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT4.Appearance.Options.UseFont = True
        Me.lblT4.Appearance.Options.UseTextOptions = True
        Me.lblT4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT4.Location = New System.Drawing.Point(16, 255)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(126, 13)
        Me.lblT4.TabIndex = 216
        Me.lblT4.Text = "Tarifa 4  "
        '
        'lblT3
        '
        Me.lblT3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT3.Appearance.Options.UseFont = True
        Me.lblT3.Appearance.Options.UseTextOptions = True
        Me.lblT3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT3.Location = New System.Drawing.Point(16, 231)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(126, 13)
        Me.lblT3.TabIndex = 215
        Me.lblT3.Text = "Tarifa 3  "
        '
        'txtOferCliCanti
        '
        Me.txtOferCliCanti.EditValue = ""
        Me.txtOferCliCanti.EnterMoveNextControl = True
        Me.txtOferCliCanti.Location = New System.Drawing.Point(388, 149)
        Me.txtOferCliCanti.Name = "txtOferCliCanti"
        Me.txtOferCliCanti.Properties.AccessibleName = "Cantidad"
        Me.txtOferCliCanti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOferCliCanti.Properties.Appearance.Options.UseFont = True
        Me.txtOferCliCanti.Properties.AutoHeight = False
        Me.txtOferCliCanti.Properties.Mask.BeepOnError = True
        Me.txtOferCliCanti.Properties.NullText = "0"
        Me.txtOferCliCanti.Properties.ValidateOnEnterKey = True
        Me.txtOferCliCanti.Size = New System.Drawing.Size(82, 23)
        Me.txtOferCliCanti.TabIndex = 23
        Me.txtOferCliCanti.Tag = "numOferCliCanti"
        Me.txtOferCliCanti.ToolTipTitle = "Cantidad Máxima Ofertada a Clientes"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Appearance.Options.UseTextOptions = True
        Me.LabelControl40.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl40.Location = New System.Drawing.Point(149, 40)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl40.TabIndex = 1312
        Me.LabelControl40.Text = "P. Tarifa"
        '
        'txtPreOferCli
        '
        Me.txtPreOferCli.EditValue = ""
        Me.txtPreOferCli.EnterMoveNextControl = True
        Me.txtPreOferCli.Location = New System.Drawing.Point(303, 149)
        Me.txtPreOferCli.Name = "txtPreOferCli"
        Me.txtPreOferCli.Properties.AccessibleName = "Precio"
        Me.txtPreOferCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreOferCli.Properties.Appearance.Options.UseFont = True
        Me.txtPreOferCli.Properties.AutoHeight = False
        Me.txtPreOferCli.Properties.NullText = "0"
        Me.txtPreOferCli.Size = New System.Drawing.Size(82, 23)
        Me.txtPreOferCli.TabIndex = 22
        Me.txtPreOferCli.Tag = "numPreOferCli"
        Me.txtPreOferCli.ToolTipTitle = "Precio de Ofert a Clientes"
        '
        'txtTarifaCoste
        '
        Me.txtTarifaCoste.EditValue = ""
        Me.txtTarifaCoste.EnterMoveNextControl = True
        Me.txtTarifaCoste.Location = New System.Drawing.Point(149, 62)
        Me.txtTarifaCoste.Name = "txtTarifaCoste"
        Me.txtTarifaCoste.Properties.AccessibleName = "Precio"
        Me.txtTarifaCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifaCoste.Properties.Appearance.Options.UseFont = True
        Me.txtTarifaCoste.Properties.AutoHeight = False
        Me.txtTarifaCoste.Properties.NullText = "0"
        Me.txtTarifaCoste.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifaCoste.TabIndex = 7
        Me.txtTarifaCoste.Tag = "numTarifaCoste"
        Me.txtTarifaCoste.ToolTipTitle = "Precio Tarifa"
        '
        'dtpOferFinCli
        '
        Me.dtpOferFinCli.EditValue = ""
        Me.dtpOferFinCli.EnterMoveNextControl = True
        Me.dtpOferFinCli.Location = New System.Drawing.Point(218, 149)
        Me.dtpOferFinCli.Name = "dtpOferFinCli"
        Me.dtpOferFinCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOferFinCli.Properties.Appearance.Options.UseFont = True
        Me.dtpOferFinCli.Properties.AutoHeight = False
        Me.dtpOferFinCli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferFinCli.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferFinCli.Properties.DisplayFormat.FormatString = ""
        Me.dtpOferFinCli.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpOferFinCli.Properties.EditFormat.FormatString = ""
        Me.dtpOferFinCli.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtpOferFinCli.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtpOferFinCli.Size = New System.Drawing.Size(82, 23)
        Me.dtpOferFinCli.TabIndex = 21
        Me.dtpOferFinCli.Tag = "fecOferFinCli"
        Me.dtpOferFinCli.ToolTipTitle = "Fecha de Final de la Oferta de Ventas"
        '
        'txtDtoTarifaCoste
        '
        Me.txtDtoTarifaCoste.EditValue = ""
        Me.txtDtoTarifaCoste.EnterMoveNextControl = True
        Me.txtDtoTarifaCoste.Location = New System.Drawing.Point(234, 62)
        Me.txtDtoTarifaCoste.Name = "txtDtoTarifaCoste"
        Me.txtDtoTarifaCoste.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoTarifaCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoTarifaCoste.Properties.Appearance.Options.UseFont = True
        Me.txtDtoTarifaCoste.Properties.AutoHeight = False
        Me.txtDtoTarifaCoste.Properties.NullText = "0"
        Me.txtDtoTarifaCoste.Size = New System.Drawing.Size(82, 23)
        Me.txtDtoTarifaCoste.TabIndex = 8
        Me.txtDtoTarifaCoste.Tag = "numDtoTarifaCoste"
        Me.txtDtoTarifaCoste.ToolTipTitle = "% Descuento"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseTextOptions = True
        Me.LabelControl32.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Location = New System.Drawing.Point(234, 40)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl32.TabIndex = 1311
        Me.LabelControl32.Text = "% Dto."
        '
        'dtpOferIniCli
        '
        Me.dtpOferIniCli.EditValue = ""
        Me.dtpOferIniCli.EnterMoveNextControl = True
        Me.dtpOferIniCli.Location = New System.Drawing.Point(133, 149)
        Me.dtpOferIniCli.Name = "dtpOferIniCli"
        Me.dtpOferIniCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOferIniCli.Properties.Appearance.Options.UseFont = True
        Me.dtpOferIniCli.Properties.AutoHeight = False
        Me.dtpOferIniCli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferIniCli.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferIniCli.Properties.DisplayFormat.FormatString = ""
        Me.dtpOferIniCli.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpOferIniCli.Properties.EditFormat.FormatString = ""
        Me.dtpOferIniCli.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtpOferIniCli.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtpOferIniCli.Size = New System.Drawing.Size(82, 23)
        Me.dtpOferIniCli.TabIndex = 20
        Me.dtpOferIniCli.Tag = "fecOferIniCli"
        Me.dtpOferIniCli.ToolTipTitle = "Fecha de Inicio de la Oferta de Ventas"
        '
        'txtCoste
        '
        Me.txtCoste.EditValue = ""
        Me.txtCoste.Enabled = False
        Me.txtCoste.EnterMoveNextControl = True
        Me.txtCoste.Location = New System.Drawing.Point(319, 62)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.Appearance.Options.UseForeColor = True
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Size = New System.Drawing.Size(82, 23)
        Me.txtCoste.TabIndex = 1296
        Me.txtCoste.Tag = "numCoste"
        Me.txtCoste.ToolTipTitle = "Precio Coste"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseTextOptions = True
        Me.LabelControl29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Location = New System.Drawing.Point(319, 40)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl29.TabIndex = 1313
        Me.LabelControl29.Text = "Precio Coste"
        '
        'chkOfertaCli
        '
        Me.chkOfertaCli.EnterMoveNextControl = True
        Me.chkOfertaCli.Location = New System.Drawing.Point(33, 149)
        Me.chkOfertaCli.Name = "chkOfertaCli"
        Me.chkOfertaCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOfertaCli.Properties.Appearance.Options.UseFont = True
        Me.chkOfertaCli.Properties.Appearance.Options.UseTextOptions = True
        Me.chkOfertaCli.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkOfertaCli.Properties.AutoHeight = False
        Me.chkOfertaCli.Properties.Caption = "Clientes"
        Me.chkOfertaCli.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkOfertaCli.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkOfertaCli.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkOfertaCli.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkOfertaCli.Size = New System.Drawing.Size(91, 23)
        Me.chkOfertaCli.TabIndex = 19
        Me.chkOfertaCli.Tag = "bolOfertaCli"
        Me.chkOfertaCli.ToolTipTitle = "Activar Ofertas de Ventas"
        '
        'dtpOferFinPro
        '
        Me.dtpOferFinPro.EditValue = ""
        Me.dtpOferFinPro.EnterMoveNextControl = True
        Me.dtpOferFinPro.Location = New System.Drawing.Point(218, 125)
        Me.dtpOferFinPro.Name = "dtpOferFinPro"
        Me.dtpOferFinPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOferFinPro.Properties.Appearance.Options.UseFont = True
        Me.dtpOferFinPro.Properties.AutoHeight = False
        Me.dtpOferFinPro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferFinPro.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferFinPro.Properties.DisplayFormat.FormatString = ""
        Me.dtpOferFinPro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpOferFinPro.Properties.EditFormat.FormatString = ""
        Me.dtpOferFinPro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtpOferFinPro.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtpOferFinPro.Size = New System.Drawing.Size(82, 23)
        Me.dtpOferFinPro.TabIndex = 16
        Me.dtpOferFinPro.Tag = "fecOferFinPro"
        Me.dtpOferFinPro.ToolTipTitle = "Fecha de Final de la Oferta de Compras"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Location = New System.Drawing.Point(301, 106)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl21.TabIndex = 1308
        Me.LabelControl21.Text = "Precio"
        '
        'txtPreOferPro
        '
        Me.txtPreOferPro.EditValue = ""
        Me.txtPreOferPro.EnterMoveNextControl = True
        Me.txtPreOferPro.Location = New System.Drawing.Point(303, 125)
        Me.txtPreOferPro.Name = "txtPreOferPro"
        Me.txtPreOferPro.Properties.AccessibleName = "Precio"
        Me.txtPreOferPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreOferPro.Properties.Appearance.Options.UseFont = True
        Me.txtPreOferPro.Properties.AutoHeight = False
        Me.txtPreOferPro.Properties.NullText = "0"
        Me.txtPreOferPro.Size = New System.Drawing.Size(82, 23)
        Me.txtPreOferPro.TabIndex = 17
        Me.txtPreOferPro.Tag = "numPreOferPro"
        Me.txtPreOferPro.ToolTipTitle = "Precio de Oferta del Proveedor"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Appearance.Options.UseTextOptions = True
        Me.LabelControl56.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl56.Location = New System.Drawing.Point(234, 134)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl56.TabIndex = 1241
        Me.LabelControl56.Text = "Beneficio"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Location = New System.Drawing.Point(218, 107)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl25.TabIndex = 1310
        Me.LabelControl25.Text = "Hasta"
        '
        'txtMargenPVP
        '
        Me.txtMargenPVP.EditValue = ""
        Me.txtMargenPVP.EnterMoveNextControl = True
        Me.txtMargenPVP.Location = New System.Drawing.Point(234, 154)
        Me.txtMargenPVP.Name = "txtMargenPVP"
        Me.txtMargenPVP.Properties.AccessibleName = "Porcentaje"
        Me.txtMargenPVP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargenPVP.Properties.Appearance.Options.UseFont = True
        Me.txtMargenPVP.Properties.AutoHeight = False
        Me.txtMargenPVP.Properties.Mask.BeepOnError = True
        Me.txtMargenPVP.Properties.NullText = "0"
        Me.txtMargenPVP.Properties.ValidateOnEnterKey = True
        Me.txtMargenPVP.Size = New System.Drawing.Size(82, 23)
        Me.txtMargenPVP.TabIndex = 13
        Me.txtMargenPVP.Tag = "numMargenPVP"
        Me.txtMargenPVP.ToolTipTitle = "% Beneficio Tarifa 0"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(388, 106)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl24.TabIndex = 1306
        Me.LabelControl24.Text = "Cantidad"
        '
        'txtMargenTarifa1
        '
        Me.txtMargenTarifa1.EditValue = ""
        Me.txtMargenTarifa1.EnterMoveNextControl = True
        Me.txtMargenTarifa1.Location = New System.Drawing.Point(234, 178)
        Me.txtMargenTarifa1.Name = "txtMargenTarifa1"
        Me.txtMargenTarifa1.Properties.AccessibleName = "Porcentaje"
        Me.txtMargenTarifa1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargenTarifa1.Properties.Appearance.Options.UseFont = True
        Me.txtMargenTarifa1.Properties.AutoHeight = False
        Me.txtMargenTarifa1.Properties.NullText = "0"
        Me.txtMargenTarifa1.Size = New System.Drawing.Size(82, 23)
        Me.txtMargenTarifa1.TabIndex = 17
        Me.txtMargenTarifa1.Tag = "numMargenTarifa1"
        Me.txtMargenTarifa1.ToolTipTitle = "% Beneficio Tarifa 1"
        '
        'chkOfertaPro
        '
        Me.chkOfertaPro.EnterMoveNextControl = True
        Me.chkOfertaPro.Location = New System.Drawing.Point(32, 125)
        Me.chkOfertaPro.Name = "chkOfertaPro"
        Me.chkOfertaPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOfertaPro.Properties.Appearance.Options.UseFont = True
        Me.chkOfertaPro.Properties.Appearance.Options.UseTextOptions = True
        Me.chkOfertaPro.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkOfertaPro.Properties.AutoHeight = False
        Me.chkOfertaPro.Properties.Caption = "Proveedores"
        Me.chkOfertaPro.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkOfertaPro.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkOfertaPro.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkOfertaPro.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkOfertaPro.Size = New System.Drawing.Size(95, 23)
        Me.chkOfertaPro.TabIndex = 14
        Me.chkOfertaPro.Tag = "bolOfertaPro"
        Me.chkOfertaPro.ToolTipTitle = "Activar Ofertas de Compras"
        '
        'txtOferProCanti
        '
        Me.txtOferProCanti.EditValue = ""
        Me.txtOferProCanti.EnterMoveNextControl = True
        Me.txtOferProCanti.Location = New System.Drawing.Point(388, 125)
        Me.txtOferProCanti.Name = "txtOferProCanti"
        Me.txtOferProCanti.Properties.AccessibleName = "Cantidad"
        Me.txtOferProCanti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOferProCanti.Properties.Appearance.Options.UseFont = True
        Me.txtOferProCanti.Properties.AutoHeight = False
        Me.txtOferProCanti.Properties.Mask.BeepOnError = True
        Me.txtOferProCanti.Properties.NullText = "0"
        Me.txtOferProCanti.Properties.ValidateOnEnterKey = True
        Me.txtOferProCanti.Size = New System.Drawing.Size(82, 23)
        Me.txtOferProCanti.TabIndex = 18
        Me.txtOferProCanti.Tag = "numOferProCanti"
        Me.txtOferProCanti.ToolTipTitle = "Cantidad Máxima Ofertada por el Proveedor"
        '
        'dtpOferIniPro
        '
        Me.dtpOferIniPro.EditValue = ""
        Me.dtpOferIniPro.EnterMoveNextControl = True
        Me.dtpOferIniPro.Location = New System.Drawing.Point(133, 125)
        Me.dtpOferIniPro.Name = "dtpOferIniPro"
        Me.dtpOferIniPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOferIniPro.Properties.Appearance.Options.UseFont = True
        Me.dtpOferIniPro.Properties.AutoHeight = False
        Me.dtpOferIniPro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferIniPro.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOferIniPro.Properties.DisplayFormat.FormatString = ""
        Me.dtpOferIniPro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpOferIniPro.Properties.EditFormat.FormatString = ""
        Me.dtpOferIniPro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtpOferIniPro.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtpOferIniPro.Size = New System.Drawing.Size(82, 23)
        Me.dtpOferIniPro.TabIndex = 15
        Me.dtpOferIniPro.Tag = "fecOferIniPro"
        Me.dtpOferIniPro.ToolTipTitle = "Fecha de Inicio de la Oferta de Compras"
        '
        'txtMargenTarifa2
        '
        Me.txtMargenTarifa2.EditValue = ""
        Me.txtMargenTarifa2.EnterMoveNextControl = True
        Me.txtMargenTarifa2.Location = New System.Drawing.Point(234, 202)
        Me.txtMargenTarifa2.Name = "txtMargenTarifa2"
        Me.txtMargenTarifa2.Properties.AccessibleName = "Porcentaje"
        Me.txtMargenTarifa2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargenTarifa2.Properties.Appearance.Options.UseFont = True
        Me.txtMargenTarifa2.Properties.AutoHeight = False
        Me.txtMargenTarifa2.Properties.NullText = "0"
        Me.txtMargenTarifa2.Size = New System.Drawing.Size(82, 23)
        Me.txtMargenTarifa2.TabIndex = 21
        Me.txtMargenTarifa2.Tag = "numMargenTarifa2"
        Me.txtMargenTarifa2.ToolTipTitle = "% Beneficio Tarifa 2"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(134, 107)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl26.TabIndex = 1307
        Me.LabelControl26.Text = "Desde"
        '
        'txtMargenTarifa3
        '
        Me.txtMargenTarifa3.EditValue = ""
        Me.txtMargenTarifa3.EnterMoveNextControl = True
        Me.txtMargenTarifa3.Location = New System.Drawing.Point(234, 226)
        Me.txtMargenTarifa3.Name = "txtMargenTarifa3"
        Me.txtMargenTarifa3.Properties.AccessibleName = "Porcentaje"
        Me.txtMargenTarifa3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargenTarifa3.Properties.Appearance.Options.UseFont = True
        Me.txtMargenTarifa3.Properties.AutoHeight = False
    End Sub

End Class
