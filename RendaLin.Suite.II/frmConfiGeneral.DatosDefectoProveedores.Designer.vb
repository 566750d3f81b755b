Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.slueViewTipoCliente.Name = "slueViewTipoCliente"
        Me.slueViewTipoCliente.OptionsFind.FindDelay = 100
        Me.slueViewTipoCliente.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoCliente.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoCliente.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPre
        '
        Me.slueFormatoPre.EditValue = ""
        Me.slueFormatoPre.EnterMoveNextControl = True
        Me.slueFormatoPre.Location = New System.Drawing.Point(201, 376)
        Me.slueFormatoPre.Name = "slueFormatoPre"
        Me.slueFormatoPre.Properties.AutoHeight = False
        Me.slueFormatoPre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPre.Properties.NullText = ""
        Me.slueFormatoPre.Properties.PopupView = Me.slueViewFormatoPre
        Me.slueFormatoPre.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPre.TabIndex = 53
        Me.slueFormatoPre.Tag = ""
        '
        'slueViewFormatoPre
        '
        Me.slueViewFormatoPre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPre.Name = "slueViewFormatoPre"
        Me.slueViewFormatoPre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPre.OptionsView.ShowGroupPanel = False
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl91.Location = New System.Drawing.Point(90, 324)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl91.TabIndex = 1405
        Me.LabelControl91.Text = "Tarifa"
        '
        'cboRegiIvaP
        '
        Me.cboRegiIvaP.EditValue = ""
        Me.cboRegiIvaP.Location = New System.Drawing.Point(602, 228)
        Me.cboRegiIvaP.Name = "cboRegiIvaP"
        Me.cboRegiIvaP.Properties.AutoHeight = False
        Me.cboRegiIvaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIvaP.Size = New System.Drawing.Size(83, 23)
        Me.cboRegiIvaP.TabIndex = 52
        Me.cboRegiIvaP.Tag = ""
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl77.Location = New System.Drawing.Point(904, 278)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl77.TabIndex = 1408
        Me.LabelControl77.Text = "Unidad Medida"
        '
        'slueRutaC
        '
        Me.slueRutaC.EditValue = ""
        Me.slueRutaC.EnterMoveNextControl = True
        Me.slueRutaC.Location = New System.Drawing.Point(201, 136)
        Me.slueRutaC.Name = "slueRutaC"
        Me.slueRutaC.Properties.AutoHeight = False
        Me.slueRutaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRutaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRutaC.Properties.NullText = ""
        Me.slueRutaC.Properties.PopupView = Me.slueViewRutaC
        Me.slueRutaC.Size = New System.Drawing.Size(221, 23)
        Me.slueRutaC.TabIndex = 26
        Me.slueRutaC.Tag = ""
        '
        'slueViewRutaC
        '
        Me.slueViewRutaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRutaC.Name = "slueViewRutaC"
        Me.slueViewRutaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRutaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRutaC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl75
        '
        Me.LabelControl75.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl75.Appearance.Options.UseFont = True
        Me.LabelControl75.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl75.Location = New System.Drawing.Point(495, 209)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl75.TabIndex = 1402
        Me.LabelControl75.Text = "Tipo de I.V.A."
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl92.Location = New System.Drawing.Point(495, 232)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl92.TabIndex = 565
        Me.LabelControl92.Text = "Regimen"
        '
        'cboUndMedida
        '
        Me.cboUndMedida.EditValue = ""
        Me.cboUndMedida.Location = New System.Drawing.Point(1016, 274)
        Me.cboUndMedida.Name = "cboUndMedida"
        Me.cboUndMedida.Properties.AutoHeight = False
        Me.cboUndMedida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUndMedida.Size = New System.Drawing.Size(83, 23)
        Me.cboUndMedida.TabIndex = 1407
        Me.cboUndMedida.Tag = ""
        '
        'slueFormatoAlb
        '
        Me.slueFormatoAlb.EditValue = ""
        Me.slueFormatoAlb.EnterMoveNextControl = True
        Me.slueFormatoAlb.Location = New System.Drawing.Point(201, 422)
        Me.slueFormatoAlb.Name = "slueFormatoAlb"
        Me.slueFormatoAlb.Properties.AutoHeight = False
        Me.slueFormatoAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlb.Properties.NullText = ""
        Me.slueFormatoAlb.Properties.PopupView = Me.slueViewFormatoAlb
        Me.slueFormatoAlb.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoAlb.TabIndex = 57
        Me.slueFormatoAlb.Tag = ""
        '
        'slueViewFormatoAlb
        '
        Me.slueViewFormatoAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlb.Name = "slueViewFormatoAlb"
        Me.slueViewFormatoAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlb.OptionsView.ShowGroupPanel = False
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl76.Location = New System.Drawing.Point(904, 232)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl76.TabIndex = 1406
        Me.LabelControl76.Text = "Almacen"
        '
        'slueZonaP
        '
        Me.slueZonaP.EditValue = ""
        Me.slueZonaP.EnterMoveNextControl = True
        Me.slueZonaP.Location = New System.Drawing.Point(602, 113)
        Me.slueZonaP.Name = "slueZonaP"
        Me.slueZonaP.Properties.AutoHeight = False
        Me.slueZonaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueZonaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueZonaP.Properties.NullText = ""
        Me.slueZonaP.Properties.PopupView = Me.slueViewZonaP
        Me.slueZonaP.Size = New System.Drawing.Size(221, 23)
        Me.slueZonaP.TabIndex = 25
        Me.slueZonaP.Tag = ""
        '
        'slueViewZonaP
        '
        Me.slueViewZonaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewZonaP.Name = "slueViewZonaP"
        Me.slueViewZonaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewZonaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewZonaP.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIvaP
        '
        Me.slueTipoIvaP.EditValue = ""
        Me.slueTipoIvaP.EnterMoveNextControl = True
        Me.slueTipoIvaP.Location = New System.Drawing.Point(602, 205)
        Me.slueTipoIvaP.Name = "slueTipoIvaP"
        Me.slueTipoIvaP.Properties.AutoHeight = False
        Me.slueTipoIvaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaP.Properties.NullText = ""
        Me.slueTipoIvaP.Properties.PopupView = Me.slueViewTipoIvaP
        Me.slueTipoIvaP.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoIvaP.TabIndex = 50
        Me.slueTipoIvaP.Tag = ""
        '
        'slueViewTipoIvaP
        '
        Me.slueViewTipoIvaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaP.Name = "slueViewTipoIvaP"
        Me.slueViewTipoIvaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaP.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoAlbP
        '
        Me.slueFormatoAlbP.EditValue = ""
        Me.slueFormatoAlbP.EnterMoveNextControl = True
        Me.slueFormatoAlbP.Location = New System.Drawing.Point(596, 422)
        Me.slueFormatoAlbP.Name = "slueFormatoAlbP"
        Me.slueFormatoAlbP.Properties.AutoHeight = False
        Me.slueFormatoAlbP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlbP.Properties.NullText = ""
        Me.slueFormatoAlbP.Properties.PopupView = Me.slueViewFormatoAlbP
        Me.slueFormatoAlbP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoAlbP.TabIndex = 57
        Me.slueFormatoAlbP.Tag = ""
        '
        'slueViewFormatoAlbP
        '
        Me.slueViewFormatoAlbP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlbP.Name = "slueViewFormatoAlbP"
        Me.slueViewFormatoAlbP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlbP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlbP.OptionsView.ShowGroupPanel = False
        '
        'slueAlmacenA
        '
        Me.slueAlmacenA.EditValue = ""
        Me.slueAlmacenA.EnterMoveNextControl = True
        Me.slueAlmacenA.Location = New System.Drawing.Point(1016, 228)
        Me.slueAlmacenA.Name = "slueAlmacenA"
        Me.slueAlmacenA.Properties.AutoHeight = False
        Me.slueAlmacenA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacenA.Properties.NullText = ""
        Me.slueAlmacenA.Properties.PopupView = Me.slueViewAlmacenA
        Me.slueAlmacenA.Size = New System.Drawing.Size(221, 23)
        Me.slueAlmacenA.TabIndex = 1405
        Me.slueAlmacenA.Tag = ""
        '
        'slueViewAlmacenA
        '
        Me.slueViewAlmacenA.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenA.Name = "slueViewAlmacenA"
        Me.slueViewAlmacenA.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacenA.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenA.OptionsView.ShowGroupPanel = False
        '
        'slueZonaC
        '
        Me.slueZonaC.EditValue = ""
        Me.slueZonaC.EnterMoveNextControl = True
        Me.slueZonaC.Location = New System.Drawing.Point(201, 113)
        Me.slueZonaC.Name = "slueZonaC"
        Me.slueZonaC.Properties.AutoHeight = False
        Me.slueZonaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueZonaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueZonaC.Properties.NullText = ""
        Me.slueZonaC.Properties.PopupView = Me.slueViewZonaC
        Me.slueZonaC.Size = New System.Drawing.Size(221, 23)
        Me.slueZonaC.TabIndex = 25
        Me.slueZonaC.Tag = ""
        '
        'slueViewZonaC
        '
        Me.slueViewZonaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewZonaC.Name = "slueViewZonaC"
        Me.slueViewZonaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewZonaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewZonaC.OptionsView.ShowGroupPanel = False
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Location = New System.Drawing.Point(201, 320)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTarifa.Size = New System.Drawing.Size(40, 23)
        Me.txtTarifa.TabIndex = 1404
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'slueRutaP
        '
        Me.slueRutaP.EditValue = ""
        Me.slueRutaP.EnterMoveNextControl = True
        Me.slueRutaP.Location = New System.Drawing.Point(602, 136)
        Me.slueRutaP.Name = "slueRutaP"
        Me.slueRutaP.Properties.AutoHeight = False
        Me.slueRutaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRutaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRutaP.Properties.NullText = ""
        Me.slueRutaP.Properties.PopupView = Me.slueViewRutaP
        Me.slueRutaP.Size = New System.Drawing.Size(221, 23)
        Me.slueRutaP.TabIndex = 26
        Me.slueRutaP.Tag = ""
        '
        'slueViewRutaP
        '
        Me.slueViewRutaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRutaP.Name = "slueViewRutaP"
        Me.slueViewRutaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRutaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRutaP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl70.Location = New System.Drawing.Point(904, 255)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl70.TabIndex = 1404
        Me.LabelControl70.Text = "Tipo de I.V.A."
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl52.Location = New System.Drawing.Point(90, 71)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl52.TabIndex = 1391
        Me.LabelControl52.Text = "Transportista"
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl78.Appearance.Options.UseFont = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl78.Location = New System.Drawing.Point(498, 163)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl78.TabIndex = 1395
        Me.LabelControl78.Text = "Grupo"
        '
        'slueFormatoPedP
        '
        Me.slueFormatoPedP.EditValue = ""
        Me.slueFormatoPedP.EnterMoveNextControl = True
        Me.slueFormatoPedP.Location = New System.Drawing.Point(596, 399)
        Me.slueFormatoPedP.Name = "slueFormatoPedP"
        Me.slueFormatoPedP.Properties.AutoHeight = False
        Me.slueFormatoPedP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPedP.Properties.NullText = ""
        Me.slueFormatoPedP.Properties.PopupView = Me.slueViewFormatoPedP
        Me.slueFormatoPedP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPedP.TabIndex = 55
        Me.slueFormatoPedP.Tag = ""
        '
        'slueViewFormatoPedP
        '
        Me.slueViewFormatoPedP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPedP.Name = "slueViewFormatoPedP"
        Me.slueViewFormatoPedP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPedP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPedP.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIvaA
        '
        Me.slueTipoIvaA.EditValue = ""
        Me.slueTipoIvaA.EnterMoveNextControl = True
        Me.slueTipoIvaA.Location = New System.Drawing.Point(1016, 251)
        Me.slueTipoIvaA.Name = "slueTipoIvaA"
        Me.slueTipoIvaA.Properties.AutoHeight = False
        Me.slueTipoIvaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaA.Properties.NullText = ""
        Me.slueTipoIvaA.Properties.PopupView = Me.slueViewTipoIvaA
        Me.slueTipoIvaA.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoIvaA.TabIndex = 1403
        Me.slueTipoIvaA.Tag = ""
        '
        'slueViewTipoIvaA
        '
        Me.slueViewTipoIvaA.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaA.Name = "slueViewTipoIvaA"
        Me.slueViewTipoIvaA.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaA.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaA.OptionsView.ShowGroupPanel = False
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl49.Location = New System.Drawing.Point(90, 232)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl49.TabIndex = 565
        Me.LabelControl49.Text = "Regimen"
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl71.Location = New System.Drawing.Point(904, 186)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl71.TabIndex = 1400
        Me.LabelControl71.Text = "SubGrupo Ref."
        '
        'slueGrupoP
        '
        Me.slueGrupoP.EditValue = ""
        Me.slueGrupoP.EnterMoveNextControl = True
        Me.slueGrupoP.Location = New System.Drawing.Point(602, 159)
        Me.slueGrupoP.Name = "slueGrupoP"
        Me.slueGrupoP.Properties.AutoHeight = False
        Me.slueGrupoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupoP.Properties.NullText = ""
        Me.slueGrupoP.Properties.PopupView = Me.slueViewGrupoP
        Me.slueGrupoP.Size = New System.Drawing.Size(221, 23)
        Me.slueGrupoP.TabIndex = 27
        Me.slueGrupoP.Tag = ""
        '
        'slueViewGrupoP
        '
        Me.slueViewGrupoP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoP.Name = "slueViewGrupoP"
        Me.slueViewGrupoP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl79
        '
        Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl79.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Appearance.Options.UseForeColor = True
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl79.Location = New System.Drawing.Point(498, 139)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl79.TabIndex = 1394
        Me.LabelControl79.Text = "Ruta"
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl53.Location = New System.Drawing.Point(90, 94)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl53.TabIndex = 1392
        Me.LabelControl53.Text = "Representante"
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl72.Location = New System.Drawing.Point(904, 163)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl72.TabIndex = 1399
        Me.LabelControl72.Text = "Grupo Ref."
        '
        'slueFormatoFacP
        '
        Me.slueFormatoFacP.EditValue = ""
        Me.slueFormatoFacP.EnterMoveNextControl = True
        Me.slueFormatoFacP.Location = New System.Drawing.Point(596, 445)
        Me.slueFormatoFacP.Name = "slueFormatoFacP"
        Me.slueFormatoFacP.Properties.AutoHeight = False
        Me.slueFormatoFacP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFacP.Properties.NullText = ""
        Me.slueFormatoFacP.Properties.PopupView = Me.slueViewFormatoFacP
        Me.slueFormatoFacP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoFacP.TabIndex = 59
        Me.slueFormatoFacP.Tag = ""
        '
        'slueViewFormatoFacP
        '
        Me.slueViewFormatoFacP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFacP.Name = "slueViewFormatoFacP"
        Me.slueViewFormatoFacP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFacP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFacP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl68.Location = New System.Drawing.Point(90, 255)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl68.TabIndex = 1403
        Me.LabelControl68.Text = "Tipo de Cliente"
        '
        'slueClasiC
        '
        Me.slueClasiC.EditValue = ""
        Me.slueClasiC.EnterMoveNextControl = True
        Me.slueClasiC.Location = New System.Drawing.Point(201, 274)
        Me.slueClasiC.Name = "slueClasiC"
        Me.slueClasiC.Properties.AutoHeight = False
        Me.slueClasiC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueClasiC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueClasiC.Properties.NullText = ""
        Me.slueClasiC.Properties.PopupView = Me.slueViewClasiC
        Me.slueClasiC.Size = New System.Drawing.Size(221, 23)
        Me.slueClasiC.TabIndex = 29
        Me.slueClasiC.Tag = ""
        '
        'slueViewClasiC
        '
        Me.slueViewClasiC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewClasiC.Name = "slueViewClasiC"
        Me.slueViewClasiC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewClasiC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewClasiC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl63.Location = New System.Drawing.Point(904, 140)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl63.TabIndex = 1398
        Me.LabelControl63.Text = "Fabricante"
        '
        'slueFormaPagoP
        '
        Me.slueFormaPagoP.EditValue = ""
        Me.slueFormaPagoP.EnterMoveNextControl = True
        Me.slueFormaPagoP.Location = New System.Drawing.Point(602, 44)
        Me.slueFormaPagoP.Name = "slueFormaPagoP"
        Me.slueFormaPagoP.Properties.AutoHeight = False
        Me.slueFormaPagoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPagoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPagoP.Properties.NullText = ""
        Me.slueFormaPagoP.Properties.PopupView = Me.slueViewFormaPagoP
        Me.slueFormaPagoP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormaPagoP.TabIndex = 21
        Me.slueFormaPagoP.Tag = ""
        '
        'slueViewFormaPagoP
        '
        Me.slueViewFormaPagoP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPagoP.Name = "slueViewFormaPagoP"
        Me.slueViewFormaPagoP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPagoP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPagoP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl80
        '
        Me.LabelControl80.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl80.Appearance.Options.UseFont = True
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl80.Location = New System.Drawing.Point(498, 117)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl80.TabIndex = 1393
        Me.LabelControl80.Text = "Zona"
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl55.Location = New System.Drawing.Point(90, 117)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl55.TabIndex = 1393
        Me.LabelControl55.Text = "Zona"
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl64.Location = New System.Drawing.Point(904, 117)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl64.TabIndex = 1397
        Me.LabelControl64.Text = "Proveedor"
        '
        'slueSeriePreP
        '
        Me.slueSeriePreP.EditValue = ""
        Me.slueSeriePreP.EnterMoveNextControl = True
        Me.slueSeriePreP.Location = New System.Drawing.Point(596, 552)
        Me.slueSeriePreP.Name = "slueSeriePreP"
        Me.slueSeriePreP.Properties.AutoHeight = False
        Me.slueSeriePreP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePreP.Properties.NullText = ""
        Me.slueSeriePreP.Properties.PopupView = Me.slueViewSeriePreP
        Me.slueSeriePreP.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePreP.TabIndex = 54
        Me.slueSeriePreP.Tag = ""
        '
        'slueViewSeriePreP
        '
        Me.slueViewSeriePreP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePreP.Name = "slueViewSeriePreP"
        Me.slueViewSeriePreP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePreP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePreP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl65.Location = New System.Drawing.Point(904, 94)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl65.TabIndex = 1396
        Me.LabelControl65.Text = "Partída Estad."
        '
        'cboRegiIvaC
        '
        Me.cboRegiIvaC.EditValue = ""
        Me.cboRegiIvaC.Location = New System.Drawing.Point(201, 228)
        Me.cboRegiIvaC.Name = "cboRegiIvaC"
        Me.cboRegiIvaC.Properties.AutoHeight = False
        Me.cboRegiIvaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIvaC.Size = New System.Drawing.Size(83, 23)
        Me.cboRegiIvaC.TabIndex = 52
        Me.cboRegiIvaC.Tag = ""
        '
        'LabelControl81
        '
        Me.LabelControl81.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl81.Appearance.Options.UseFont = True
        Me.LabelControl81.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl81.Location = New System.Drawing.Point(498, 94)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl81.TabIndex = 1392
        Me.LabelControl81.Text = "Representante"
        '
        'slueRepresentanteP
        '
        Me.slueRepresentanteP.EditValue = ""
        Me.slueRepresentanteP.EnterMoveNextControl = True
        Me.slueRepresentanteP.Location = New System.Drawing.Point(602, 90)
        Me.slueRepresentanteP.Name = "slueRepresentanteP"
        Me.slueRepresentanteP.Properties.AutoHeight = False
        Me.slueRepresentanteP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentanteP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentanteP.Properties.NullText = ""
        Me.slueRepresentanteP.Properties.PopupView = Me.slueViewRepresentanteP
        Me.slueRepresentanteP.Size = New System.Drawing.Size(221, 23)
        Me.slueRepresentanteP.TabIndex = 24
        Me.slueRepresentanteP.Tag = ""
        '
        'slueViewRepresentanteP
        '
        Me.slueViewRepresentanteP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentanteP.Name = "slueViewRepresentanteP"
        Me.slueViewRepresentanteP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentanteP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentanteP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl66.Location = New System.Drawing.Point(904, 71)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl66.TabIndex = 1395
        Me.LabelControl66.Text = "SubFamilia"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl61.Location = New System.Drawing.Point(90, 140)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl61.TabIndex = 1394
        Me.LabelControl61.Text = "Ruta"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl56.Location = New System.Drawing.Point(90, 186)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl56.TabIndex = 1398
        Me.LabelControl56.Text = "Banco Cobro"
        '
        'slueTransportistaP
        '
        Me.slueTransportistaP.EditValue = ""
        Me.slueTransportistaP.EnterMoveNextControl = True
        Me.slueTransportistaP.Location = New System.Drawing.Point(602, 67)
        Me.slueTransportistaP.Name = "slueTransportistaP"
        Me.slueTransportistaP.Properties.AutoHeight = False
        Me.slueTransportistaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaP.Properties.NullText = ""
        Me.slueTransportistaP.Properties.PopupView = Me.slueViewTransportistaP
        Me.slueTransportistaP.Size = New System.Drawing.Size(221, 23)
        Me.slueTransportistaP.TabIndex = 23
        Me.slueTransportistaP.Tag = ""
        '
        'slueViewTransportistaP
        '
        Me.slueViewTransportistaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaP.Name = "slueViewTransportistaP"
        Me.slueViewTransportistaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl67.Location = New System.Drawing.Point(904, 48)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl67.TabIndex = 1394
        Me.LabelControl67.Text = "Familia"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl48.Location = New System.Drawing.Point(90, 48)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl48.TabIndex = 1389
        Me.LabelControl48.Text = "Forma Pago"
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(1016, 67)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Size = New System.Drawing.Size(221, 23)
        Me.slueSubFamilias.TabIndex = 1270
        Me.slueSubFamilias.Tag = ""
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    End Sub

End Class
