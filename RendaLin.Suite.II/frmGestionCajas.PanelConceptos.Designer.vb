Imports DevExpress.Utils

Partial Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmGestionCajas))
        Me.txtCuenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuenta.Properties.Appearance.Options.UseFont = True
        Me.txtCuenta.Properties.AutoHeight = False
        Me.txtCuenta.Size = New System.Drawing.Size(83, 23)
        Me.txtCuenta.TabIndex = 12
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl34.Location = New System.Drawing.Point(316, 6)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(109, 15)
        Me.LabelControl34.TabIndex = 969
        Me.LabelControl34.Text = "Cuenta Documentos"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(114, 6)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl26.TabIndex = 961
        Me.LabelControl26.Text = "Fecha Emisión"
        '
        'txtDc
        '
        Me.txtDc.EditValue = ""
        Me.txtDc.EnterMoveNextControl = True
        Me.txtDc.Location = New System.Drawing.Point(137, 71)
        Me.txtDc.Name = "txtDc"
        Me.txtDc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDc.Properties.Appearance.Options.UseFont = True
        Me.txtDc.Properties.AutoHeight = False
        Me.txtDc.Size = New System.Drawing.Size(30, 23)
        Me.txtDc.TabIndex = 11
        '
        'txtEntidad
        '
        Me.txtEntidad.EnterMoveNextControl = True
        Me.txtEntidad.Location = New System.Drawing.Point(6, 71)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntidad.Properties.Appearance.Options.UseFont = True
        Me.txtEntidad.Properties.AutoHeight = False
        Me.txtEntidad.Size = New System.Drawing.Size(63, 23)
        Me.txtEntidad.TabIndex = 9
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblInfo.Appearance.Options.UseBackColor = True
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseForeColor = True
        Me.lblInfo.Appearance.Options.UseTextOptions = True
        Me.lblInfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(2, 2)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(645, 27)
        Me.lblInfo.TabIndex = 1701
        '
        'cboFormaPago
        '
        Me.cboFormaPago.EditValue = ""
        Me.cboFormaPago.Location = New System.Drawing.Point(24, 50)
        Me.cboFormaPago.Name = "cboFormaPago"
        Me.cboFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormaPago.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPago.Properties.AutoHeight = False
        Me.cboFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPago.Size = New System.Drawing.Size(93, 23)
        Me.cboFormaPago.TabIndex = 1
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl46.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl46.Appearance.Options.UseBackColor = True
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Appearance.Options.UseForeColor = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl46.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl46.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl46.Location = New System.Drawing.Point(2, 104)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(1559, 1)
        Me.LabelControl46.TabIndex = 1699
        Me.LabelControl46.Tag = ""
        '
        'cmdCancelaDoc
        '
        Me.cmdCancelaDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelaDoc.Appearance.Options.UseFont = True
        Me.cmdCancelaDoc.ImageOptions.Image = CType(resources.GetObject("cmdCancelaDoc.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCancelaDoc.Location = New System.Drawing.Point(588, 76)
        Me.cmdCancelaDoc.Name = "cmdCancelaDoc"
        Me.cmdCancelaDoc.Size = New System.Drawing.Size(24, 24)
        Me.cmdCancelaDoc.TabIndex = 1367
        '
        'LabelControl22
        '
        Me.LabelControl22.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl22.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl22.Location = New System.Drawing.Point(26, 34)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl22.TabIndex = 1369
        Me.LabelControl22.Text = "Forma Pago"
        '
        'txtNotas
        '
        Me.txtNotas.EditValue = ""
        Me.txtNotas.Location = New System.Drawing.Point(123, 77)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtNotas.Size = New System.Drawing.Size(419, 23)
        Me.txtNotas.TabIndex = 4
        Me.txtNotas.Tag = ""
        '
        'LabelControl36
        '
        Me.LabelControl36.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Appearance.Options.UseTextOptions = True
        Me.LabelControl36.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl36.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl36.Location = New System.Drawing.Point(176, 34)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(107, 15)
        Me.LabelControl36.TabIndex = 1371
        Me.LabelControl36.Text = "Concepto del Cobro"
        '
        'cmdCobroPago
        '
        Me.cmdCobroPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCobroPago.Appearance.Options.UseFont = True
        Me.cmdCobroPago.ImageOptions.Image = CType(resources.GetObject("cmdCobroPago.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCobroPago.Location = New System.Drawing.Point(558, 76)
        Me.cmdCobroPago.Name = "cmdCobroPago"
        Me.cmdCobroPago.Size = New System.Drawing.Size(24, 24)
        Me.cmdCobroPago.TabIndex = 0
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(123, 50)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(44, 23)
        Me.slueSerie.TabIndex = 2
        Me.slueSerie.Tag = ""
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'LabelControl23
        '
        Me.LabelControl23.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl23.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl23.Location = New System.Drawing.Point(88, 81)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl23.TabIndex = 1365
        Me.LabelControl23.Text = "Notas"
        '
        'LabelControl35
        '
        Me.LabelControl35.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Appearance.Options.UseTextOptions = True
        Me.LabelControl35.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl35.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl35.Location = New System.Drawing.Point(133, 34)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl35.TabIndex = 1370
        Me.LabelControl35.Text = "Serie"
        '
        'txtConcepto
        '
        Me.txtConcepto.Location = New System.Drawing.Point(173, 50)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Properties.AutoHeight = False
        Me.txtConcepto.Size = New System.Drawing.Size(369, 23)
        Me.txtConcepto.TabIndex = 3
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.grdConceptos)
        Me.NavigationPage3.Controls.Add(Me.PanelControl3)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1563, 856)
        '
        'grdConceptos
        '
        Me.grdConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdConceptos.Location = New System.Drawing.Point(0, 167)
        Me.grdConceptos.MainView = Me.grdConceptosView
        Me.grdConceptos.Name = "grdConceptos"
        Me.grdConceptos.Size = New System.Drawing.Size(1563, 689)
        Me.grdConceptos.TabIndex = 978
        Me.grdConceptos.UseEmbeddedNavigator = True
        Me.grdConceptos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdConceptosView})
        '
        'grdConceptosView
        '
        Me.grdConceptosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.grdConceptosView.GridControl = Me.grdConceptos
        Me.grdConceptosView.Name = "grdConceptosView"
        Me.grdConceptosView.OptionsBehavior.Editable = False
        Me.grdConceptosView.OptionsFind.AlwaysVisible = True
        Me.grdConceptosView.OptionsFind.FindDelay = 100
        Me.grdConceptosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdConceptosView.OptionsSelection.MultiSelect = True
        Me.grdConceptosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand4
        '
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = 0
        Me.GridBand4.Width = 75
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.txtImpGasto)
        Me.PanelControl3.Controls.Add(Me.lblInfoSeleccion)
        Me.PanelControl3.Controls.Add(Me.cboFormaPago1)
        Me.PanelControl3.Controls.Add(Me.LabelControl18)
        Me.PanelControl3.Controls.Add(Me.LabelControl44)
        Me.PanelControl3.Controls.Add(Me.txtNumDocGasto)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.cmdAceptarConcepto)
        Me.PanelControl3.Controls.Add(Me.LabelControl40)
        Me.PanelControl3.Controls.Add(Me.LabelControl42)
        Me.PanelControl3.Controls.Add(Me.cmdAcepGasto)
        Me.PanelControl3.Controls.Add(Me.LabelControl41)
        Me.PanelControl3.Controls.Add(Me.LabelControl43)
        Me.PanelControl3.Controls.Add(Me.cmdCancelGasto)
        Me.PanelControl3.Controls.Add(Me.txtConceptoPre)
        Me.PanelControl3.Controls.Add(Me.txtDescriCtaGastos)
        Me.PanelControl3.Controls.Add(Me.LabelControl39)
        Me.PanelControl3.Controls.Add(Me.slueCtaGastos)
        Me.PanelControl3.Controls.Add(Me.slueSerieES)
        Me.PanelControl3.Controls.Add(Me.txtConcepGasto)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1563, 167)
        Me.PanelControl3.TabIndex = 1381
        '
        'txtImpGasto
        '
        Me.txtImpGasto.EditValue = CType(0, Short)
        Me.txtImpGasto.EnterMoveNextControl = True
        Me.txtImpGasto.Location = New System.Drawing.Point(755, 79)
        Me.txtImpGasto.Name = "txtImpGasto"
        Me.txtImpGasto.Properties.AccessibleName = "Precio"
        Me.txtImpGasto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpGasto.Properties.Appearance.Options.UseFont = True
        Me.txtImpGasto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpGasto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpGasto.Properties.AutoHeight = False
        Me.txtImpGasto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpGasto.Properties.NullText = "0"
        Me.txtImpGasto.Size = New System.Drawing.Size(103, 23)
        Me.txtImpGasto.TabIndex = 5
        Me.txtImpGasto.Tag = ""
        '
        'lblInfoSeleccion
        '
        Me.lblInfoSeleccion.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblInfoSeleccion.Appearance.Options.UseFont = True
        Me.lblInfoSeleccion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoSeleccion.Location = New System.Drawing.Point(1205, 19)
        Me.lblInfoSeleccion.Name = "lblInfoSeleccion"
        Me.lblInfoSeleccion.Size = New System.Drawing.Size(208, 28)
        Me.lblInfoSeleccion.TabIndex = 1703
        Me.lblInfoSeleccion.Text = "CAJA"
        '
        'cboFormaPago1
        '
        Me.cboFormaPago1.Location = New System.Drawing.Point(559, 79)
        Me.cboFormaPago1.Name = "cboFormaPago1"
        Me.cboFormaPago1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormaPago1.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPago1.Properties.AutoHeight = False
        Me.cboFormaPago1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPago1.Size = New System.Drawing.Size(137, 23)
        Me.cboFormaPago1.TabIndex = 3
        '
        'LabelControl18
        '
        Me.LabelControl18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl18.Location = New System.Drawing.Point(24, 115)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(276, 15)
        Me.LabelControl18.TabIndex = 1379
        Me.LabelControl18.Text = "Introduzca un Concepto Predefinido y Pulse Aceptar"
        '
        'LabelControl44
        '
        Me.LabelControl44.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Appearance.Options.UseTextOptions = True
        Me.LabelControl44.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl44.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl44.Location = New System.Drawing.Point(750, 61)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl44.TabIndex = 971
        Me.LabelControl44.Text = "Importe"
        '
        'txtNumDocGasto
        '
        Me.txtNumDocGasto.Location = New System.Drawing.Point(755, 35)
        Me.txtNumDocGasto.Name = "txtNumDocGasto"
        Me.txtNumDocGasto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDocGasto.Properties.Appearance.Options.UseFont = True
        Me.txtNumDocGasto.Properties.AutoHeight = False
        Me.txtNumDocGasto.Size = New System.Drawing.Size(103, 23)
        Me.txtNumDocGasto.TabIndex = 1
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(24, 19)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl38.TabIndex = 957
        Me.LabelControl38.Text = "Cuenta"
        '
        'cmdAceptarConcepto
        '
        Me.cmdAceptarConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarConcepto.Appearance.Options.UseFont = True
        Me.cmdAceptarConcepto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarConcepto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarConcepto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarConcepto.Location = New System.Drawing.Point(877, 136)
        Me.cmdAceptarConcepto.Name = "cmdAceptarConcepto"
        Me.cmdAceptarConcepto.Size = New System.Drawing.Size(25, 23)
        Me.cmdAceptarConcepto.TabIndex = 1378
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(753, 18)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl40.TabIndex = 961
        Me.LabelControl40.Text = "Nº Documento"
        '
        'LabelControl42
        '
        Me.LabelControl42.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Appearance.Options.UseTextOptions = True
        Me.LabelControl42.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl42.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl42.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl42.Location = New System.Drawing.Point(700, 61)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl42.TabIndex = 970
        Me.LabelControl42.Text = "Serie"
        '
        'cmdAcepGasto
        '
        Me.cmdAcepGasto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAcepGasto.Appearance.Options.UseFont = True
        Me.cmdAcepGasto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAcepGasto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAcepGasto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAcepGasto.Location = New System.Drawing.Point(877, 79)
        Me.cmdAcepGasto.Name = "cmdAcepGasto"
        Me.cmdAcepGasto.Size = New System.Drawing.Size(25, 23)
        Me.cmdAcepGasto.TabIndex = 6
        '
        'LabelControl41
        '
        Me.LabelControl41.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Appearance.Options.UseTextOptions = True
        Me.LabelControl41.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl41.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl41.Location = New System.Drawing.Point(24, 61)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl41.TabIndex = 965
        Me.LabelControl41.Text = "Concepto"
        '
        'LabelControl43
        '
        Me.LabelControl43.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Appearance.Options.UseTextOptions = True
        Me.LabelControl43.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl43.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl43.Location = New System.Drawing.Point(557, 61)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(70, 15)
        Me.LabelControl43.TabIndex = 969
        Me.LabelControl43.Text = "Forma Cobro"
        '
        'cmdCancelGasto
        '
        Me.cmdCancelGasto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelGasto.Appearance.Options.UseFont = True
        Me.cmdCancelGasto.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelGasto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelGasto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelGasto.Location = New System.Drawing.Point(908, 79)
        Me.cmdCancelGasto.Name = "cmdCancelGasto"
        Me.cmdCancelGasto.Size = New System.Drawing.Size(25, 23)
        Me.cmdCancelGasto.TabIndex = 7
        '
        'txtConceptoPre
        '
        Me.txtConceptoPre.Location = New System.Drawing.Point(24, 136)
        Me.txtConceptoPre.Name = "txtConceptoPre"
        Me.txtConceptoPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConceptoPre.Properties.Appearance.Options.UseFont = True
        Me.txtConceptoPre.Properties.AutoHeight = False
        Me.txtConceptoPre.Size = New System.Drawing.Size(834, 23)
        Me.txtConceptoPre.TabIndex = 976
        '
        'txtDescriCtaGastos
        '
        Me.txtDescriCtaGastos.Enabled = False
        Me.txtDescriCtaGastos.Location = New System.Drawing.Point(175, 35)
        Me.txtDescriCtaGastos.Name = "txtDescriCtaGastos"
        Me.txtDescriCtaGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriCtaGastos.Properties.Appearance.Options.UseFont = True
        Me.txtDescriCtaGastos.Properties.AutoHeight = False
        Me.txtDescriCtaGastos.Size = New System.Drawing.Size(574, 23)
        Me.txtDescriCtaGastos.TabIndex = 960
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(173, 17)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl39.TabIndex = 959
        Me.LabelControl39.Text = "Título"
        '
        'slueCtaGastos
        '
        Me.slueCtaGastos.EditValue = ""
        Me.slueCtaGastos.Location = New System.Drawing.Point(24, 35)
        Me.slueCtaGastos.Name = "slueCtaGastos"
        Me.slueCtaGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCtaGastos.Properties.Appearance.Options.UseFont = True
        Me.slueCtaGastos.Properties.AutoHeight = False
        Me.slueCtaGastos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCtaGastos.Properties.NullText = ""
        Me.slueCtaGastos.Properties.PopupView = Me.slueCtaGastosView
        Me.slueCtaGastos.Size = New System.Drawing.Size(145, 23)
        Me.slueCtaGastos.TabIndex = 16
        Me.slueCtaGastos.Tag = ""
        '
        'slueCtaGastosView
        '
        Me.slueCtaGastosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCtaGastosView.Name = "slueCtaGastosView"
        Me.slueCtaGastosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCtaGastosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCtaGastosView.OptionsView.ShowGroupPanel = False
        '
        'slueSerieES
        '
        Me.slueSerieES.EditValue = ""
        Me.slueSerieES.Location = New System.Drawing.Point(702, 79)
        Me.slueSerieES.Name = "slueSerieES"
        Me.slueSerieES.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieES.Properties.Appearance.Options.UseFont = True
        Me.slueSerieES.Properties.AutoHeight = False
        Me.slueSerieES.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieES.Properties.NullText = ""
        Me.slueSerieES.Properties.PopupView = Me.slueViewSerieES
        Me.slueSerieES.Size = New System.Drawing.Size(44, 23)
        Me.slueSerieES.TabIndex = 4
        Me.slueSerieES.Tag = ""
        '
        'slueViewSerieES
        '
        Me.slueViewSerieES.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieES.Name = "slueViewSerieES"
        Me.slueViewSerieES.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieES.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieES.OptionsView.ShowGroupPanel = False
        '
        'txtConcepGasto
        '
        Me.txtConcepGasto.Location = New System.Drawing.Point(24, 79)
        Me.txtConcepGasto.Name = "txtConcepGasto"
        Me.txtConcepGasto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepGasto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepGasto.Properties.AutoHeight = False
        Me.txtConcepGasto.Size = New System.Drawing.Size(529, 23)
        Me.txtConcepGasto.TabIndex = 2
        '
        'chkBloquear
        '
        Me.chkBloquear.Location = New System.Drawing.Point(11, 388)
        Me.chkBloquear.Name = "chkBloquear"
        Me.chkBloquear.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkBloquear.Properties.Appearance.Options.UseFont = True
        Me.chkBloquear.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloquear.Properties.Caption = "Bloquear Caja"
        Me.chkBloquear.Size = New System.Drawing.Size(148, 20)
        Me.chkBloquear.TabIndex = 1029
        '
        'txtEfeC
        '
        Me.txtEfeC.EditValue = CType(0, Short)
        Me.txtEfeC.Location = New System.Drawing.Point(97, 27)
        Me.txtEfeC.Name = "txtEfeC"
        Me.txtEfeC.Properties.AccessibleName = "Importe"
        Me.txtEfeC.Properties.AutoHeight = False
        Me.txtEfeC.Size = New System.Drawing.Size(71, 20)
        Me.txtEfeC.TabIndex = 1008
        '
        'LabelControl73
        '
        Me.LabelControl73.Location = New System.Drawing.Point(14, 31)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl73.TabIndex = 999
        Me.LabelControl73.Text = "Efectivos:"
        '
        'LabelControl70
        '
        Me.LabelControl70.Location = New System.Drawing.Point(128, 12)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl70.TabIndex = 996
        Me.LabelControl70.Text = "Cobros"
        '
        'LabelControl74
        '
        Me.LabelControl74.Location = New System.Drawing.Point(14, 53)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl74.TabIndex = 1000
        Me.LabelControl74.Text = "Tarjetas:"
        '
        'txtSaldo
        '
        Me.txtSaldo.EditValue = CType(0, Short)
        Me.txtSaldo.Location = New System.Drawing.Point(97, 365)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.Properties.AccessibleName = "Importe"
        Me.txtSaldo.Properties.AutoHeight = False
        Me.txtSaldo.Size = New System.Drawing.Size(71, 20)
        Me.txtSaldo.TabIndex = 1022
        '
        'txtEfeP
        '
        Me.txtEfeP.EditValue = CType(0, Short)
        Me.txtEfeP.Location = New System.Drawing.Point(97, 152)
        Me.txtEfeP.Name = "txtEfeP"
        Me.txtEfeP.Properties.AccessibleName = "Importe"
        Me.txtEfeP.Properties.AutoHeight = False
        Me.txtEfeP.Size = New System.Drawing.Size(71, 20)
        Me.txtEfeP.TabIndex = 1009
        '
        'txtEfeT
        '
        Me.txtEfeT.EditValue = CType(0, Short)
        Me.txtEfeT.Location = New System.Drawing.Point(97, 277)
        Me.txtEfeT.Name = "txtEfeT"
        Me.txtEfeT.Properties.AccessibleName = "Importe"
        Me.txtEfeT.Properties.AutoHeight = False
        Me.txtEfeT.Size = New System.Drawing.Size(71, 20)
        Me.txtEfeT.TabIndex = 1010
        '
        'txtPagT
        '
        Me.txtPagT.EditValue = CType(0, Short)
        Me.txtPagT.Location = New System.Drawing.Point(97, 343)
        Me.txtPagT.Name = "txtPagT"
        Me.txtPagT.Properties.AccessibleName = "Importe"
        Me.txtPagT.Properties.AutoHeight = False
        Me.txtPagT.Size = New System.Drawing.Size(71, 20)
        Me.txtPagT.TabIndex = 1019
        '
        'LabelControl71
        '
        Me.LabelControl71.Location = New System.Drawing.Point(133, 137)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl71.TabIndex = 997
        Me.LabelControl71.Text = "Pagos"
        '
        'txtTarT
        '
        Me.txtTarT.EditValue = CType(0, Short)
        Me.txtTarT.Location = New System.Drawing.Point(97, 299)
        Me.txtTarT.Name = "txtTarT"
        Me.txtTarT.Properties.AccessibleName = "Importe"
        Me.txtTarT.Properties.AutoHeight = False
        Me.txtTarT.Size = New System.Drawing.Size(71, 20)
        Me.txtTarT.TabIndex = 1013
        '
        'txtTotalP
        '
        Me.txtTotalP.EditValue = CType(0, Short)
        Me.txtTotalP.Location = New System.Drawing.Point(97, 240)
        Me.txtTotalP.Name = "txtTotalP"
        Me.txtTotalP.Properties.AccessibleName = "Importe"
        Me.txtTotalP.Properties.AutoHeight = False
        Me.txtTotalP.Size = New System.Drawing.Size(71, 20)
        Me.txtTotalP.TabIndex = 1021
        '
        'txtTalT
        '
        Me.txtTalT.EditValue = CType(0, Short)
        Me.txtTalT.Location = New System.Drawing.Point(97, 321)
        Me.txtTalT.Name = "txtTalT"
        Me.txtTalT.Properties.AccessibleName = "Importe"
        Me.txtTalT.Properties.AutoHeight = False
        Me.txtTalT.Size = New System.Drawing.Size(71, 20)
        Me.txtTalT.TabIndex = 1016
        '
        'LabelControl75
        '
        Me.LabelControl75.Location = New System.Drawing.Point(14, 75)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl75.TabIndex = 1001
        Me.LabelControl75.Text = "Talones:"
        '
        'LabelControl72
        '
        Me.LabelControl72.Location = New System.Drawing.Point(136, 262)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl72.TabIndex = 998
        Me.LabelControl72.Text = "Saldo"
        '
        'LabelControl76
        '
        Me.LabelControl76.Location = New System.Drawing.Point(14, 97)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl76.TabIndex = 1002
        Me.LabelControl76.Text = "Pagarés:"
        '
        'txtTarP
        '
        Me.txtTarP.EditValue = CType(0, Short)
        Me.txtTarP.Location = New System.Drawing.Point(97, 174)
        Me.txtTarP.Name = "txtTarP"
        Me.txtTarP.Properties.AccessibleName = "Importe"
        Me.txtTarP.Properties.AutoHeight = False
        Me.txtTarP.Size = New System.Drawing.Size(71, 20)
        Me.txtTarP.TabIndex = 1012
        '
        'txtTotalC
        '
        Me.txtTotalC.EditValue = CType(0, Short)
        Me.txtTotalC.Location = New System.Drawing.Point(97, 115)
        Me.txtTotalC.Name = "txtTotalC"
        Me.txtTotalC.Properties.AccessibleName = "Importe"
        Me.txtTotalC.Properties.AutoHeight = False
        Me.txtTotalC.Size = New System.Drawing.Size(71, 20)
        Me.txtTotalC.TabIndex = 1020
        '
        'txtPagP
        '
        Me.txtPagP.EditValue = CType(0, Short)
        Me.txtPagP.Location = New System.Drawing.Point(97, 218)
        Me.txtPagP.Name = "txtPagP"
        Me.txtPagP.Properties.AccessibleName = "Importe"
        Me.txtPagP.Properties.AutoHeight = False
        Me.txtPagP.Size = New System.Drawing.Size(71, 20)
        Me.txtPagP.TabIndex = 1018
        '
        'txtTarC
        '
        Me.txtTarC.EditValue = CType(0, Short)
        Me.txtTarC.Location = New System.Drawing.Point(97, 49)
        Me.txtTarC.Name = "txtTarC"
        Me.txtTarC.Properties.AccessibleName = "Importe"
        Me.txtTarC.Properties.AutoHeight = False
        Me.txtTarC.Size = New System.Drawing.Size(71, 20)
        Me.txtTarC.TabIndex = 1011
        '
        'txtTalP
        '
        Me.txtTalP.EditValue = CType(0, Short)
        Me.txtTalP.Location = New System.Drawing.Point(97, 196)
        Me.txtTalP.Name = "txtTalP"
        Me.txtTalP.Properties.AccessibleName = "Importe"
        Me.txtTalP.Properties.AutoHeight = False
        Me.txtTalP.Size = New System.Drawing.Size(71, 20)
        Me.txtTalP.TabIndex = 1015
        '
        'LabelControl77
        '
        Me.LabelControl77.Location = New System.Drawing.Point(14, 119)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl77.TabIndex = 1003
        Me.LabelControl77.Text = "Total:"
        '
        'txtPagC
        '
        Me.txtPagC.EditValue = CType(0, Short)
        Me.txtPagC.Location = New System.Drawing.Point(97, 93)
        Me.txtPagC.Name = "txtPagC"
        Me.txtPagC.Properties.AccessibleName = "Importe"
        Me.txtPagC.Properties.AutoHeight = False
        Me.txtPagC.Size = New System.Drawing.Size(71, 20)
        Me.txtPagC.TabIndex = 1017

    End Sub

End Class
