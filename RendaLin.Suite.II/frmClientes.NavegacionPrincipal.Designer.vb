Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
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
        '
        'txtNomComercial
        '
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
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.Location = New System.Drawing.Point(846, 12)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(101, 15)
        Me.LabelControl28.TabIndex = 362
        Me.LabelControl28.Text = "Nombre Comercial"
        '
        'txtCodigo
        '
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
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtNombre
        '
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
        '
        'txtCif
        '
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
        '
        'txtContacto
        '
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
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.Location = New System.Drawing.Point(1226, 29)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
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
        '
        'nbBlanco
        '
        Me.nbBlanco.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbBlanco.Caption = "     "
        Me.nbBlanco.Enabled = False
        Me.nbBlanco.Name = "nbBlanco"
        Me.nbBlanco.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.nbBlanco.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(25, 440)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 36)
        Me.SimpleButton1.TabIndex = 264
        Me.SimpleButton1.Text = "SimpleButton1"
        Me.SimpleButton1.Visible = False
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage6)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage7)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage6, Me.NavigationPage7})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage6
        Me.NavigationMAIN.Size = New System.Drawing.Size(1772, 939)
        Me.NavigationMAIN.TabIndex = 267
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationMAIN.TransitionType = DevExpress.Utils.Animation.Transitions.HorizontalSlide
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Caption = "NavigationPage6"
        Me.NavigationPage6.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(1772, 939)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1772, 939)
        Me.CtlBusquedas1.TabIndex = 0
        '
        'NavigationPage7
        '
        Me.NavigationPage7.Caption = "NavigationPage7"
        Me.NavigationPage7.Controls.Add(Me.NavigationUtilidades)
        Me.NavigationPage7.Controls.Add(Me.PanelControl2)
        Me.NavigationPage7.Controls.Add(Me.PanelControl3)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(1772, 939)
        '
        'PanelControl2
        '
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
        Me.PanelControl2.TabIndex = 1702
        '
        'LabelControl83
        '
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl83.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl83.LineVisible = True
        Me.LabelControl83.Location = New System.Drawing.Point(2, 53)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(1768, 6)
        Me.LabelControl83.TabIndex = 2283
        '
        'btnContactos
        '
        Me.btnContactos.AccessibleDescription = "NOBLOQUEAR"
        Me.btnContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactos.Appearance.Options.UseFont = True
        Me.btnContactos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnContactos.ImageOptions.SvgImage = CType(resources.GetObject("btnContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnContactos.Location = New System.Drawing.Point(628, 5)
        Me.btnContactos.Name = "btnContactos"
        Me.btnContactos.Size = New System.Drawing.Size(25, 23)
        Me.btnContactos.TabIndex = 2282
        Me.btnContactos.Visible = False
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.Location = New System.Drawing.Point(94, 12)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl44.TabIndex = 1305
        Me.LabelControl44.Text = "Nombre"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(15, 12)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl21.TabIndex = 1242
        Me.LabelControl21.Text = "Código"
        '
        'lblStock
        '
        Me.lblStock.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStock.Appearance.Options.UseFont = True
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblStock.Location = New System.Drawing.Point(658, 12)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(98, 15)
        Me.lblStock.TabIndex = 1243
        Me.lblStock.Text = "Contacto Principal"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl24.Location = New System.Drawing.Point(513, 12)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl24.TabIndex = 1255
        Me.LabelControl24.Text = "C.I.F."
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(1234, 12)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl26.TabIndex = 1244
        Me.LabelControl26.Text = "Fecha Alta"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl3.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl3.Controls.Add(Me.TileNavPane5)
        Me.PanelControl3.Controls.Add(Me.LabelControl73)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1772, 83)
        Me.PanelControl3.TabIndex = 1701
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(1545, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(102, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "CLIENTES"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1772, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1509, 12)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1787
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1653, 12)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1788
        '
        'TileNavPane5
        '
        Me.TileNavPane5.Appearance.Options.UseFont = True
        Me.TileNavPane5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane5.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane5.Buttons.Add(Me.NavButton4)
        Me.TileNavPane5.Buttons.Add(Me.nbDocumentos)
        Me.TileNavPane5.Buttons.Add(Me.nbMovimientos)
        Me.TileNavPane5.Buttons.Add(Me.nbTesoreria)
        Me.TileNavPane5.Buttons.Add(Me.nbEvaluacion)
        Me.TileNavPane5.Buttons.Add(Me.nbContratos)
        Me.TileNavPane5.Buttons.Add(Me.nbArticulos)
        Me.TileNavPane5.Buttons.Add(Me.nbSaldoPend)
        Me.TileNavPane5.Buttons.Add(Me.nbWeb)
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(0, 12)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(1408, 36)
        Me.TileNavPane5.TabIndex = 1700
        Me.TileNavPane5.Text = "1"
        '
        'nbModoBarra
        '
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
        '
        'NavButton4
        '
        Me.NavButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton4.Appearance.Options.UseFont = True
        Me.NavButton4.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton4.AppearanceDisabled.Options.UseFont = True
        Me.NavButton4.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton4.AppearanceHovered.Options.UseFont = True
        Me.NavButton4.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton4.AppearanceSelected.Options.UseFont = True
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(150, -1, -1, -1)
        '
        'nbDocumentos
        '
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
        '
        'nbMovimientos
        '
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
        '
        'nbTesoreria
        '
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
        '
        'nbEvaluacion
        '
        Me.nbEvaluacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbEvaluacion.Appearance.Options.UseFont = True
        Me.nbEvaluacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEvaluacion.AppearanceDisabled.Options.UseFont = True
        Me.nbEvaluacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEvaluacion.AppearanceHovered.Options.UseFont = True
        Me.nbEvaluacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEvaluacion.AppearanceSelected.Options.UseFont = True
        Me.nbEvaluacion.Caption = "Evaluación"
        Me.nbEvaluacion.ImageOptions.Image = CType(resources.GetObject("nbEvaluacion.ImageOptions.Image"), System.Drawing.Image)
        Me.nbEvaluacion.Name = "nbEvaluacion"
        '
        'nbContratos
        '
        Me.nbContratos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbContratos.Appearance.Options.UseFont = True
        Me.nbContratos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContratos.AppearanceDisabled.Options.UseFont = True
        Me.nbContratos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContratos.AppearanceHovered.Options.UseFont = True
        Me.nbContratos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContratos.AppearanceSelected.Options.UseFont = True
        Me.nbContratos.Caption = "Contratos"
        Me.nbContratos.ImageOptions.SvgImage = CType(resources.GetObject("nbContratos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbContratos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbContratos.Name = "nbContratos"
        '
        'nbArticulos
        '
        Me.nbArticulos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbArticulos.Appearance.Options.UseFont = True
        Me.nbArticulos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbArticulos.AppearanceDisabled.Options.UseFont = True
        Me.nbArticulos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbArticulos.AppearanceHovered.Options.UseFont = True
        Me.nbArticulos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbArticulos.AppearanceSelected.Options.UseFont = True
        Me.nbArticulos.Caption = "Articulos Facturación Mensual"
        Me.nbArticulos.ImageOptions.Image = CType(resources.GetObject("nbArticulos.ImageOptions.Image"), System.Drawing.Image)
        Me.nbArticulos.Name = "nbArticulos"
        '
        'nbSaldoPend
        '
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
        '
        'nbWeb
        '
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.Appearance.Options.UseFont = True
        Me.nbWeb.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceHovered.Options.UseFont = True
        Me.nbWeb.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceSelected.Options.UseFont = True
        Me.nbWeb.Caption = Nothing
        Me.nbWeb.Name = "nbWeb"
        '
        'LabelControl73
        '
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
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
    End Sub

End Class
