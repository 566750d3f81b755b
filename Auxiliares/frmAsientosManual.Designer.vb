<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsientosManual
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAsientosManual))
        Me.grdAsientos = New DevExpress.XtraGrid.GridControl()
        Me.grdAsientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAsientosViewBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImpHaber = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpDebe = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.txtConcepto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumAsiento = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFecFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbIntroAsiento = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbMovimientos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdValidar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.slueCuenta = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCuentaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdAsientosPas = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdAsientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpHaber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpDebe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumAsiento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.slueCuenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCuentaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.grdAsientosPas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdAsientos
        '
        Me.grdAsientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAsientos.Location = New System.Drawing.Point(0, 141)
        Me.grdAsientos.MainView = Me.grdAsientosView
        Me.grdAsientos.Name = "grdAsientos"
        Me.grdAsientos.Size = New System.Drawing.Size(1827, 779)
        Me.grdAsientos.TabIndex = 106
        Me.grdAsientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAsientosView})
        '
        'grdAsientosView
        '
        Me.grdAsientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAsientosViewBand})
        Me.grdAsientosView.GridControl = Me.grdAsientos
        Me.grdAsientosView.Name = "grdAsientosView"
        Me.grdAsientosView.OptionsView.ShowGroupPanel = False
        '
        'grdAsientosViewBand
        '
        Me.grdAsientosViewBand.Name = "grdAsientosViewBand"
        Me.grdAsientosViewBand.VisibleIndex = 0
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(1215, 105)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelar.TabIndex = 105
        '
        'cmdAceptar
        '
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(1187, 105)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(22, 23)
        Me.cmdAceptar.TabIndex = 104
        '
        'txtImpHaber
        '
        Me.txtImpHaber.EnterMoveNextControl = True
        Me.txtImpHaber.Location = New System.Drawing.Point(1079, 105)
        Me.txtImpHaber.Name = "txtImpHaber"
        Me.txtImpHaber.Properties.AccessibleName = "Importe"
        Me.txtImpHaber.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpHaber.Properties.Appearance.Options.UseFont = True
        Me.txtImpHaber.Properties.AutoHeight = False
        Me.txtImpHaber.Size = New System.Drawing.Size(78, 23)
        Me.txtImpHaber.TabIndex = 103
        '
        'txtImpDebe
        '
        Me.txtImpDebe.EnterMoveNextControl = True
        Me.txtImpDebe.Location = New System.Drawing.Point(995, 105)
        Me.txtImpDebe.Name = "txtImpDebe"
        Me.txtImpDebe.Properties.AccessibleName = "Importe"
        Me.txtImpDebe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpDebe.Properties.Appearance.Options.UseFont = True
        Me.txtImpDebe.Properties.AutoHeight = False
        Me.txtImpDebe.Size = New System.Drawing.Size(78, 23)
        Me.txtImpDebe.TabIndex = 102
        '
        'txtTitulo
        '
        Me.txtTitulo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.txtTitulo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.txtTitulo.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.txtTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtTitulo.Location = New System.Drawing.Point(236, 85)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(753, 18)
        Me.txtTitulo.TabIndex = 101
        '
        'txtConcepto
        '
        Me.txtConcepto.EnterMoveNextControl = True
        Me.txtConcepto.Location = New System.Drawing.Point(236, 105)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Properties.AutoHeight = False
        Me.txtConcepto.Size = New System.Drawing.Size(753, 23)
        Me.txtConcepto.TabIndex = 100
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(1045, 90)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl11.TabIndex = 98
        Me.LabelControl11.Text = "DEBE"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(1120, 90)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl10.TabIndex = 97
        Me.LabelControl10.Text = "HABER"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(175, 111)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl9.TabIndex = 96
        Me.LabelControl9.Text = "Concepto:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(236, 88)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl8.TabIndex = 95
        Me.LabelControl8.Text = "Titulo:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(60, 90)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl7.TabIndex = 94
        Me.LabelControl7.Text = "Cuenta"
        '
        'txtNumAsiento
        '
        Me.txtNumAsiento.Location = New System.Drawing.Point(1156, 44)
        Me.txtNumAsiento.Name = "txtNumAsiento"
        Me.txtNumAsiento.Properties.AccessibleName = "Entero"
        Me.txtNumAsiento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumAsiento.Properties.Appearance.Options.UseFont = True
        Me.txtNumAsiento.Properties.AutoHeight = False
        Me.txtNumAsiento.Size = New System.Drawing.Size(64, 23)
        Me.txtNumAsiento.TabIndex = 13
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(1162, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(57, 15)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Nº Asiento"
        '
        'txtNumDoc
        '
        Me.txtNumDoc.EnterMoveNextControl = True
        Me.txtNumDoc.Location = New System.Drawing.Point(236, 44)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumDoc.Properties.AutoHeight = False
        Me.txtNumDoc.Size = New System.Drawing.Size(141, 23)
        Me.txtNumDoc.TabIndex = 11
        '
        'dtpFecFecha
        '
        Me.dtpFecFecha.EditValue = Nothing
        Me.dtpFecFecha.EnterMoveNextControl = True
        Me.dtpFecFecha.Location = New System.Drawing.Point(58, 44)
        Me.dtpFecFecha.Name = "dtpFecFecha"
        Me.dtpFecFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecFecha.Properties.Appearance.Options.UseFont = True
        Me.dtpFecFecha.Properties.AutoHeight = False
        Me.dtpFecFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecFecha.Size = New System.Drawing.Size(103, 23)
        Me.dtpFecFecha.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(238, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Nº Documento"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(175, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Serie"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(60, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Fecha Asiento"
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tnpCBarraForm.Appearance.Options.UseFont = True
        Me.tnpCBarraForm.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tnpCBarraForm.AppearanceDisabled.Options.UseFont = True
        Me.tnpCBarraForm.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tnpCBarraForm.AppearanceHovered.Options.UseFont = True
        Me.tnpCBarraForm.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tnpCBarraForm.AppearanceSelected.Options.UseFont = True
        Me.tnpCBarraForm.Buttons.Add(Me.nbIntroAsiento)
        Me.tnpCBarraForm.Buttons.Add(Me.nbMovimientos)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpCBarraForm.Location = New System.Drawing.Point(20, 64)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(1847, 42)
        Me.tnpCBarraForm.TabIndex = 1324
        '
        'nbIntroAsiento
        '
        Me.nbIntroAsiento.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbIntroAsiento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIntroAsiento.Appearance.Options.UseFont = True
        Me.nbIntroAsiento.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIntroAsiento.AppearanceDisabled.Options.UseFont = True
        Me.nbIntroAsiento.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIntroAsiento.AppearanceHovered.Options.UseFont = True
        Me.nbIntroAsiento.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIntroAsiento.AppearanceSelected.Options.UseFont = True
        Me.nbIntroAsiento.Caption = "Introducir Asientos"
        Me.nbIntroAsiento.ImageOptions.SvgImage = CType(resources.GetObject("nbIntroAsiento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIntroAsiento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIntroAsiento.Name = "nbIntroAsiento"
        Me.nbIntroAsiento.Visible = False
        '
        'nbMovimientos
        '
        Me.nbMovimientos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbMovimientos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.Appearance.Options.UseFont = True
        Me.nbMovimientos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.AppearanceDisabled.Options.UseFont = True
        Me.nbMovimientos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.AppearanceHovered.Options.UseFont = True
        Me.nbMovimientos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbMovimientos.AppearanceSelected.Options.UseFont = True
        Me.nbMovimientos.Caption = "Histórico Asientos Introducidos"
        Me.nbMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("nbMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbMovimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbMovimientos.Name = "nbMovimientos"
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(20, 106)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage2, Me.NavigationPage1})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage2
        Me.NavigationFrame1.Size = New System.Drawing.Size(1827, 962)
        Me.NavigationFrame1.TabIndex = 1325
        Me.NavigationFrame1.Text = "NavigationFrame1"
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdAsientos)
        Me.NavigationPage2.Controls.Add(Me.PanelControl3)
        Me.NavigationPage2.Controls.Add(Me.PanelControl2)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1827, 962)
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.cmdValidar)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 920)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1827, 42)
        Me.PanelControl3.TabIndex = 1245
        '
        'cmdValidar
        '
        Me.cmdValidar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdValidar.Appearance.Options.UseFont = True
        Me.cmdValidar.ImageOptions.SvgImage = CType(resources.GetObject("cmdValidar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdValidar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdValidar.Location = New System.Drawing.Point(1673, 8)
        Me.cmdValidar.Name = "cmdValidar"
        Me.cmdValidar.Size = New System.Drawing.Size(110, 23)
        Me.cmdValidar.TabIndex = 2306
        Me.cmdValidar.Text = "Validar Asiento"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.slueCuenta)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.dtpFecFecha)
        Me.PanelControl2.Controls.Add(Me.txtTitulo)
        Me.PanelControl2.Controls.Add(Me.slueSerie)
        Me.PanelControl2.Controls.Add(Me.txtImpDebe)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.txtNumDoc)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.txtConcepto)
        Me.PanelControl2.Controls.Add(Me.txtImpHaber)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.cmdAceptar)
        Me.PanelControl2.Controls.Add(Me.txtNumAsiento)
        Me.PanelControl2.Controls.Add(Me.cmdCancelar)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1827, 141)
        Me.PanelControl2.TabIndex = 1244
        '
        'slueCuenta
        '
        Me.slueCuenta.EditValue = ""
        Me.slueCuenta.Location = New System.Drawing.Point(58, 106)
        Me.slueCuenta.Name = "slueCuenta"
        Me.slueCuenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCuenta.Properties.Appearance.Options.UseFont = True
        Me.slueCuenta.Properties.AutoHeight = False
        Me.slueCuenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCuenta.Properties.NullText = ""
        Me.slueCuenta.Properties.PopupView = Me.slueCuentaView
        Me.slueCuenta.Size = New System.Drawing.Size(109, 23)
        Me.slueCuenta.TabIndex = 1241
        Me.slueCuenta.Tag = ""
        '
        'slueCuentaView
        '
        Me.slueCuentaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCuentaView.Name = "slueCuentaView"
        Me.slueCuentaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCuentaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCuentaView.OptionsView.ShowGroupPanel = False
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.EnterMoveNextControl = True
        Me.slueSerie.Location = New System.Drawing.Point(167, 44)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(44, 23)
        Me.slueSerie.TabIndex = 1240
        Me.slueSerie.Tag = ""
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.grdAsientosPas)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1827, 962)
        '
        'grdAsientosPas
        '
        Me.grdAsientosPas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAsientosPas.Location = New System.Drawing.Point(0, 0)
        Me.grdAsientosPas.MainView = Me.BandedGridView2
        Me.grdAsientosPas.Name = "grdAsientosPas"
        Me.grdAsientosPas.Size = New System.Drawing.Size(1827, 962)
        Me.grdAsientosPas.TabIndex = 109
        Me.grdAsientosPas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView2, Me.GridView1, Me.GridView2})
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView2.GridControl = Me.grdAsientosPas
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grdAsientosPas
        Me.GridView1.Name = "GridView1"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grdAsientosPas
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Controls.Add(Me.LabelControl38)
        Me.PanelControl1.Controls.Add(Me.LabelControl23)
        Me.PanelControl1.Controls.Add(Me.LabelControl30)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1867, 64)
        Me.PanelControl1.TabIndex = 2295
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl22.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(772, 36)
        Me.LabelControl22.TabIndex = 1793
        Me.LabelControl22.Text = "INTRODUCCION DE ASIENTOS CONTABLES"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1867, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl23.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl23.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(1867, 1)
        Me.LabelControl23.TabIndex = 1698
        Me.LabelControl23.Tag = ""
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
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl25.Location = New System.Drawing.Point(0, 64)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(20, 1004)
        Me.LabelControl25.TabIndex = 2303
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl26.Location = New System.Drawing.Point(1847, 106)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(20, 962)
        Me.LabelControl26.TabIndex = 2304
        '
        'frmAsientosManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1867, 1068)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.tnpCBarraForm)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "frmAsientosManual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introducción de Asientos Contables"
        CType(Me.grdAsientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpHaber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpDebe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumAsiento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.slueCuenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCuentaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.grdAsientosPas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNumAsiento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFecFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConcepto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImpHaber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImpDebe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdAsientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAsientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbIntroAsiento As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbMovimientos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdAsientosPas As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdAsientosViewBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents slueCuenta As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCuentaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdValidar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
End Class
