Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim QrCodeGenerator4 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.txtMargenTarifa3.Properties.NullText = "0"
        Me.txtMargenTarifa3.Size = New System.Drawing.Size(82, 23)
        Me.txtMargenTarifa3.TabIndex = 25
        Me.txtMargenTarifa3.Tag = "numMargenTarifa3"
        Me.txtMargenTarifa3.ToolTipTitle = "% Beneficio Tarifa 3"
        Me.txtMargenTarifa4.EditValue = ""
        Me.txtMargenTarifa4.EnterMoveNextControl = True
        Me.txtMargenTarifa4.Location = New System.Drawing.Point(234, 250)
        Me.txtMargenTarifa4.Name = "txtMargenTarifa4"
        Me.txtMargenTarifa4.Properties.AccessibleName = "Porcentaje"
        Me.txtMargenTarifa4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargenTarifa4.Properties.Appearance.Options.UseFont = True
        Me.txtMargenTarifa4.Properties.AutoHeight = False
        Me.txtMargenTarifa4.Properties.NullText = "0"
        Me.txtMargenTarifa4.Size = New System.Drawing.Size(82, 23)
        Me.txtMargenTarifa4.TabIndex = 29
        Me.txtMargenTarifa4.Tag = "numMargenTarifa4"
        Me.txtMargenTarifa4.ToolTipTitle = "% Beneficio Tarifa 4"
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(17, 26)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Size = New System.Drawing.Size(129, 23)
        Me.txtReferencia.TabIndex = 0
        Me.txtReferencia.Tag = "strReferencia"
        Me.picImagenZoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImagenZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImagenZoom.Location = New System.Drawing.Point(0, 0)
        Me.picImagenZoom.Name = "picImagenZoom"
        Me.picImagenZoom.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.picImagenZoom.Properties.ShowScrollBars = True
        Me.picImagenZoom.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImagenZoom.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.MouseWheel
        Me.picImagenZoom.Size = New System.Drawing.Size(1781, 805)
        Me.picImagenZoom.TabIndex = 1651
        Me.picImagenZoom.Tag = ""
        Me.txtRutaImagen.EditValue = ""
        Me.txtRutaImagen.EnterMoveNextControl = True
        Me.txtRutaImagen.Location = New System.Drawing.Point(12, 487)
        Me.txtRutaImagen.Name = "txtRutaImagen"
        Me.txtRutaImagen.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRutaImagen.Properties.Appearance.Options.UseBorderColor = True
        Me.txtRutaImagen.Size = New System.Drawing.Size(75, 22)
        Me.txtRutaImagen.TabIndex = 916
        Me.txtRutaImagen.Tag = "strRutaImagen"
        Me.txtRutaImagen.ToolTipTitle = "Ruta Imagen"
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage2)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage3)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage4)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage1)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage6)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage5)
        Me.NavigationUtilidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationUtilidades.Location = New System.Drawing.Point(156, 124)
        Me.NavigationUtilidades.Name = "NavigationUtilidades"
        Me.NavigationUtilidades.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage2, Me.NavigationPage3, Me.NavigationPage1, Me.NavigationPage4, Me.NavigationPage6, Me.NavigationPage5})
        Me.NavigationUtilidades.SelectedPage = Me.NavigationPage6
        Me.NavigationUtilidades.Size = New System.Drawing.Size(1781, 805)
        Me.NavigationUtilidades.TabIndex = 1632
        Me.NavigationUtilidades.Text = "NavigationFrame1"
        Me.NavigationUtilidades.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationUtilidades.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationUtilidades.TransitionType = DevExpress.Utils.Animation.Transitions.Shape
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.CtlMovimientos1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1781, 805)
        Me.CtlMovimientos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMovimientos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMovimientos1.Name = "CtlMovimientos1"
        Me.CtlMovimientos1.Size = New System.Drawing.Size(1781, 805)
        Me.CtlMovimientos1.TabIndex = 0
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.picImagenZoom)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1781, 805)
        Me.NavigationPage4.Caption = "NavigationPage4"
        Me.NavigationPage4.Controls.Add(Me.CtlRentabilidad1)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1781, 805)
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1781, 805)
        Me.CtlRentabilidad1.TabIndex = 0
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1781, 805)
        Me.NavigationPage6.Caption = "NavigationPage6"
        Me.NavigationPage6.Controls.Add(Me.PanelControl7)
        Me.NavigationPage6.Controls.Add(Me.PanelControl9)
        Me.NavigationPage6.Controls.Add(Me.PanelControl5)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(1781, 805)
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.Controls.Add(Me.TabPane)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 465)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1781, 340)
        Me.PanelControl7.TabIndex = 1655
        Me.TabPane.Controls.Add(Me.TabNavigationInfo)
        Me.TabPane.Controls.Add(Me.TabNavigationImagenes)
        Me.TabPane.Controls.Add(Me.TabNavigationGD)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(2, 2)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationInfo, Me.TabNavigationImagenes, Me.TabNavigationGD})
        Me.TabPane.RegularSize = New System.Drawing.Size(1777, 336)
        Me.TabPane.SelectedPage = Me.TabNavigationInfo
        Me.TabPane.Size = New System.Drawing.Size(1777, 336)
        Me.TabPane.TabIndex = 1611
        Me.TabPane.Text = "TabPane2"
        Me.TabNavigationInfo.Caption = "Información"
        Me.TabNavigationInfo.Controls.Add(Me.memNotas)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl58)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl57)
        Me.TabNavigationInfo.Controls.Add(Me.memCT)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl55)
        Me.TabNavigationInfo.Controls.Add(Me.memInfoInteres)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl41)
        Me.TabNavigationInfo.Controls.Add(Me.memEspecificaciones)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl35)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl33)
        Me.TabNavigationInfo.Controls.Add(Me.LabelControl18)
        Me.TabNavigationInfo.ImageOptions.Image = CType(resources.GetObject("TabNavigationInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.TabNavigationInfo.Name = "TabNavigationInfo"
        Me.TabNavigationInfo.Size = New System.Drawing.Size(1777, 301)
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl58.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl58.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl58.Location = New System.Drawing.Point(1769, 8)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(8, 285)
        Me.LabelControl58.TabIndex = 1820
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl57.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl57.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl57.Location = New System.Drawing.Point(1179, 8)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(8, 285)
        Me.LabelControl57.TabIndex = 1819
        Me.LabelControl55.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl55.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl55.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl55.Location = New System.Drawing.Point(786, 8)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(8, 285)
        Me.LabelControl55.TabIndex = 1818
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl41.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl41.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl41.Location = New System.Drawing.Point(393, 8)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(8, 285)
        Me.LabelControl41.TabIndex = 1817
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl35.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl35.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl35.Location = New System.Drawing.Point(8, 293)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(1769, 8)
        Me.LabelControl35.TabIndex = 1816
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl33.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl33.Location = New System.Drawing.Point(8, 0)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(1769, 8)
        Me.LabelControl33.TabIndex = 1815
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl18.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(8, 301)
        Me.LabelControl18.TabIndex = 1814
        Me.TabNavigationImagenes.Caption = "Imagenes"
        Me.TabNavigationImagenes.Controls.Add(Me.CtlGaleriaImagenes1)
        Me.TabNavigationImagenes.ImageOptions.Image = CType(resources.GetObject("TabNavigationImagenes.ImageOptions.Image"), System.Drawing.Image)
        Me.TabNavigationImagenes.Name = "TabNavigationImagenes"
        Me.TabNavigationImagenes.Size = New System.Drawing.Size(1758, 301)
        Me.CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        Me.CtlGaleriaImagenes1.Size = New System.Drawing.Size(1758, 301)
        Me.CtlGaleriaImagenes1.TabIndex = 1653
        Me.TabNavigationGD.Caption = "Google Drive"
        Me.TabNavigationGD.Controls.Add(Me.CtlGoogleDrive1)
        Me.TabNavigationGD.Controls.Add(Me.BarCodeControl1)
        Me.TabNavigationGD.ImageOptions.Image = CType(resources.GetObject("TabNavigationGD.ImageOptions.Image"), System.Drawing.Image)
        Me.TabNavigationGD.Name = "TabNavigationGD"
        Me.TabNavigationGD.Size = New System.Drawing.Size(1758, 301)
        Me.CtlGoogleDrive1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlGoogleDrive1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGoogleDrive1.Name = "CtlGoogleDrive1"
        Me.CtlGoogleDrive1.Size = New System.Drawing.Size(625, 301)
        Me.CtlGoogleDrive1.TabIndex = 0
        Me.BarCodeControl1.AutoModule = True
        Me.BarCodeControl1.Location = New System.Drawing.Point(762, 59)
        Me.BarCodeControl1.Name = "BarCodeControl1"
        Me.BarCodeControl1.Padding = New System.Windows.Forms.Padding(10, 2, 10, 0)
        Me.BarCodeControl1.Size = New System.Drawing.Size(791, 167)
        QrCodeGenerator4.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QrCodeGenerator4.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version1
        Me.BarCodeControl1.Symbology = QrCodeGenerator4
        Me.BarCodeControl1.TabIndex = 1661
        Me.BarCodeControl1.Tag = "qrGoogleDrive"
        Me.PanelControl9.Controls.Add(Me.chkCompraVenta)
        Me.PanelControl9.Controls.Add(Me.chkIncluirTodosPreLote)
        Me.PanelControl9.Controls.Add(Me.slueLotes)
        Me.PanelControl9.Controls.Add(Me.txtMinimoVenta)
        Me.PanelControl9.Controls.Add(Me.chkIncluirPreArtiLote)
        Me.PanelControl9.Controls.Add(Me.LabelControl15)
        Me.PanelControl9.Controls.Add(Me.chkIncluirPreLote)
        Me.PanelControl9.Controls.Add(Me.LabelControl23)
        Me.PanelControl9.Controls.Add(Me.chkNoPasarOrdenCarga)
        Me.PanelControl9.Controls.Add(Me.chkPack)
        Me.PanelControl9.Controls.Add(Me.chkNoDispo)
        Me.PanelControl9.Controls.Add(Me.chkConsumibles)
        Me.PanelControl9.Controls.Add(Me.chkSubAlquiler)
        Me.PanelControl9.Controls.Add(Me.cmdLote)
        Me.PanelControl9.Controls.Add(Me.chkRevision)
        Me.PanelControl9.Controls.Add(Me.chkLote)
        Me.PanelControl9.Controls.Add(Me.memCodigoQR)
        Me.PanelControl9.Controls.Add(Me.LabelControl47)
        Me.PanelControl9.Controls.Add(Me.txtProfundoVol)
        Me.PanelControl9.Controls.Add(Me.txtVolumen)
        Me.PanelControl9.Controls.Add(Me.txtModelo)
        Me.PanelControl9.Controls.Add(Me.txtAnchoVol)
        Me.PanelControl9.Controls.Add(Me.LabelControl39)
        Me.PanelControl9.Controls.Add(Me.LabelControl14)
        Me.PanelControl9.Controls.Add(Me.chkCoefUno)
        Me.PanelControl9.Controls.Add(Me.txtBultosPalets)
        Me.PanelControl9.Controls.Add(Me.txtMarca)
        Me.PanelControl9.Controls.Add(Me.chkNoAplicarCoef)
        Me.PanelControl9.Controls.Add(Me.chkGenerico)
        Me.PanelControl9.Controls.Add(Me.LabelControl63)
        Me.PanelControl9.Controls.Add(Me.txtAltoVol)
        Me.PanelControl9.Controls.Add(Me.txtPeso)
        Me.PanelControl9.Controls.Add(Me.chkInactivo)
        Me.PanelControl9.Controls.Add(Me.chkObsoleto)
        Me.PanelControl9.Controls.Add(Me.LabelControl22)
        Me.PanelControl9.Controls.Add(Me.chkSinDto)
        Me.PanelControl9.Controls.Add(Me.txtVatios)
        Me.PanelControl9.Controls.Add(Me.chkConfirCantLaser)
        Me.PanelControl9.Controls.Add(Me.bccQR)
        Me.PanelControl9.Controls.Add(Me.LabelControl17)
        Me.PanelControl9.Controls.Add(Me.LabelControl30)
        Me.PanelControl9.Controls.Add(Me.LabelControl46)
        Me.PanelControl9.Controls.Add(Me.LabelControl28)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 281)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1781, 184)
        Me.PanelControl9.TabIndex = 1658
        Me.chkCompraVenta.EnterMoveNextControl = True
        Me.chkCompraVenta.Location = New System.Drawing.Point(766, 86)
        Me.chkCompraVenta.Name = "chkCompraVenta"
        Me.chkCompraVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompraVenta.Properties.Appearance.Options.UseFont = True
        Me.chkCompraVenta.Properties.AutoHeight = False
        Me.chkCompraVenta.Properties.Caption = "Artículo Compra / Venta"
        Me.chkCompraVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCompraVenta.Size = New System.Drawing.Size(155, 23)
        Me.chkCompraVenta.TabIndex = 2286
        Me.chkCompraVenta.Tag = "bolCompraVenta"
        Me.chkCompraVenta.ToolTipTitle = "Artículo Compra / Venta"
        Me.chkIncluirTodosPreLote.EnterMoveNextControl = True
        Me.chkIncluirTodosPreLote.Location = New System.Drawing.Point(1449, 118)
        Me.chkIncluirTodosPreLote.Name = "chkIncluirTodosPreLote"
        Me.chkIncluirTodosPreLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirTodosPreLote.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirTodosPreLote.Properties.AutoHeight = False
        Me.chkIncluirTodosPreLote.Properties.Caption = "Incluir Precio Articulos y Lote"
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirTodosPreLote.Size = New System.Drawing.Size(205, 23)
        Me.chkIncluirTodosPreLote.TabIndex = 1637
        Me.chkIncluirTodosPreLote.Tag = "bIncluirTodosPreLote"
        Me.chkIncluirTodosPreLote.ToolTipTitle = "Precio Articulos y Lote"
        Me.chkIncluirTodosPreLote.Visible = False
        Me.slueLotes.EditValue = ""
        Me.slueLotes.EnterMoveNextControl = True
        Me.slueLotes.Location = New System.Drawing.Point(1449, 40)
        Me.slueLotes.Name = "slueLotes"
        Me.slueLotes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueLotes.Properties.Appearance.Options.UseFont = True
        Me.slueLotes.Properties.AutoHeight = False
        Me.slueLotes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueLotes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueLotes.Properties.NullText = ""
        Me.slueLotes.Properties.PopupView = Me.slueLotesView
        Me.slueLotes.Size = New System.Drawing.Size(267, 23)
        Me.slueLotes.TabIndex = 1403
        Me.slueLotes.Tag = ""
        Me.slueLotes.Visible = False
        Me.slueLotesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueLotesView.Name = "slueLotesView"
        Me.slueLotesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueLotesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueLotesView.OptionsView.ShowGroupPanel = False
        Me.txtMinimoVenta.EditValue = ""
        Me.txtMinimoVenta.EnterMoveNextControl = True
        Me.txtMinimoVenta.Location = New System.Drawing.Point(1288, 40)
        Me.txtMinimoVenta.Name = "txtMinimoVenta"
        Me.txtMinimoVenta.Properties.AccessibleName = "Entero"
        Me.txtMinimoVenta.Properties.AutoHeight = False
        Me.txtMinimoVenta.Size = New System.Drawing.Size(68, 23)
        Me.txtMinimoVenta.TabIndex = 37
        Me.txtMinimoVenta.Tag = "numMinimoVenta"
        Me.txtMinimoVenta.ToolTipTitle = "Cantidad Mínima de Venta"
        Me.chkIncluirPreArtiLote.EnterMoveNextControl = True
        Me.chkIncluirPreArtiLote.Location = New System.Drawing.Point(1449, 93)
        Me.chkIncluirPreArtiLote.Name = "chkIncluirPreArtiLote"
        Me.chkIncluirPreArtiLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirPreArtiLote.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirPreArtiLote.Properties.AutoHeight = False
        Me.chkIncluirPreArtiLote.Properties.Caption = "Incluir Precio Articulos"
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirPreArtiLote.Size = New System.Drawing.Size(170, 23)
        Me.chkIncluirPreArtiLote.TabIndex = 1636
        Me.chkIncluirPreArtiLote.Tag = "bIncluirPreArtiLote"
        Me.chkIncluirPreArtiLote.ToolTipTitle = "Precio Articulos"
        Me.chkIncluirPreArtiLote.Visible = False
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl15.LineVisible = True
        Me.LabelControl15.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(1777, 6)
        Me.LabelControl15.TabIndex = 2284
        Me.chkIncluirPreLote.EnterMoveNextControl = True
        Me.chkIncluirPreLote.Location = New System.Drawing.Point(1449, 68)
        Me.chkIncluirPreLote.Name = "chkIncluirPreLote"
        Me.chkIncluirPreLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirPreLote.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirPreLote.Properties.AutoHeight = False
        Me.chkIncluirPreLote.Properties.Caption = "Incluir Precio Lote"
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirPreLote.Size = New System.Drawing.Size(170, 23)
        Me.chkIncluirPreLote.TabIndex = 58
        Me.chkIncluirPreLote.Tag = "bIncluirPreLote"
        Me.chkIncluirPreLote.ToolTipTitle = "Precio Lote"
        Me.chkIncluirPreLote.Visible = False
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Location = New System.Drawing.Point(1288, 15)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl23.TabIndex = 1634
        Me.LabelControl23.Text = "Cant. Mínima Alq."
        Me.chkNoPasarOrdenCarga.EnterMoveNextControl = True
        Me.chkNoPasarOrdenCarga.Location = New System.Drawing.Point(293, 40)
        Me.chkNoPasarOrdenCarga.Name = "chkNoPasarOrdenCarga"
        Me.chkNoPasarOrdenCarga.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoPasarOrdenCarga.Properties.Appearance.Options.UseFont = True
        Me.chkNoPasarOrdenCarga.Properties.AutoHeight = False
        Me.chkNoPasarOrdenCarga.Properties.Caption = "No Pasar a Orden de Carga"
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoPasarOrdenCarga.Size = New System.Drawing.Size(174, 23)
        Me.chkNoPasarOrdenCarga.TabIndex = 1725
        Me.chkNoPasarOrdenCarga.Tag = "bolNoPasarOrdenCarga"
        Me.chkNoPasarOrdenCarga.ToolTipTitle = "No Pasar a Orden de Carga"
        Me.chkPack.EnterMoveNextControl = True
        Me.chkPack.Location = New System.Drawing.Point(1510, 14)
        Me.chkPack.Name = "chkPack"
        Me.chkPack.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPack.Properties.Appearance.Options.UseFont = True
        Me.chkPack.Properties.AutoHeight = False
        Me.chkPack.Properties.Caption = "Pack"
        Me.chkPack.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkPack.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPack.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPack.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPack.Size = New System.Drawing.Size(54, 24)
        Me.chkPack.TabIndex = 1730
        Me.chkPack.Tag = "bolPack"
        Me.chkPack.ToolTipTitle = "Pack"
        Me.chkNoDispo.EnterMoveNextControl = True
        Me.chkNoDispo.Location = New System.Drawing.Point(293, 10)
        Me.chkNoDispo.Name = "chkNoDispo"
        Me.chkNoDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoDispo.Properties.Appearance.Options.UseFont = True
        Me.chkNoDispo.Properties.AutoHeight = False
        Me.chkNoDispo.Properties.Caption = "No Generar Disponibilidad ni O.C."
        Me.chkNoDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkNoDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoDispo.Size = New System.Drawing.Size(210, 23)
        Me.chkNoDispo.TabIndex = 1728
        Me.chkNoDispo.Tag = "bNoControlDispo"
        Me.chkNoDispo.ToolTip = "No Genera la Gisponibilidad del Artículo ni Grea Orden de Carga"
        Me.chkConsumibles.Enabled = False
        Me.chkConsumibles.EnterMoveNextControl = True
        Me.chkConsumibles.Location = New System.Drawing.Point(1006, 10)
        Me.chkConsumibles.Name = "chkConsumibles"
        Me.chkConsumibles.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConsumibles.Properties.Appearance.Options.UseFont = True
        Me.chkConsumibles.Properties.AutoHeight = False
        Me.chkConsumibles.Properties.Caption = "Consumibles (Descuenta Stock al Alquilar)"
        Me.chkConsumibles.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkConsumibles.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConsumibles.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConsumibles.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConsumibles.Size = New System.Drawing.Size(251, 23)
        Me.chkConsumibles.TabIndex = 1727
        Me.chkConsumibles.Tag = "bolConsumibles"
        Me.chkConsumibles.ToolTipTitle = "Descuenta Stock al Realizar el Alquiler"
        Me.chkSubAlquiler.EnterMoveNextControl = True
        Me.chkSubAlquiler.Location = New System.Drawing.Point(767, 40)
        Me.chkSubAlquiler.Name = "chkSubAlquiler"
        Me.chkSubAlquiler.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkSubAlquiler.Properties.AutoHeight = False
        Me.chkSubAlquiler.Properties.Caption = "Articulo para SubAlquilar al Proveedor"
        Me.chkSubAlquiler.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkSubAlquiler.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubAlquiler.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubAlquiler.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSubAlquiler.Size = New System.Drawing.Size(230, 23)
        Me.chkSubAlquiler.TabIndex = 1726
        Me.chkSubAlquiler.Tag = "bolSubAlquiler"
        Me.chkSubAlquiler.ToolTipTitle = "Articulo para SubAlquilar al Proveedor"
        Me.cmdLote.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLote.Appearance.Options.UseFont = True
        Me.cmdLote.Appearance.Options.UseTextOptions = True
        Me.cmdLote.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdLote.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdLote.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdLote.ImageOptions.Image = CType(resources.GetObject("cmdLote.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdLote.Location = New System.Drawing.Point(1571, 15)
        Me.cmdLote.Name = "cmdLote"
        Me.cmdLote.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdLote.Size = New System.Drawing.Size(112, 23)
        Me.cmdLote.TabIndex = 1724
        Me.cmdLote.Text = "Composición"
        Me.cmdLote.Visible = False
        Me.chkRevision.EnterMoveNextControl = True
        Me.chkRevision.Location = New System.Drawing.Point(767, 10)
        Me.chkRevision.Name = "chkRevision"
        Me.chkRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRevision.Properties.Appearance.Options.UseFont = True
        Me.chkRevision.Properties.AutoHeight = False
        Me.chkRevision.Properties.Caption = "Enviar a Revisión (Desde Devolución)"
        Me.chkRevision.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkRevision.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRevision.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRevision.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkRevision.Size = New System.Drawing.Size(228, 23)
        Me.chkRevision.TabIndex = 1725
        Me.chkRevision.Tag = "bolRevision"
        Me.chkRevision.ToolTipTitle = "Enviar a Revisión (Desde Devolución)"
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(1449, 14)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkLote.Size = New System.Drawing.Size(54, 24)
        Me.chkLote.TabIndex = 57
        Me.chkLote.Tag = "bolLote"
        Me.chkLote.ToolTipTitle = "Lote"
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl47.Location = New System.Drawing.Point(22, 122)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl47.TabIndex = 1398
        Me.LabelControl47.Text = "Modelo"
        Me.txtProfundoVol.EditValue = ""
        Me.txtProfundoVol.EnterMoveNextControl = True
        Me.txtProfundoVol.Location = New System.Drawing.Point(666, 118)
        Me.txtProfundoVol.Name = "txtProfundoVol"
        Me.txtProfundoVol.Properties.AccessibleName = "Cantidad"
        Me.txtProfundoVol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfundoVol.Properties.Appearance.Options.UseFont = True
        Me.txtProfundoVol.Properties.AutoHeight = False
        Me.txtProfundoVol.Properties.Mask.BeepOnError = True
        Me.txtProfundoVol.Properties.NullText = "0"
        Me.txtProfundoVol.Properties.ValidateOnEnterKey = True
        Me.txtProfundoVol.Size = New System.Drawing.Size(81, 23)
        Me.txtProfundoVol.TabIndex = 40
        Me.txtProfundoVol.Tag = "numProfundo"
        Me.txtProfundoVol.ToolTipTitle = "Profundo"
        Me.txtVolumen.EditValue = ""
        Me.txtVolumen.EnterMoveNextControl = True
        Me.txtVolumen.Location = New System.Drawing.Point(879, 118)
        Me.txtVolumen.Name = "txtVolumen"
        Me.txtVolumen.Properties.AccessibleName = "Cantidad"
        Me.txtVolumen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumen.Properties.Appearance.Options.UseFont = True
        Me.txtVolumen.Properties.AutoHeight = False
        Me.txtVolumen.Properties.Mask.BeepOnError = True
        Me.txtVolumen.Properties.NullText = "0"
        Me.txtVolumen.Properties.ValidateOnEnterKey = True
        Me.txtVolumen.Size = New System.Drawing.Size(81, 23)
        Me.txtVolumen.TabIndex = 41
        Me.txtVolumen.Tag = "numVolumen"
        Me.txtVolumen.ToolTipTitle = "Volumen"
        Me.txtModelo.EditValue = ""
        Me.txtModelo.EnterMoveNextControl = True
        Me.txtModelo.Location = New System.Drawing.Point(82, 118)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelo.Properties.Appearance.Options.UseFont = True
        Me.txtModelo.Properties.AutoHeight = False
        Me.txtModelo.Size = New System.Drawing.Size(123, 23)
        Me.txtModelo.TabIndex = 56
        Me.txtModelo.Tag = "strModelo"
        Me.txtModelo.ToolTipTitle = "Modelo"
        Me.txtAnchoVol.EditValue = ""
        Me.txtAnchoVol.EnterMoveNextControl = True
        Me.txtAnchoVol.Location = New System.Drawing.Point(471, 118)
        Me.txtAnchoVol.Name = "txtAnchoVol"
        Me.txtAnchoVol.Properties.AccessibleName = "Cantidad"
        Me.txtAnchoVol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnchoVol.Properties.Appearance.Options.UseFont = True
        Me.txtAnchoVol.Properties.AutoHeight = False
        Me.txtAnchoVol.Properties.Mask.BeepOnError = True
        Me.txtAnchoVol.Properties.NullText = "0"
        Me.txtAnchoVol.Properties.ValidateOnEnterKey = True
        Me.txtAnchoVol.Size = New System.Drawing.Size(81, 23)
        Me.txtAnchoVol.TabIndex = 39
        Me.txtAnchoVol.Tag = "numAnchura"
        Me.txtAnchoVol.ToolTipTitle = "Ancho"
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl39.Location = New System.Drawing.Point(22, 91)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl39.TabIndex = 1397
        Me.LabelControl39.Text = "Marca"
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
    End Sub
End Class
