Imports System.ComponentModel
Imports DevExpress.XtraEditors

Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiGeneral))
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePedP
        '
        Me.slueSeriePedP.EditValue = ""
        Me.slueSeriePedP.EnterMoveNextControl = True
        Me.slueSeriePedP.Location = New System.Drawing.Point(596, 575)
        Me.slueSeriePedP.Name = "slueSeriePedP"
        Me.slueSeriePedP.Properties.AutoHeight = False
        Me.slueSeriePedP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePedP.Properties.NullText = ""
        Me.slueSeriePedP.Properties.PopupView = Me.slueViewSeriePedP
        Me.slueSeriePedP.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePedP.TabIndex = 56
        Me.slueSeriePedP.Tag = ""
        '
        'slueViewSeriePedP
        '
        Me.slueViewSeriePedP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePedP.Name = "slueViewSeriePedP"
        Me.slueViewSeriePedP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePedP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePedP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl82
        '
        Me.LabelControl82.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl82.Appearance.Options.UseFont = True
        Me.LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl82.Location = New System.Drawing.Point(498, 71)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl82.TabIndex = 1391
        Me.LabelControl82.Text = "Transportista"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl60.Location = New System.Drawing.Point(90, 163)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl60.TabIndex = 1395
        Me.LabelControl60.Text = "Grupo"
        '
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(1016, 44)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Size = New System.Drawing.Size(221, 23)
        Me.slueFamilias.TabIndex = 1269
        Me.slueFamilias.Tag = ""
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl59.Location = New System.Drawing.Point(90, 278)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl59.TabIndex = 1396
        Me.LabelControl59.Text = "Clasificación"
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Location = New System.Drawing.Point(904, 12)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl73.TabIndex = 1402
        Me.LabelControl73.Text = "Ficha Articulos:"
        '
        'slueBancoP
        '
        Me.slueBancoP.EditValue = ""
        Me.slueBancoP.EnterMoveNextControl = True
        Me.slueBancoP.Location = New System.Drawing.Point(602, 182)
        Me.slueBancoP.Name = "slueBancoP"
        Me.slueBancoP.Properties.AutoHeight = False
        Me.slueBancoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoP.Properties.NullText = ""
        Me.slueBancoP.Properties.PopupView = Me.slueBancoPView
        Me.slueBancoP.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoP.TabIndex = 31
        Me.slueBancoP.Tag = ""
        '
        'slueBancoPView
        '
        Me.slueBancoPView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoPView.Name = "slueBancoPView"
        Me.slueBancoPView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoPView.OptionsView.ShowGroupPanel = False
        '
        'sluePartEstad
        '
        Me.sluePartEstad.EditValue = ""
        Me.sluePartEstad.EnterMoveNextControl = True
        Me.sluePartEstad.Location = New System.Drawing.Point(1016, 90)
        Me.sluePartEstad.Name = "sluePartEstad"
        Me.sluePartEstad.Properties.AutoHeight = False
        Me.sluePartEstad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePartEstad.Properties.NullText = ""
        Me.sluePartEstad.Properties.PopupView = Me.slueViewPartEstad
        Me.sluePartEstad.Size = New System.Drawing.Size(221, 23)
        Me.sluePartEstad.TabIndex = 1271
        Me.sluePartEstad.Tag = ""
        '
        'slueViewPartEstad
        '
        Me.slueViewPartEstad.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewPartEstad.Name = "slueViewPartEstad"
        Me.slueViewPartEstad.OptionsFind.FindDelay = 100
        Me.slueViewPartEstad.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewPartEstad.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewPartEstad.OptionsView.ShowGroupPanel = False
        '
        'slueSerieAlbP
        '
        Me.slueSerieAlbP.EditValue = ""
        Me.slueSerieAlbP.EnterMoveNextControl = True
        Me.slueSerieAlbP.Location = New System.Drawing.Point(596, 598)
        Me.slueSerieAlbP.Name = "slueSerieAlbP"
        Me.slueSerieAlbP.Properties.AutoHeight = False
        Me.slueSerieAlbP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieAlbP.Properties.NullText = ""
        Me.slueSerieAlbP.Properties.PopupView = Me.slueViewSerieAlbP
        Me.slueSerieAlbP.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieAlbP.TabIndex = 58
        Me.slueSerieAlbP.Tag = ""
        '
        'slueViewSerieAlbP
        '
        Me.slueViewSerieAlbP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlbP.Name = "slueViewSerieAlbP"
        Me.slueViewSerieAlbP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlbP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlbP.OptionsView.ShowGroupPanel = False
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(1016, 113)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(221, 23)
        Me.slueProveedor.TabIndex = 1272
        Me.slueProveedor.Tag = ""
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
        'slueTipoIvaC
        '
        Me.slueTipoIvaC.EditValue = ""
        Me.slueTipoIvaC.EnterMoveNextControl = True
        Me.slueTipoIvaC.Location = New System.Drawing.Point(201, 205)
        Me.slueTipoIvaC.Name = "slueTipoIvaC"
        Me.slueTipoIvaC.Properties.AutoHeight = False
        Me.slueTipoIvaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaC.Properties.NullText = ""
        Me.slueTipoIvaC.Properties.PopupView = Me.slueViewTipoIvaC
        Me.slueTipoIvaC.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoIvaC.TabIndex = 50
        Me.slueTipoIvaC.Tag = ""
        '
        'slueViewTipoIvaC
        '
        Me.slueViewTipoIvaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaC.Name = "slueViewTipoIvaC"
        Me.slueViewTipoIvaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaC.OptionsView.ShowGroupPanel = False
        '
        'slueTipoC
        '
        Me.slueTipoC.EditValue = ""
        Me.slueTipoC.EnterMoveNextControl = True
        Me.slueTipoC.Location = New System.Drawing.Point(201, 251)
        Me.slueTipoC.Name = "slueTipoC"
        Me.slueTipoC.Properties.AutoHeight = False
        Me.slueTipoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoC.Properties.NullText = ""
        Me.slueTipoC.Properties.PopupView = Me.slueViewTipoC
        Me.slueTipoC.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoC.TabIndex = 28
        Me.slueTipoC.Tag = ""
        '
        'slueViewTipoC
        '
        Me.slueViewTipoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoC.Name = "slueViewTipoC"
        Me.slueViewTipoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoC.OptionsView.ShowGroupPanel = False
        '
        'slueSerieFacP
        '
        Me.slueSerieFacP.EditValue = ""
        Me.slueSerieFacP.EnterMoveNextControl = True
        Me.slueSerieFacP.Location = New System.Drawing.Point(596, 621)
        Me.slueSerieFacP.Name = "slueSerieFacP"
        Me.slueSerieFacP.Properties.AutoHeight = False
        Me.slueSerieFacP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFacP.Properties.NullText = ""
        Me.slueSerieFacP.Properties.PopupView = Me.slueViewSerieFacP
        Me.slueSerieFacP.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieFacP.TabIndex = 60
        Me.slueSerieFacP.Tag = ""
        '
        'slueViewSerieFacP
        '
        Me.slueViewSerieFacP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFacP.Name = "slueViewSerieFacP"
        Me.slueViewSerieFacP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFacP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFacP.OptionsView.ShowGroupPanel = False
        '
        'slueFabricante
        '
        Me.slueFabricante.EditValue = ""
        Me.slueFabricante.EnterMoveNextControl = True
        Me.slueFabricante.Location = New System.Drawing.Point(1016, 136)
        Me.slueFabricante.Name = "slueFabricante"
        Me.slueFabricante.Properties.AutoHeight = False
        Me.slueFabricante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFabricante.Properties.NullText = ""
        Me.slueFabricante.Properties.PopupView = Me.slueViewFabricante
        Me.slueFabricante.Size = New System.Drawing.Size(221, 23)
        Me.slueFabricante.TabIndex = 1273
        Me.slueFabricante.Tag = ""
        '
        'slueViewFabricante
        '
        Me.slueViewFabricante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFabricante.Name = "slueViewFabricante"
        Me.slueViewFabricante.OptionsFind.FindDelay = 100
        Me.slueViewFabricante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFabricante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFabricante.OptionsView.ShowGroupPanel = False
        '
        'LabelControl88
        '
        Me.LabelControl88.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl88.Appearance.Options.UseFont = True
        Me.LabelControl88.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl88.Location = New System.Drawing.Point(498, 449)
        Me.LabelControl88.Name = "LabelControl88"
        Me.LabelControl88.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl88.TabIndex = 452
        Me.LabelControl88.Text = "Factura"
        '
        'LabelControl84
        '
        Me.LabelControl84.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl84.Appearance.Options.UseFont = True
        Me.LabelControl84.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl84.Location = New System.Drawing.Point(498, 48)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl84.TabIndex = 1389
        Me.LabelControl84.Text = "Forma Pago"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl57.Location = New System.Drawing.Point(90, 301)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl57.TabIndex = 1397
        Me.LabelControl57.Text = "Almacen"
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.EnterMoveNextControl = True
        Me.slueGrupoRef.Location = New System.Drawing.Point(1016, 159)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Size = New System.Drawing.Size(221, 23)
        Me.slueGrupoRef.TabIndex = 1274
        Me.slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'LabelControl87
        '
        Me.LabelControl87.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl87.Appearance.Options.UseFont = True
        Me.LabelControl87.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl87.Location = New System.Drawing.Point(498, 426)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl87.TabIndex = 451
        Me.LabelControl87.Text = "Albarán"
        '
        'slueFormatoPreP
        '
        Me.slueFormatoPreP.EditValue = ""
        Me.slueFormatoPreP.EnterMoveNextControl = True
        Me.slueFormatoPreP.Location = New System.Drawing.Point(596, 376)
        Me.slueFormatoPreP.Name = "slueFormatoPreP"
        Me.slueFormatoPreP.Properties.AutoHeight = False
        Me.slueFormatoPreP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPreP.Properties.NullText = ""
        Me.slueFormatoPreP.Properties.PopupView = Me.slueViewFormatoPreP
        Me.slueFormatoPreP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPreP.TabIndex = 53
        Me.slueFormatoPreP.Tag = ""
        '
        'slueViewFormatoPreP
        '
        Me.slueViewFormatoPreP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPreP.Name = "slueViewFormatoPreP"
        Me.slueViewFormatoPreP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPreP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPreP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(498, 12)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(105, 15)
        Me.LabelControl47.TabIndex = 1400
        Me.LabelControl47.Text = "Ficha Proveedores:"
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.EnterMoveNextControl = True
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(1016, 182)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(221, 23)
        Me.slueSubGrupoRef.TabIndex = 1275
        Me.slueSubGrupoRef.Tag = ""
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
        'LabelControl86
        '
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl86.Location = New System.Drawing.Point(498, 403)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl86.TabIndex = 450
        Me.LabelControl86.Text = "Pedido"
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl69.Location = New System.Drawing.Point(90, 209)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl69.TabIndex = 1402
        Me.LabelControl69.Text = "Tipo de I.V.A."
        '
        'TabContadores
        '
        Me.TabContadores.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabContadores.Appearance.Options.UseBackColor = True
        Me.TabContadores.Caption = "Contadores"
        Me.TabContadores.Controls.Add(Me.LabelControl146)
        Me.TabContadores.Controls.Add(Me.LabelControl127)
        Me.TabContadores.Controls.Add(Me.LabelControl30)
        Me.TabContadores.Controls.Add(Me.PanelControlHuecos)
        Me.TabContadores.Controls.Add(Me.txtNumero)
        Me.TabContadores.Controls.Add(Me.LabelControl31)
        Me.TabContadores.Controls.Add(Me.LabelControl101)
        Me.TabContadores.Controls.Add(Me.txtContador)
        Me.TabContadores.Controls.Add(Me.cboTipo)
        Me.TabContadores.Controls.Add(Me.rgContadores)
        Me.TabContadores.Controls.Add(Me.slueSerie)
        Me.TabContadores.Controls.Add(Me.cmdActuContador)
        Me.TabContadores.Controls.Add(Me.txtAño)
        Me.TabContadores.Controls.Add(Me.LabelControl32)
        Me.TabContadores.Controls.Add(Me.LabelControl62)
        Me.TabContadores.Controls.Add(Me.LabelControl58)
        Me.TabContadores.Controls.Add(Me.LabelControl102)
        Me.TabContadores.ImageOptions.SvgImage = CType(resources.GetObject("TabContadores.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabContadores.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabContadores.Name = "TabContadores"
        Me.TabContadores.Size = New System.Drawing.Size(1895, 889)
        '
        'LabelControl146
        '
        Me.LabelControl146.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl146.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl146.Appearance.Options.UseFont = True
        Me.LabelControl146.Appearance.Options.UseForeColor = True
        Me.LabelControl146.Appearance.Options.UseTextOptions = True
        Me.LabelControl146.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl146.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl146.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl146.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl146.Name = "LabelControl146"
        Me.LabelControl146.Size = New System.Drawing.Size(84, 889)
        Me.LabelControl146.TabIndex = 1832
        '
        'LabelControl127
        '
        Me.LabelControl127.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl127.Appearance.Options.UseFont = True
        Me.LabelControl127.Appearance.Options.UseTextOptions = True
        Me.LabelControl127.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl127.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl127.Location = New System.Drawing.Point(90, 3)
        Me.LabelControl127.Name = "LabelControl127"
        Me.LabelControl127.Size = New System.Drawing.Size(630, 107)
        Me.LabelControl127.TabIndex = 1737
        Me.LabelControl127.Text = "CONTADORES"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(90, 298)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(241, 15)
        Me.LabelControl30.TabIndex = 1238
        Me.LabelControl30.Text = "Último Número Utilizado en este Documento:"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = 0
        Me.txtNumero.Enabled = False
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(342, 295)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Size = New System.Drawing.Size(50, 23)
        Me.txtNumero.TabIndex = 1393
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Código"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl31.Location = New System.Drawing.Point(136, 339)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(195, 15)
        Me.LabelControl31.TabIndex = 1394
        Me.LabelControl31.Text = "Cambiar el Contador con el Número:"
        '
        'txtContador
        '
        Me.txtContador.EditValue = 0
        Me.txtContador.EnterMoveNextControl = True
        Me.txtContador.Location = New System.Drawing.Point(339, 336)
        Me.txtContador.Name = "txtContador"
        Me.txtContador.Properties.AccessibleName = "Entero"
        Me.txtContador.Properties.AutoHeight = False
        Me.txtContador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtContador.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtContador.Properties.MaskSettings.Set("mask", "d")
        Me.txtContador.Size = New System.Drawing.Size(50, 23)
        Me.txtContador.TabIndex = 1395
        Me.txtContador.Tag = ""
        Me.txtContador.ToolTipTitle = "Código"
        '
        'rgContadores
        '
        Me.rgContadores.Location = New System.Drawing.Point(283, 190)
        Me.rgContadores.Name = "rgContadores"
        Me.rgContadores.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgContadores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgContadores.Properties.Appearance.Options.UseBorderColor = True
        Me.rgContadores.Properties.Appearance.Options.UseFont = True
        Me.rgContadores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgContadores.Properties.Columns = 2
        Me.rgContadores.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Ventas"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Compras")})
        Me.rgContadores.Size = New System.Drawing.Size(183, 37)
        Me.rgContadores.TabIndex = 1415
        '
        'cmdActuContador
        '
        Me.cmdActuContador.Appearance.Options.UseFont = True
        Me.cmdActuContador.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuContador.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuContador.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuContador.Location = New System.Drawing.Point(339, 364)
        Me.cmdActuContador.Name = "cmdActuContador"
        Me.cmdActuContador.Size = New System.Drawing.Size(122, 29)
        Me.cmdActuContador.TabIndex = 1397
        Me.cmdActuContador.TabStop = False
        Me.cmdActuContador.Text = "Aceptar"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseTextOptions = True
        Me.LabelControl32.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Location = New System.Drawing.Point(90, 77)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(630, 107)
        Me.LabelControl32.TabIndex = 1414
        Me.LabelControl32.Text = "NOTA:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modificar l" &
    "os Contadores de la Aplicación PUEDE PROVOCAR ERRORES IMPORTANTES"
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(382, 260)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(28, 15)
        Me.LabelControl62.TabIndex = 1412
        Me.LabelControl62.Text = "Serie:"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl58.Location = New System.Drawing.Point(306, 260)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl58.TabIndex = 1413
        Me.LabelControl58.Text = "Año:"
        '
        'TabUtilidades
        '
        Me.TabUtilidades.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabUtilidades.Appearance.Options.UseBackColor = True
        Me.TabUtilidades.Caption = "Utilidades"
        Me.TabUtilidades.Controls.Add(Me.dtFechaGoogle)
        Me.TabUtilidades.Controls.Add(Me.cmdRefGoogleCalendar)
        Me.TabUtilidades.Controls.Add(Me.cmdInicializarDispo)
        Me.TabUtilidades.Controls.Add(Me.chkNoControlFechasDispo)
        Me.TabUtilidades.Controls.Add(Me.SimpleButton2)
        Me.TabUtilidades.Controls.Add(Me.LabelControl83)
        Me.TabUtilidades.Controls.Add(Me.LabelControl165)
        Me.TabUtilidades.Controls.Add(Me.chkControlDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl167)
        Me.TabUtilidades.Controls.Add(Me.chkBloqPreDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl162)
        Me.TabUtilidades.Controls.Add(Me.chkBloqPedDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl163)
        Me.TabUtilidades.Controls.Add(Me.chkBloqAlbDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl164)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm4)
        Me.TabUtilidades.Controls.Add(Me.LabelControl159)
        Me.TabUtilidades.Controls.Add(Me.LabelControl160)
        Me.TabUtilidades.Controls.Add(Me.LabelControl161)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm3)
        Me.TabUtilidades.Controls.Add(Me.LabelControl156)
        Me.TabUtilidades.Controls.Add(Me.LabelControl157)
        Me.TabUtilidades.Controls.Add(Me.LabelControl158)
        Me.TabUtilidades.Controls.Add(Me.chlNoCalcuPresuDispoActual)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm2)
        Me.TabUtilidades.Controls.Add(Me.LabelControl136)
        Me.TabUtilidades.Controls.Add(Me.LabelControl155)
        Me.TabUtilidades.Controls.Add(Me.LabelControl138)
        Me.TabUtilidades.Controls.Add(Me.LabelControl154)
        Me.TabUtilidades.Controls.Add(Me.LabelControl139)
        Me.TabUtilidades.Controls.Add(Me.LabelControl153)
        Me.TabUtilidades.Controls.Add(Me.cmdMarcarPediCRM)
        Me.TabUtilidades.Controls.Add(Me.LabelControl152)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm1)
        Me.TabUtilidades.Controls.Add(Me.LabelControl151)
        Me.TabUtilidades.Controls.Add(Me.LabelControl142)
        Me.TabUtilidades.Controls.Add(Me.LabelControl149)
        Me.TabUtilidades.Controls.Add(Me.LabelControl28)
        Me.TabUtilidades.Controls.Add(Me.btnIgualarCif)
        Me.TabUtilidades.ImageOptions.SvgImage = CType(resources.GetObject("TabUtilidades.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabUtilidades.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabUtilidades.Name = "TabUtilidades"
        Me.TabUtilidades.Size = New System.Drawing.Size(1895, 889)
        '
        'dtFechaGoogle
        '
        Me.dtFechaGoogle.EditValue = ""
        Me.dtFechaGoogle.EnterMoveNextControl = True
        Me.dtFechaGoogle.Location = New System.Drawing.Point(602, 652)
        Me.dtFechaGoogle.Name = "dtFechaGoogle"
        Me.dtFechaGoogle.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtFechaGoogle.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaGoogle.Properties.Appearance.Options.UseFont = True
        Me.dtFechaGoogle.Properties.AutoHeight = False
        Me.dtFechaGoogle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaGoogle.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaGoogle.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaGoogle.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaGoogle.Properties.EditFormat.FormatString = ""
        Me.dtFechaGoogle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaGoogle.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaGoogle.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaGoogle.Properties.UseReadOnlyAppearance = False
        Me.dtFechaGoogle.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaGoogle.TabIndex = 1826
        Me.dtFechaGoogle.Tag = "fecFecha"
        Me.dtFechaGoogle.ToolTipTitle = "Fecha Documento"
        '
        'cmdRefGoogleCalendar
        '
        Me.cmdRefGoogleCalendar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefGoogleCalendar.Appearance.Options.UseFont = True
        Me.cmdRefGoogleCalendar.Appearance.Options.UseTextOptions = True
        Me.cmdRefGoogleCalendar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdRefGoogleCalendar.ImageOptions.Image = CType(resources.GetObject("cmdRefGoogleCalendar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRefGoogleCalendar.ImageOptions.SvgImage = CType(resources.GetObject("cmdRefGoogleCalendar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRefGoogleCalendar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRefGoogleCalendar.Location = New System.Drawing.Point(225, 651)
        Me.cmdRefGoogleCalendar.Name = "cmdRefGoogleCalendar"
        Me.cmdRefGoogleCalendar.Size = New System.Drawing.Size(370, 37)
        Me.cmdRefGoogleCalendar.TabIndex = 1825
        Me.cmdRefGoogleCalendar.Text = "Regenerar Eventos en el Google Calendar a partir de la Fecha:"
        '
        'cmdInicializarDispo
        '
        Me.cmdInicializarDispo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInicializarDispo.Appearance.Options.UseFont = True
        Me.cmdInicializarDispo.Appearance.Options.UseTextOptions = True
        Me.cmdInicializarDispo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdInicializarDispo.ImageOptions.Image = CType(resources.GetObject("cmdInicializarDispo.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdInicializarDispo.Location = New System.Drawing.Point(386, 19)
        Me.cmdInicializarDispo.Name = "cmdInicializarDispo"
        Me.cmdInicializarDispo.Size = New System.Drawing.Size(323, 46)
        Me.cmdInicializarDispo.TabIndex = 1769
        Me.cmdInicializarDispo.Text = "Inicializar Control de Disponibilidad"
        '
        'chkNoControlFechasDispo
        '
        Me.chkNoControlFechasDispo.Location = New System.Drawing.Point(132, 389)
        Me.chkNoControlFechasDispo.Name = "chkNoControlFechasDispo"
    End Sub
End Class
