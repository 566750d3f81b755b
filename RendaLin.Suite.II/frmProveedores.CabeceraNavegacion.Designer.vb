Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Me.txtRefProv.Location = New System.Drawing.Point(360, 24)
        Me.txtRefProv.Name = "txtRefProv"
        Me.txtRefProv.Properties.AutoHeight = False
        Me.txtRefProv.Size = New System.Drawing.Size(178, 23)
        Me.txtRefProv.TabIndex = 1548
        Me.txtRefProv.Tag = ""
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl20.Location = New System.Drawing.Point(360, 7)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl20.TabIndex = 1549
        Me.LabelControl20.Text = "Referencia Proveedor"
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl29.Location = New System.Drawing.Point(1475, 7)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(126, 13)
        Me.LabelControl29.TabIndex = 1368
        Me.LabelControl29.Text = "Referencia Vinculada a..."
        Me.txtDescriRefProv.EditValue = ""
        Me.txtDescriRefProv.EnterMoveNextControl = True
        Me.txtDescriRefProv.Location = New System.Drawing.Point(544, 24)
        Me.txtDescriRefProv.Name = "txtDescriRefProv"
        Me.txtDescriRefProv.Properties.AutoHeight = False
        Me.txtDescriRefProv.Size = New System.Drawing.Size(711, 23)
        Me.txtDescriRefProv.TabIndex = 1369
        Me.txtDescriRefProv.Tag = ""
        Me.LabelControl32.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseForeColor = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl32.Location = New System.Drawing.Point(1279, 7)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl32.TabIndex = 1543
        Me.LabelControl32.Text = "Cantidad"
        Me.LabelControl33.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Appearance.Options.UseForeColor = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl33.Location = New System.Drawing.Point(544, 7)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl33.TabIndex = 1371
        Me.LabelControl33.Text = "Descripción"
        Me.txtCantidadRefProv.EditValue = "0"
        Me.txtCantidadRefProv.EnterMoveNextControl = True
        Me.txtCantidadRefProv.Location = New System.Drawing.Point(1261, 24)
        Me.txtCantidadRefProv.Name = "txtCantidadRefProv"
        Me.txtCantidadRefProv.Properties.AccessibleName = "Cantidad"
        Me.txtCantidadRefProv.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidadRefProv.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadRefProv.Properties.AutoHeight = False
        Me.txtCantidadRefProv.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidadRefProv.Properties.NullText = "0"
        Me.txtCantidadRefProv.Size = New System.Drawing.Size(63, 23)
        Me.txtCantidadRefProv.TabIndex = 1540
        Me.txtCantidadRefProv.Tag = ""
        Me.LabelControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl35.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl35.Appearance.Options.UseBackColor = True
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Appearance.Options.UseForeColor = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl35.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl35.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl35.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(1772, 50)
        Me.LabelControl35.TabIndex = 1722
        Me.LabelControl35.Text = "    REFERENCIAS DEL PROVEEDOR"
        Me.PanelControl2.Controls.Add(Me.LabelControl83)
        Me.PanelControl2.Controls.Add(Me.btnContactos)
        Me.PanelControl2.Controls.Add(Me.txtCodigo)
        Me.PanelControl2.Controls.Add(Me.dtFechaAlta)
        Me.PanelControl2.Controls.Add(Me.slueVtosPendientes)
        Me.PanelControl2.Controls.Add(Me.txtImpoPend)
        Me.PanelControl2.Controls.Add(Me.lblRecPendientes)
        Me.PanelControl2.Controls.Add(Me.LabelControl44)
        Me.PanelControl2.Controls.Add(Me.txtNombre)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.lblStock)
        Me.PanelControl2.Controls.Add(Me.txtNomComercial)
        Me.PanelControl2.Controls.Add(Me.txtContacto)
        Me.PanelControl2.Controls.Add(Me.txtCif)
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Controls.Add(Me.LabelControl26)
        Me.PanelControl2.Controls.Add(Me.LabelControl28)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1772, 61)
        Me.PanelControl2.TabIndex = 1705
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl83.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl83.LineVisible = True
        Me.LabelControl83.Location = New System.Drawing.Point(2, 53)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(1768, 6)
        Me.LabelControl83.TabIndex = 2283
        Me.btnContactos.AccessibleDescription = "NOBLOQUEAR"
        Me.btnContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactos.Appearance.Options.UseFont = True
        Me.btnContactos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnContactos.ImageOptions.SvgImage = CType(resources.GetObject("btnContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnContactos.Location = New System.Drawing.Point(628, 4)
        Me.btnContactos.Name = "btnContactos"
        Me.btnContactos.Size = New System.Drawing.Size(25, 23)
        Me.btnContactos.TabIndex = 2282
        Me.btnContactos.Visible = False
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(8, 29)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Size = New System.Drawing.Size(69, 23)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = "numCdProveedor"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.Location = New System.Drawing.Point(1226, 29)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAlta.Size = New System.Drawing.Size(93, 23)
        Me.dtFechaAlta.TabIndex = 4
        Me.dtFechaAlta.Tag = "fecFechaAl"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        Me.slueVtosPendientes.EditValue = ""
        Me.slueVtosPendientes.Location = New System.Drawing.Point(1398, 29)
        Me.slueVtosPendientes.Name = "slueVtosPendientes"
        Me.slueVtosPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueVtosPendientes.Properties.Appearance.Options.UseFont = True
        Me.slueVtosPendientes.Properties.AutoHeight = False
        Me.slueVtosPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueVtosPendientes.Properties.NullText = ""
        Me.slueVtosPendientes.Properties.PopupView = Me.slueViewVtosPendientes
        Me.slueVtosPendientes.Size = New System.Drawing.Size(184, 23)
        Me.slueVtosPendientes.TabIndex = 1229
        Me.slueVtosPendientes.Tag = ""
        Me.slueViewVtosPendientes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewVtosPendientes.Name = "slueViewVtosPendientes"
        Me.slueViewVtosPendientes.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewVtosPendientes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewVtosPendientes.OptionsView.ShowGroupPanel = False
        Me.slueViewVtosPendientes.OptionsView.ShowViewCaption = True
        Me.txtImpoPend.EditValue = ""
        Me.txtImpoPend.Enabled = False
        Me.txtImpoPend.EnterMoveNextControl = True
        Me.txtImpoPend.Location = New System.Drawing.Point(1587, 29)
        Me.txtImpoPend.Name = "txtImpoPend"
        Me.txtImpoPend.Properties.AccessibleName = "Importe"
        Me.txtImpoPend.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoPend.Properties.Appearance.Options.UseFont = True
        Me.txtImpoPend.Properties.AutoHeight = False
        Me.txtImpoPend.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoPend.Properties.Mask.BeepOnError = True
        Me.txtImpoPend.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoPend.Properties.MaskSettings.Set("mask", "d")
        Me.txtImpoPend.Properties.NullText = "0"
        Me.txtImpoPend.Properties.ReadOnly = True
        Me.txtImpoPend.Properties.ValidateOnEnterKey = True
        Me.txtImpoPend.Size = New System.Drawing.Size(87, 23)
        Me.txtImpoPend.TabIndex = 568
        Me.txtImpoPend.Tag = ""
        Me.lblRecPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecPendientes.Appearance.Options.UseFont = True
        Me.lblRecPendientes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRecPendientes.Location = New System.Drawing.Point(1404, 12)
        Me.lblRecPendientes.Name = "lblRecPendientes"
        Me.lblRecPendientes.Size = New System.Drawing.Size(169, 15)
        Me.lblRecPendientes.TabIndex = 1720
        Me.lblRecPendientes.Text = "Recibos Pendientes"
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.Location = New System.Drawing.Point(94, 12)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl44.TabIndex = 1305
        Me.LabelControl44.Text = "Nombre"
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(82, 29)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(421, 23)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(15, 12)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl21.TabIndex = 1242
        Me.LabelControl21.Text = "Código"
        Me.lblStock.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStock.Appearance.Options.UseFont = True
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblStock.Location = New System.Drawing.Point(658, 12)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(98, 15)
        Me.lblStock.TabIndex = 1243
        Me.lblStock.Text = "Contacto Principal"
        Me.txtNomComercial.EditValue = ""
        Me.txtNomComercial.EnterMoveNextControl = True
        Me.txtNomComercial.Location = New System.Drawing.Point(839, 29)
        Me.txtNomComercial.Name = "txtNomComercial"
        Me.txtNomComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomComercial.Properties.Appearance.Options.UseFont = True
        Me.txtNomComercial.Properties.AutoHeight = False
        Me.txtNomComercial.Size = New System.Drawing.Size(382, 23)
        Me.txtNomComercial.TabIndex = 5
        Me.txtNomComercial.Tag = "strNomComercial"
        Me.txtNomComercial.ToolTipTitle = "Nombre Comercial"
        Me.txtContacto.EditValue = ""
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(628, 29)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContacto.Properties.Appearance.Options.UseFont = True
        Me.txtContacto.Properties.AutoHeight = False
        Me.txtContacto.Size = New System.Drawing.Size(206, 23)
        Me.txtContacto.TabIndex = 3
        Me.txtContacto.Tag = "strContacto"
        Me.txtContacto.ToolTipTitle = "Contacto Principal"
        Me.txtCif.EditValue = ""
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(508, 29)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Size = New System.Drawing.Size(115, 23)
        Me.txtCif.TabIndex = 2
        Me.txtCif.Tag = "strNif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl24.Location = New System.Drawing.Point(513, 12)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl24.TabIndex = 1255
        Me.LabelControl24.Text = "C.I.F."
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(1234, 12)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl26.TabIndex = 1244
        Me.LabelControl26.Text = "Fecha Alta"
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.Location = New System.Drawing.Point(846, 12)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(101, 15)
        Me.LabelControl28.TabIndex = 362
        Me.LabelControl28.Text = "Nombre Comercial"
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Controls.Add(Me.TileNavPane1)
        Me.PanelControl3.Controls.Add(Me.LabelControl54)
        Me.PanelControl3.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl3.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl3.Controls.Add(Me.LabelControl73)
        Me.PanelControl3.Controls.Add(Me.LabelControl55)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1772, 83)
        Me.PanelControl3.TabIndex = 1704
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Appearance.Options.UseTextOptions = True
        Me.LabelControl30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(1511, 12)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(136, 36)
        Me.LabelControl30.TabIndex = 1793
        Me.LabelControl30.Text = "PROVEEDORES"
        Me.TileNavPane1.Appearance.Options.UseFont = True
        Me.TileNavPane1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane1.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane1.Buttons.Add(Me.NavButton3)
        Me.TileNavPane1.Buttons.Add(Me.nbDocumentos)
        Me.TileNavPane1.Buttons.Add(Me.nbMovimientos)
        Me.TileNavPane1.Buttons.Add(Me.nbTesoreria)
        Me.TileNavPane1.Buttons.Add(Me.nbReferenciasProv)
        Me.TileNavPane1.Buttons.Add(Me.nbEvaluacion)
        Me.TileNavPane1.Buttons.Add(Me.nbSaldoPend)
        Me.TileNavPane1.Buttons.Add(Me.NavButton10)
        Me.TileNavPane1.Buttons.Add(Me.nbWeb)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 12)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(1408, 36)
        Me.TileNavPane1.TabIndex = 1703
        Me.TileNavPane1.Text = "1"
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Enabled = False
        Me.nbModoBarra.Name = "nbModoBarra"
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        Me.NavButton3.Padding = New System.Windows.Forms.Padding(150, -1, -1, -1)
        Me.nbDocumentos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbDocumentos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbDocumentos.Appearance.Options.UseFont = True
        Me.nbDocumentos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.AppearanceDisabled.Options.UseFont = True
        Me.nbDocumentos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.AppearanceHovered.Options.UseFont = True
        Me.nbDocumentos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.AppearanceSelected.Options.UseFont = True
        Me.nbDocumentos.Caption = "Documentos"
        Me.nbDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("nbDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDocumentos.Name = "nbDocumentos"
        Me.nbMovimientos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbMovimientos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbMovimientos.Appearance.Options.UseFont = True
        Me.nbMovimientos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.AppearanceDisabled.Options.UseFont = True
        Me.nbMovimientos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.AppearanceHovered.Options.UseFont = True
        Me.nbMovimientos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.AppearanceSelected.Options.UseFont = True
        Me.nbMovimientos.Caption = "Movimientos"
        Me.nbMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("nbMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbMovimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbMovimientos.Name = "nbMovimientos"
        Me.nbTesoreria.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbTesoreria.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbTesoreria.Appearance.Options.UseFont = True
        Me.nbTesoreria.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTesoreria.AppearanceDisabled.Options.UseFont = True
        Me.nbTesoreria.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTesoreria.AppearanceHovered.Options.UseFont = True
        Me.nbTesoreria.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTesoreria.AppearanceSelected.Options.UseFont = True
        Me.nbTesoreria.Caption = "Tesorería"
        Me.nbTesoreria.ImageOptions.SvgImage = CType(resources.GetObject("nbTesoreria.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTesoreria.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTesoreria.Name = "nbTesoreria"
        Me.nbReferenciasProv.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbReferenciasProv.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbReferenciasProv.Appearance.Options.UseFont = True
        Me.nbReferenciasProv.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbReferenciasProv.AppearanceDisabled.Options.UseFont = True
        Me.nbReferenciasProv.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbReferenciasProv.AppearanceHovered.Options.UseFont = True
        Me.nbReferenciasProv.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbReferenciasProv.AppearanceSelected.Options.UseFont = True
        Me.nbReferenciasProv.Caption = "Referencias del Proveedor"
        Me.nbReferenciasProv.ImageOptions.SvgImage = CType(resources.GetObject("nbReferenciasProv.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbReferenciasProv.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbReferenciasProv.Name = "nbReferenciasProv"
        Me.nbEvaluacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbEvaluacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbEvaluacion.Appearance.Options.UseFont = True
        Me.nbEvaluacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEvaluacion.AppearanceDisabled.Options.UseFont = True
        Me.nbEvaluacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEvaluacion.AppearanceHovered.Options.UseFont = True
        Me.nbEvaluacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEvaluacion.AppearanceSelected.Options.UseFont = True
        Me.nbEvaluacion.Caption = "Evaluación"
        Me.nbEvaluacion.ImageOptions.SvgImage = CType(resources.GetObject("nbEvaluacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEvaluacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEvaluacion.Name = "nbEvaluacion"
        Me.nbSaldoPend.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbSaldoPend.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbSaldoPend.Appearance.Options.UseFont = True
        Me.nbSaldoPend.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSaldoPend.AppearanceDisabled.Options.UseFont = True
        Me.nbSaldoPend.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSaldoPend.AppearanceHovered.Options.UseFont = True
        Me.nbSaldoPend.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSaldoPend.AppearanceSelected.Options.UseFont = True
        Me.nbSaldoPend.Caption = "Saldo Pendiente"
        Me.nbSaldoPend.ImageOptions.Image = CType(resources.GetObject("nbSaldoPend.ImageOptions.Image"), System.Drawing.Image)
        Me.nbSaldoPend.Name = "nbSaldoPend"
        Me.NavButton10.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NavButton10.Appearance.Options.UseFont = True
        Me.NavButton10.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NavButton10.AppearanceHovered.Options.UseFont = True
        Me.NavButton10.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NavButton10.AppearanceSelected.Options.UseFont = True
        Me.NavButton10.Caption = Nothing
        Me.NavButton10.Name = "NavButton10"
        Me.nbWeb.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbWeb.Appearance.Options.UseFont = True
        Me.nbWeb.Caption = Nothing
        Me.nbWeb.Name = "nbWeb"
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1772, 6)
        Me.LabelControl54.TabIndex = 1789
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1475, 12)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1787
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1653, 12)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1788
        Me.LabelControl73.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl73.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl73.Appearance.Options.UseBackColor = True
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Appearance.Options.UseForeColor = True
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl73.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl73.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl73.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(1772, 1)
        Me.LabelControl73.TabIndex = 1698
        Me.LabelControl73.Tag = ""
        Me.LabelControl55.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl55.Appearance.Options.UseBackColor = True
        Me.LabelControl55.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl55.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl55.TabIndex = 1394
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(156, 939)
        Me.CtlBarraMto.TabIndex = 271
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1772, 939)
        Me.CtlBusquedas1.TabIndex = 0
        Me.NavButton1.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton1.Caption = "     "
        Me.NavButton1.Enabled = False
        Me.NavButton1.Name = "NavButton1"
        Me.NavButton1.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.NavButton1.Visible = False
        Me.NavigationPage6.Caption = "NavigationPage6"
        Me.NavigationPage6.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(1772, 939)
    End Sub

End Class
