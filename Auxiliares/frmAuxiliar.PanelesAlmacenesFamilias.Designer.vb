Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        txtUltValorDiv.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtUltValorDiv.Properties.MaskSettings.Set("mask", "d")
        txtUltValorDiv.Properties.NullText = "0"
        txtUltValorDiv.Properties.ValidateOnEnterKey = True
        txtUltValorDiv.Size = New System.Drawing.Size(79, 23)
        txtUltValorDiv.TabIndex = 34
        txtUltValorDiv.Tag = "numImpMinPortePag"
        txtUltValorDiv.ToolTipTitle = "Portes Gratis a"
        LabelControl83.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl83.Location = New System.Drawing.Point(416, 11)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New System.Drawing.Size(108, 15)
        LabelControl83.TabIndex = 512
        LabelControl83.Text = "Fecha Actuallización"
        dtFecActuDiv.EditValue = ""
        dtFecActuDiv.EnterMoveNextControl = True
        dtFecActuDiv.Location = New System.Drawing.Point(416, 28)
        dtFecActuDiv.Name = "dtFecActuDiv"
        dtFecActuDiv.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFecActuDiv.Properties.Appearance.Options.UseFont = True
        dtFecActuDiv.Properties.AutoHeight = False
        dtFecActuDiv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecActuDiv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecActuDiv.Properties.DisplayFormat.FormatString = ""
        dtFecActuDiv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFecActuDiv.Properties.EditFormat.FormatString = ""
        dtFecActuDiv.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFecActuDiv.Properties.MaskSettings.Set("mask", "")
        dtFecActuDiv.Size = New System.Drawing.Size(84, 23)
        dtFecActuDiv.TabIndex = 33
        dtFecActuDiv.Tag = "fecFechaAl"
        dtFecActuDiv.ToolTipTitle = "Fecha de Alta"
        LabelControl82.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl82.Appearance.Options.UseFont = True
        LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl82.Location = New System.Drawing.Point(330, 11)
        LabelControl82.Name = "LabelControl82"
        LabelControl82.Size = New System.Drawing.Size(55, 15)
        LabelControl82.TabIndex = 510
        LabelControl82.Text = "Fecha Alta"
        dtFechaAltaDiv.EditValue = ""
        dtFechaAltaDiv.EnterMoveNextControl = True
        dtFechaAltaDiv.Location = New System.Drawing.Point(330, 28)
        dtFechaAltaDiv.Name = "dtFechaAltaDiv"
        dtFechaAltaDiv.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFechaAltaDiv.Properties.Appearance.Options.UseFont = True
        dtFechaAltaDiv.Properties.AutoHeight = False
        dtFechaAltaDiv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAltaDiv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAltaDiv.Properties.DisplayFormat.FormatString = ""
        dtFechaAltaDiv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaAltaDiv.Properties.EditFormat.FormatString = ""
        dtFechaAltaDiv.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaAltaDiv.Properties.MaskSettings.Set("mask", "")
        dtFechaAltaDiv.Size = New System.Drawing.Size(84, 23)
        dtFechaAltaDiv.TabIndex = 32
        dtFechaAltaDiv.Tag = "fecFechaAl"
        dtFechaAltaDiv.ToolTipTitle = "Fecha de Alta"
        label.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        label.Appearance.Options.UseFont = True
        label.Location = New System.Drawing.Point(243, 11)
        label.Name = "label"
        label.Size = New System.Drawing.Size(27, 15)
        label.TabIndex = 508
        label.Text = "Valor"
        txtValor.EditValue = ""
        txtValor.EnterMoveNextControl = True
        txtValor.Location = New System.Drawing.Point(243, 28)
        txtValor.Name = "txtValor"
        txtValor.Properties.AccessibleName = "Importe"
        txtValor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtValor.Properties.Appearance.Options.UseFont = True
        txtValor.Properties.AutoHeight = False
        txtValor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtValor.Properties.Mask.BeepOnError = True
        txtValor.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtValor.Properties.MaskSettings.Set("mask", "d")
        txtValor.Properties.NullText = "0"
        txtValor.Properties.ValidateOnEnterKey = True
        txtValor.Size = New System.Drawing.Size(79, 23)
        txtValor.TabIndex = 31
        txtValor.Tag = "numImpMinPortePag"
        txtValor.ToolTipTitle = "Portes Gratis a"
        LabelControl84.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl84.Appearance.Options.UseFont = True
        LabelControl84.Location = New System.Drawing.Point(105, 11)
        LabelControl84.Name = "LabelControl84"
        LabelControl84.Size = New System.Drawing.Size(31, 15)
        LabelControl84.TabIndex = 5
        LabelControl84.Text = "Divisa"
        txtDivisa.EnterMoveNextControl = True
        txtDivisa.Location = New System.Drawing.Point(103, 28)
        txtDivisa.Name = "txtDivisa"
        txtDivisa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDivisa.Properties.Appearance.Options.UseFont = True
        txtDivisa.Properties.AutoHeight = False
        txtDivisa.Size = New System.Drawing.Size(134, 23)
        txtDivisa.TabIndex = 30
        LabelControl86.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl86.Appearance.Options.UseFont = True
        LabelControl86.Location = New System.Drawing.Point(16, 11)
        LabelControl86.Name = "LabelControl86"
        LabelControl86.Size = New System.Drawing.Size(11, 15)
        LabelControl86.TabIndex = 2
        LabelControl86.Text = "ID"
        txtIdDivisa.EnterMoveNextControl = True
        txtIdDivisa.Location = New System.Drawing.Point(16, 28)
        txtIdDivisa.Name = "txtIdDivisa"
        txtIdDivisa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdDivisa.Properties.Appearance.Options.UseFont = True
        txtIdDivisa.Properties.AutoHeight = False
        txtIdDivisa.Properties.ReadOnly = True
        txtIdDivisa.Size = New System.Drawing.Size(85, 23)
        txtIdDivisa.TabIndex = 29
        GroupControlCategoria.Controls.Add(LabelControl126)
        GroupControlCategoria.Controls.Add(txtCategoria)
        GroupControlCategoria.Controls.Add(LabelControl127)
        GroupControlCategoria.Controls.Add(txtIDCategoria)
        GroupControlCategoria.Location = New System.Drawing.Point(945, 103)
        GroupControlCategoria.Name = "GroupControlCategoria"
        GroupControlCategoria.Size = New System.Drawing.Size(53, 74)
        GroupControlCategoria.TabIndex = 1759
        GroupControlCategoria.Visible = False
        LabelControl126.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl126.Appearance.Options.UseFont = True
        LabelControl126.Location = New System.Drawing.Point(109, 11)
        LabelControl126.Name = "LabelControl126"
        LabelControl126.Size = New System.Drawing.Size(51, 15)
        LabelControl126.TabIndex = 5
        LabelControl126.Text = "Categoría"
        txtCategoria.EnterMoveNextControl = True
        txtCategoria.Location = New System.Drawing.Point(105, 28)
        txtCategoria.Name = "txtCategoria"
        txtCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCategoria.Properties.Appearance.Options.UseFont = True
        txtCategoria.Properties.AutoHeight = False
        txtCategoria.Size = New System.Drawing.Size(492, 23)
        txtCategoria.TabIndex = 1
        LabelControl127.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl127.Appearance.Options.UseFont = True
        LabelControl127.Location = New System.Drawing.Point(16, 11)
        LabelControl127.Name = "LabelControl127"
        LabelControl127.Size = New System.Drawing.Size(11, 15)
        LabelControl127.TabIndex = 2
        LabelControl127.Text = "ID"
        txtIDCategoria.EnterMoveNextControl = True
        txtIDCategoria.Location = New System.Drawing.Point(16, 28)
        txtIDCategoria.Name = "txtIDCategoria"
        txtIDCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIDCategoria.Properties.Appearance.Options.UseFont = True
        txtIDCategoria.Properties.AutoHeight = False
        txtIDCategoria.Properties.ReadOnly = True
        txtIDCategoria.Size = New System.Drawing.Size(85, 23)
        txtIDCategoria.TabIndex = 0
        GroupControlSeries.Controls.Add(chkAlquiler)
        GroupControlSeries.Controls.Add(LabelControl64)
        GroupControlSeries.Controls.Add(txtDescriSeries)
        GroupControlSeries.Controls.Add(LabelControl65)
        GroupControlSeries.Controls.Add(txtCodigoSeries)
        GroupControlSeries.Location = New System.Drawing.Point(275, 103)
        GroupControlSeries.Name = "GroupControlSeries"
        GroupControlSeries.Size = New System.Drawing.Size(53, 74)
        GroupControlSeries.TabIndex = 1745
        GroupControlSeries.Visible = False
        chkAlquiler.EnterMoveNextControl = True
        chkAlquiler.Location = New System.Drawing.Point(573, 28)
        chkAlquiler.Name = "chkAlquiler"
        chkAlquiler.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkAlquiler.Properties.Appearance.Options.UseFont = True
        chkAlquiler.Properties.Caption = "Alquiler"
        chkAlquiler.Size = New System.Drawing.Size(83, 20)
        chkAlquiler.TabIndex = 2
        LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl64.Appearance.Options.UseFont = True
        LabelControl64.Location = New System.Drawing.Point(79, 11)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New System.Drawing.Size(62, 15)
        LabelControl64.TabIndex = 5
        LabelControl64.Text = "Descripción"
        txtDescriSeries.EnterMoveNextControl = True
        txtDescriSeries.Location = New System.Drawing.Point(76, 28)
        txtDescriSeries.Name = "txtDescriSeries"
        txtDescriSeries.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescriSeries.Properties.Appearance.Options.UseFont = True
        txtDescriSeries.Properties.AutoHeight = False
        txtDescriSeries.Size = New System.Drawing.Size(491, 23)
        txtDescriSeries.TabIndex = 1
        LabelControl65.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(16, 11)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(25, 15)
        LabelControl65.TabIndex = 3
        LabelControl65.Text = "Serie"
        txtCodigoSeries.EnterMoveNextControl = True
        txtCodigoSeries.Location = New System.Drawing.Point(16, 28)
        txtCodigoSeries.Name = "txtCodigoSeries"
        txtCodigoSeries.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoSeries.Properties.Appearance.Options.UseFont = True
        txtCodigoSeries.Properties.AutoHeight = False
        txtCodigoSeries.Size = New System.Drawing.Size(54, 23)
        txtCodigoSeries.TabIndex = 0
        GroupControlAlma.Controls.Add(txtCdAlmcenAlma)
        GroupControlAlma.Controls.Add(txtEncargadoAlma)
        GroupControlAlma.Controls.Add(txtNombreAlma)
        GroupControlAlma.Controls.Add(LabelControl102)
        GroupControlAlma.Controls.Add(LabelControl104)
        GroupControlAlma.Controls.Add(LabelControl105)
        GroupControlAlma.Controls.Add(txtFaxAlma)
        GroupControlAlma.Controls.Add(txtTelAlma)
        GroupControlAlma.Controls.Add(txtEmailAlma)
        GroupControlAlma.Controls.Add(txtPaisAlma)
        GroupControlAlma.Controls.Add(txtProvinciaAlma)
        GroupControlAlma.Controls.Add(txtPoblacionAlma)
        GroupControlAlma.Controls.Add(txtCodPosAlma)
        GroupControlAlma.Controls.Add(txtDomicilioAlma)
        GroupControlAlma.Controls.Add(LabelControl106)
        GroupControlAlma.Controls.Add(LabelControl107)
        GroupControlAlma.Controls.Add(LabelControl108)
        GroupControlAlma.Controls.Add(LabelControl109)
        GroupControlAlma.Controls.Add(LabelControl110)
        GroupControlAlma.Controls.Add(LabelControl111)
        GroupControlAlma.Location = New System.Drawing.Point(320, 381)
        GroupControlAlma.Name = "GroupControlAlma"
        GroupControlAlma.Size = New System.Drawing.Size(53, 126)
        GroupControlAlma.TabIndex = 1757
        GroupControlAlma.Visible = False
        txtCdAlmcenAlma.EditValue = 0
        txtCdAlmcenAlma.EnterMoveNextControl = True
        txtCdAlmcenAlma.Location = New System.Drawing.Point(99, 12)
        txtCdAlmcenAlma.Name = "txtCdAlmcenAlma"
        txtCdAlmcenAlma.Properties.AccessibleName = "Entero"
        txtCdAlmcenAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCdAlmcenAlma.Properties.Appearance.Options.UseFont = True
        txtCdAlmcenAlma.Properties.AutoHeight = False
        txtCdAlmcenAlma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCdAlmcenAlma.Size = New System.Drawing.Size(63, 23)
        txtCdAlmcenAlma.TabIndex = 1308
        txtCdAlmcenAlma.Tag = "numCdAlmacen"
        txtCdAlmcenAlma.ToolTipTitle = "Código"
        txtEncargadoAlma.EditValue = ""
        txtEncargadoAlma.EnterMoveNextControl = True
        txtEncargadoAlma.Location = New System.Drawing.Point(611, 12)
        txtEncargadoAlma.Name = "txtEncargadoAlma"
        txtEncargadoAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtEncargadoAlma.Properties.Appearance.Options.UseFont = True
        txtEncargadoAlma.Properties.AutoHeight = False
        txtEncargadoAlma.Size = New System.Drawing.Size(166, 23)
        txtEncargadoAlma.TabIndex = 1327
        txtEncargadoAlma.Tag = "strEncargadoAlma"
        txtEncargadoAlma.ToolTipTitle = "Encargado"
        txtNombreAlma.EditValue = ""
        txtNombreAlma.EnterMoveNextControl = True
        txtNombreAlma.Location = New System.Drawing.Point(219, 12)
        txtNombreAlma.Name = "txtNombreAlma"
        txtNombreAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNombreAlma.Properties.Appearance.Options.UseFont = True
        txtNombreAlma.Properties.AutoHeight = False
        txtNombreAlma.Size = New System.Drawing.Size(310, 23)
        txtNombreAlma.TabIndex = 1325
        txtNombreAlma.Tag = "strNomAlmacen"
        txtNombreAlma.ToolTipTitle = "Nombre Almacen"
        LabelControl102.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl102.Appearance.Options.UseFont = True
        LabelControl102.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl102.Location = New System.Drawing.Point(166, 17)
        LabelControl102.Name = "LabelControl102"
        LabelControl102.Size = New System.Drawing.Size(44, 15)
        LabelControl102.TabIndex = 1317
        LabelControl102.Text = "Nombre"
        LabelControl104.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl104.Appearance.Options.UseFont = True
        LabelControl104.Location = New System.Drawing.Point(549, 17)
        LabelControl104.Name = "LabelControl104"
        LabelControl104.Size = New System.Drawing.Size(56, 15)
        LabelControl104.TabIndex = 1326
        LabelControl104.Text = "Encargado"
        LabelControl105.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl105.Appearance.Options.UseFont = True
        LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl105.Location = New System.Drawing.Point(17, 17)
        LabelControl105.Name = "LabelControl105"
        LabelControl105.Size = New System.Drawing.Size(39, 15)
        LabelControl105.TabIndex = 1318
        LabelControl105.Text = "Código"
        txtFaxAlma.EditValue = ""
        txtFaxAlma.EnterMoveNextControl = True
        txtFaxAlma.Location = New System.Drawing.Point(611, 87)
        txtFaxAlma.Name = "txtFaxAlma"
        txtFaxAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtFaxAlma.Properties.Appearance.Options.UseFont = True
        txtFaxAlma.Properties.AutoHeight = False
        txtFaxAlma.Size = New System.Drawing.Size(166, 23)
        txtFaxAlma.TabIndex = 1316
        txtFaxAlma.Tag = "strFaxAlma"
        txtFaxAlma.ToolTipTitle = "Fax"
        txtTelAlma.EditValue = ""
        txtTelAlma.EnterMoveNextControl = True
        txtTelAlma.Location = New System.Drawing.Point(611, 62)
        txtTelAlma.Name = "txtTelAlma"
        txtTelAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTelAlma.Properties.Appearance.Options.UseFont = True
        txtTelAlma.Properties.AutoHeight = False
        txtTelAlma.Size = New System.Drawing.Size(166, 23)
        txtTelAlma.TabIndex = 1315
        txtTelAlma.Tag = "strTelefonoAlma"
        txtTelAlma.ToolTipTitle = "Teléfono"
        txtEmailAlma.EditValue = ""
        txtEmailAlma.EnterMoveNextControl = True
        txtEmailAlma.Location = New System.Drawing.Point(611, 37)
        txtEmailAlma.Name = "txtEmailAlma"
        txtEmailAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtEmailAlma.Properties.Appearance.Options.UseFont = True
        txtEmailAlma.Properties.AutoHeight = False
        txtEmailAlma.Size = New System.Drawing.Size(166, 23)
        txtEmailAlma.TabIndex = 1314
        txtEmailAlma.Tag = "strEmailAlma"
        txtEmailAlma.ToolTipTitle = "E-mail"
        txtPaisAlma.EditValue = ""
        txtPaisAlma.EnterMoveNextControl = True
        txtPaisAlma.Location = New System.Drawing.Point(396, 87)
        txtPaisAlma.Name = "txtPaisAlma"
        txtPaisAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPaisAlma.Properties.Appearance.Options.UseFont = True
        txtPaisAlma.Properties.AutoHeight = False
        txtPaisAlma.Size = New System.Drawing.Size(133, 23)
        txtPaisAlma.TabIndex = 1313
        txtPaisAlma.Tag = "strPaisAlma"
        txtPaisAlma.ToolTipTitle = "País"
        txtProvinciaAlma.EditValue = ""
        txtProvinciaAlma.EnterMoveNextControl = True
        txtProvinciaAlma.Location = New System.Drawing.Point(99, 87)
        txtProvinciaAlma.Name = "txtProvinciaAlma"
        txtProvinciaAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtProvinciaAlma.Properties.Appearance.Options.UseFont = True
        txtProvinciaAlma.Properties.AutoHeight = False
        txtProvinciaAlma.Size = New System.Drawing.Size(290, 23)
        txtProvinciaAlma.TabIndex = 1312
        txtProvinciaAlma.Tag = "strProviAlma"
        txtProvinciaAlma.ToolTipTitle = "Provincia"
        txtPoblacionAlma.EditValue = ""
        txtPoblacionAlma.EnterMoveNextControl = True
        txtPoblacionAlma.Location = New System.Drawing.Point(168, 62)
        txtPoblacionAlma.Name = "txtPoblacionAlma"
        txtPoblacionAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPoblacionAlma.Properties.Appearance.Options.UseFont = True
        txtPoblacionAlma.Properties.AutoHeight = False
        txtPoblacionAlma.Size = New System.Drawing.Size(361, 23)
        txtPoblacionAlma.TabIndex = 1311
        txtPoblacionAlma.Tag = "strPoblaciAlma"
        txtPoblacionAlma.ToolTipTitle = "Población"
        txtCodPosAlma.EditValue = ""
        txtCodPosAlma.EnterMoveNextControl = True
        txtCodPosAlma.Location = New System.Drawing.Point(99, 62)
        txtCodPosAlma.Name = "txtCodPosAlma"
        txtCodPosAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodPosAlma.Properties.Appearance.Options.UseFont = True
        txtCodPosAlma.Properties.AutoHeight = False
        txtCodPosAlma.Size = New System.Drawing.Size(63, 23)
        txtCodPosAlma.TabIndex = 1310
        txtCodPosAlma.Tag = "strCodPosAlma"
        txtCodPosAlma.ToolTipTitle = "Código Postal"
        txtDomicilioAlma.EditValue = ""
        txtDomicilioAlma.EnterMoveNextControl = True
        txtDomicilioAlma.Location = New System.Drawing.Point(99, 37)
        txtDomicilioAlma.Name = "txtDomicilioAlma"
        txtDomicilioAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDomicilioAlma.Properties.Appearance.Options.UseFont = True
        txtDomicilioAlma.Properties.AutoHeight = False
        txtDomicilioAlma.Size = New System.Drawing.Size(430, 23)
        txtDomicilioAlma.TabIndex = 1309
        txtDomicilioAlma.Tag = "strDomiciAlma"
        txtDomicilioAlma.ToolTipTitle = "Domicilio"
        LabelControl106.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl106.Appearance.Options.UseFont = True
        LabelControl106.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl106.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl106.Location = New System.Drawing.Point(16, 42)
        LabelControl106.Name = "LabelControl106"
        LabelControl106.Size = New System.Drawing.Size(51, 15)
        LabelControl106.TabIndex = 1319
        LabelControl106.Text = "Domicilio"
        LabelControl107.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl107.Appearance.Options.UseFont = True
        LabelControl107.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl107.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl107.Location = New System.Drawing.Point(13, 67)
        LabelControl107.Name = "LabelControl107"
        LabelControl107.Size = New System.Drawing.Size(88, 15)
        LabelControl107.TabIndex = 1320
        LabelControl107.Text = "C.P.  - Población"
        LabelControl108.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl108.Appearance.Options.UseFont = True
        LabelControl108.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl108.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl108.Location = New System.Drawing.Point(13, 92)
        LabelControl108.Name = "LabelControl108"
        LabelControl108.Size = New System.Drawing.Size(81, 15)
        LabelControl108.TabIndex = 1321
        LabelControl108.Text = "Provincia - País"
        LabelControl109.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl109.Appearance.Options.UseFont = True
        LabelControl109.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl109.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl109.Location = New System.Drawing.Point(549, 42)
        LabelControl109.Name = "LabelControl109"
        LabelControl109.Size = New System.Drawing.Size(34, 15)
        LabelControl109.TabIndex = 1322
        LabelControl109.Text = "E-mail"
        LabelControl110.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl110.Appearance.Options.UseFont = True
        LabelControl110.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl110.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl110.Location = New System.Drawing.Point(549, 67)
        LabelControl110.Name = "LabelControl110"
        LabelControl110.Size = New System.Drawing.Size(46, 15)
        LabelControl110.TabIndex = 1323
        LabelControl110.Text = "Teléfono"
        LabelControl111.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl111.Appearance.Options.UseFont = True
        LabelControl111.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl111.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl111.Location = New System.Drawing.Point(549, 92)
        LabelControl111.Name = "LabelControl111"
        LabelControl111.Size = New System.Drawing.Size(46, 15)
        LabelControl111.TabIndex = 1324
        LabelControl111.Text = "Teléfono"
        GroupControlFamilias.Controls.Add(chkImagenSi)
        GroupControlFamilias.Controls.Add(chkNoDtoP)
        GroupControlFamilias.Controls.Add(LabelControl69)
        GroupControlFamilias.Controls.Add(LabelControl70)
        GroupControlFamilias.Controls.Add(txtDtoVentas)
        GroupControlFamilias.Controls.Add(txtRutaImagen)
        GroupControlFamilias.Controls.Add(LabelControl71)
        GroupControlFamilias.Controls.Add(txtDtoCompras)
        GroupControlFamilias.Controls.Add(LabelControl72)
        GroupControlFamilias.Controls.Add(txtDescriFamilia)
        GroupControlFamilias.Controls.Add(LabelControl73)
        GroupControlFamilias.Controls.Add(txtCodigoFamilia)
        GroupControlFamilias.Location = New System.Drawing.Point(410, 398)
        GroupControlFamilias.Name = "GroupControlFamilias"
        GroupControlFamilias.Size = New System.Drawing.Size(58, 109)
        GroupControlFamilias.TabIndex = 1747
        GroupControlFamilias.Visible = False
        chkImagenSi.Location = New System.Drawing.Point(503, 151)
        chkImagenSi.Name = "chkImagenSi"
        chkImagenSi.Properties.Caption = "Imagen Si"
        chkImagenSi.Size = New System.Drawing.Size(87, 20)
        chkImagenSi.TabIndex = 13
        chkImagenSi.Visible = False
        chkNoDtoP.EnterMoveNextControl = True
        chkNoDtoP.Location = New System.Drawing.Point(246, 71)
        chkNoDtoP.Name = "chkNoDtoP"
        chkNoDtoP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkNoDtoP.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        chkNoDtoP.Properties.Appearance.Options.UseFont = True
        chkNoDtoP.Properties.Appearance.Options.UseForeColor = True
        chkNoDtoP.Properties.Appearance.Options.UseTextOptions = True
        chkNoDtoP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkNoDtoP.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkNoDtoP.Properties.AutoHeight = False
        chkNoDtoP.Properties.Caption = "No Acepta Dto. Comercial"
        chkNoDtoP.Size = New System.Drawing.Size(180, 23)
        chkNoDtoP.TabIndex = 4
        LabelControl69.Location = New System.Drawing.Point(373, 141)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(62, 13)
        LabelControl69.TabIndex = 11
        LabelControl69.Text = "Ruta Imagen"
        LabelControl69.Visible = False
        LabelControl70.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(171, 54)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(60, 15)
        LabelControl70.TabIndex = 9
        LabelControl70.Text = "Dto. Ventas"
        txtDtoVentas.EnterMoveNextControl = True
        txtDtoVentas.Location = New System.Drawing.Point(127, 71)
        txtDtoVentas.Name = "txtDtoVentas"
        txtDtoVentas.Properties.AccessibleName = "Porcentaje"
        txtDtoVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDtoVentas.Properties.Appearance.Options.UseFont = True
        txtDtoVentas.Properties.AutoHeight = False
        txtDtoVentas.Size = New System.Drawing.Size(104, 23)
        txtDtoVentas.TabIndex = 3
        txtRutaImagen.Location = New System.Drawing.Point(375, 151)
        txtRutaImagen.Name = "txtRutaImagen"
        txtRutaImagen.Properties.AutoHeight = False
        txtRutaImagen.Size = New System.Drawing.Size(110, 23)
        txtRutaImagen.TabIndex = 10
        txtRutaImagen.Visible = False
        LabelControl71.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.Location = New System.Drawing.Point(51, 54)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New System.Drawing.Size(73, 15)
        LabelControl71.TabIndex = 7
        LabelControl71.Text = "Dto. Compras"
        txtDtoCompras.EditValue = "                     "
        txtDtoCompras.EnterMoveNextControl = True
        txtDtoCompras.Location = New System.Drawing.Point(16, 71)
        txtDtoCompras.Name = "txtDtoCompras"
        txtDtoCompras.Properties.AccessibleName = "Porcentaje"
        txtDtoCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDtoCompras.Properties.Appearance.Options.UseFont = True
        txtDtoCompras.Properties.AutoHeight = False
        txtDtoCompras.Size = New System.Drawing.Size(108, 23)
        txtDtoCompras.TabIndex = 2
        LabelControl72.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.Location = New System.Drawing.Point(129, 11)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New System.Drawing.Size(62, 15)
        LabelControl72.TabIndex = 5
        LabelControl72.Text = "Descripción"
        txtDescriFamilia.EnterMoveNextControl = True
        txtDescriFamilia.Location = New System.Drawing.Point(127, 28)
        txtDescriFamilia.Name = "txtDescriFamilia"
        txtDescriFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescriFamilia.Properties.Appearance.Options.UseFont = True
        txtDescriFamilia.Properties.AutoHeight = False
        txtDescriFamilia.Size = New System.Drawing.Size(628, 23)
        txtDescriFamilia.TabIndex = 1
        LabelControl73.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl73.Appearance.Options.UseFont = True
        LabelControl73.Location = New System.Drawing.Point(16, 11)
        LabelControl73.Name = "LabelControl73"
        LabelControl73.Size = New System.Drawing.Size(39, 15)
        LabelControl73.TabIndex = 3
        LabelControl73.Text = "Codigo"
        txtCodigoFamilia.EnterMoveNextControl = True
        txtCodigoFamilia.Location = New System.Drawing.Point(16, 28)
        txtCodigoFamilia.Name = "txtCodigoFamilia"
        txtCodigoFamilia.Properties.AccessibleName = ""
        txtCodigoFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoFamilia.Properties.Appearance.Options.UseFont = True
        txtCodigoFamilia.Properties.AutoHeight = False
        txtCodigoFamilia.Size = New System.Drawing.Size(108, 23)
        txtCodigoFamilia.TabIndex = 0
        GroupControlCentrosAD.Controls.Add(txtIdFE)
        GroupControlCentrosAD.Controls.Add(txtCdClienteFE)
        GroupControlCentrosAD.Controls.Add(txtNombreFE)
        GroupControlCentrosAD.Controls.Add(LabelControl50)
        GroupControlCentrosAD.Controls.Add(txtNotasFE)
        GroupControlCentrosAD.Controls.Add(LabelControl112)
        GroupControlCentrosAD.Controls.Add(cboTipoRolFE)
        GroupControlCentrosAD.Controls.Add(txtProvinciaFE)
        GroupControlCentrosAD.Controls.Add(LabelControl113)
        GroupControlCentrosAD.Controls.Add(txtPoblacionFE)
        GroupControlCentrosAD.Controls.Add(txtContactoFE)
        GroupControlCentrosAD.Controls.Add(LabelControl114)
        GroupControlCentrosAD.Controls.Add(LabelControl115)
        GroupControlCentrosAD.Controls.Add(LabelControl116)
        GroupControlCentrosAD.Controls.Add(LabelControl117)
        GroupControlCentrosAD.Controls.Add(txtPaisFE)
        GroupControlCentrosAD.Controls.Add(LabelControl118)
        GroupControlCentrosAD.Controls.Add(txtCodPosFE)
        GroupControlCentrosAD.Controls.Add(txtTelFE)
        GroupControlCentrosAD.Controls.Add(txtNumeroFE)
        GroupControlCentrosAD.Controls.Add(LabelControl119)
        GroupControlCentrosAD.Controls.Add(txtDomicilioFE)
        GroupControlCentrosAD.Controls.Add(LabelControl120)
        GroupControlCentrosAD.Controls.Add(txtEmailFE)
        GroupControlCentrosAD.Location = New System.Drawing.Point(226, 367)
        GroupControlCentrosAD.Name = "GroupControlCentrosAD"
        GroupControlCentrosAD.Size = New System.Drawing.Size(57, 167)
        GroupControlCentrosAD.TabIndex = 1760
        GroupControlCentrosAD.TabStop = True
        txtIdFE.EditValue = ""
        txtIdFE.EnterMoveNextControl = True
        txtIdFE.Location = New System.Drawing.Point(827, 82)
        txtIdFE.Name = "txtIdFE"
        txtIdFE.Properties.AccessibleName = "Entero"
        txtIdFE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdFE.Properties.Appearance.Options.UseFont = True
        txtIdFE.Properties.AutoHeight = False
        txtIdFE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtIdFE.Size = New System.Drawing.Size(35, 23)
        txtIdFE.TabIndex = 0
        txtIdFE.Tag = "numId"
        txtIdFE.ToolTipTitle = "Código"
        txtIdFE.Visible = False
        txtCdClienteFE.EditValue = "0"
        txtCdClienteFE.Enabled = False
        txtCdClienteFE.Location = New System.Drawing.Point(108, 11)
        txtCdClienteFE.Name = "txtCdClienteFE"
        txtCdClienteFE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCdClienteFE.Properties.Appearance.Options.UseFont = True
        txtCdClienteFE.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtCdClienteFE.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtCdClienteFE.Properties.AutoHeight = False
        txtCdClienteFE.Size = New System.Drawing.Size(63, 23)
        txtCdClienteFE.TabIndex = 1704
    End Sub

End Class
