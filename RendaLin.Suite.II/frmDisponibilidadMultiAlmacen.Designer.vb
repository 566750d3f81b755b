<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisponibilidadMultiAlmacen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDisponibilidadMultiAlmacen))
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.PanelRef = New DevExpress.XtraEditors.PanelControl()
        Me.grdDisponibilidad = New DevExpress.XtraGrid.GridControl()
        Me.grdDisponibilidadView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridPedidosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.CtlDispoInfoDocus1 = New ctlDispoInfoDocus()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.lblInfoCantidad = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescri = New DevExpress.XtraEditors.LabelControl()
        Me.lstAlmacenes = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkAlqui = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAlquiP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStock = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPediP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedidas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPerdidas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPresu = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.adornerUIManager1 = New DevExpress.Utils.VisualEffects.AdornerUIManager(Me.components)
        Me.Badge1 = New DevExpress.Utils.VisualEffects.Badge()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRef.SuspendLayout()
        CType(Me.grdDisponibilidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlqui.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlquiP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPediP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPerdidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.adornerUIManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl83
        '
        Me.LabelControl83.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl83.Appearance.Options.UseFont = True
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl83.Location = New System.Drawing.Point(346, 33)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl83.TabIndex = 1727
        Me.LabelControl83.Text = "Fecha Inicio"
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl77.Location = New System.Drawing.Point(436, 33)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl77.TabIndex = 1728
        Me.LabelControl77.Text = "Fecha Fin"
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(346, 51)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicio.Properties.Appearance.Options.UseFont = True
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.dtInicio.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "dd/MM/yy")
        CType(Me.dtInicio.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(83, 23)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(436, 51)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFin.Properties.Appearance.Options.UseFont = True
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.dtFin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "dd/MM/yy")
        CType(Me.dtFin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(83, 23)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        '
        'PanelRef
        '
        Me.PanelRef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRef.Controls.Add(Me.grdDisponibilidad)
        Me.PanelRef.Controls.Add(Me.CtlDispoInfoDocus1)
        Me.PanelRef.Controls.Add(Me.PanelControl1)
        Me.PanelRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRef.Location = New System.Drawing.Point(15, 20)
        Me.PanelRef.Name = "PanelRef"
        Me.PanelRef.Size = New System.Drawing.Size(1866, 953)
        Me.PanelRef.TabIndex = 1735
        '
        'grdDisponibilidad
        '
        Me.grdDisponibilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDisponibilidad.Location = New System.Drawing.Point(0, 146)
        Me.grdDisponibilidad.MainView = Me.grdDisponibilidadView
        Me.grdDisponibilidad.Name = "grdDisponibilidad"
        Me.grdDisponibilidad.Size = New System.Drawing.Size(1866, 533)
        Me.grdDisponibilidad.TabIndex = 1736
        Me.grdDisponibilidad.UseEmbeddedNavigator = True
        Me.grdDisponibilidad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDisponibilidadView})
        Me.grdDisponibilidad.Visible = False
        '
        'grdDisponibilidadView
        '
        Me.grdDisponibilidadView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPedidosBand})
        Me.grdDisponibilidadView.GridControl = Me.grdDisponibilidad
        Me.grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.grdDisponibilidadView.Name = "grdDisponibilidadView"
        Me.grdDisponibilidadView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdDisponibilidadView.OptionsFind.FindDelay = 100
        Me.grdDisponibilidadView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        Me.grdDisponibilidadView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridPedidosBand
        '
        Me.GridPedidosBand.Name = "GridPedidosBand"
        Me.GridPedidosBand.VisibleIndex = 0
        '
        'CtlDispoInfoDocus1
        '
        Me.CtlDispoInfoDocus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlDispoInfoDocus1.Location = New System.Drawing.Point(0, 679)
        Me.CtlDispoInfoDocus1.Name = "CtlDispoInfoDocus1"
        Me.CtlDispoInfoDocus1.Size = New System.Drawing.Size(1866, 274)
        Me.CtlDispoInfoDocus1.TabIndex = 2262
        Me.CtlDispoInfoDocus1.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.picImage)
        Me.PanelControl1.Controls.Add(Me.dtFin)
        Me.PanelControl1.Controls.Add(Me.lblInfoCantidad)
        Me.PanelControl1.Controls.Add(Me.dtInicio)
        Me.PanelControl1.Controls.Add(Me.LabelControl77)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl83)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.lblDescri)
        Me.PanelControl1.Controls.Add(Me.lstAlmacenes)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.slueRef)
        Me.PanelControl1.Controls.Add(Me.chkAlqui)
        Me.PanelControl1.Controls.Add(Me.cmdFiltrar)
        Me.PanelControl1.Controls.Add(Me.chkAlquiP)
        Me.PanelControl1.Controls.Add(Me.chkStock)
        Me.PanelControl1.Controls.Add(Me.chkPediP)
        Me.PanelControl1.Controls.Add(Me.chkSat)
        Me.PanelControl1.Controls.Add(Me.chkPedidas)
        Me.PanelControl1.Controls.Add(Me.chkPerdidas)
        Me.PanelControl1.Controls.Add(Me.chkPresu)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1866, 146)
        Me.PanelControl1.TabIndex = 2261
        '
        'picImage
        '
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.EditValue = resources.GetObject("picImage.EditValue")
        Me.picImage.Location = New System.Drawing.Point(27, 5)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.BorderColor = System.Drawing.Color.LightGray
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.Appearance.Options.UseBorderColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.InitialImageOptions.Image = CType(resources.GetObject("picImage.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picImage.Properties.NullText = " "
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImage.Size = New System.Drawing.Size(168, 131)
        Me.picImage.TabIndex = 2256
        Me.picImage.Tag = ""
        Me.picImage.Visible = False
        '
        'lblInfoCantidad
        '
        Me.lblInfoCantidad.AccessibleName = "NOCAMBIAR"
        Me.lblInfoCantidad.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblInfoCantidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCantidad.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfoCantidad.Appearance.Options.UseBackColor = True
        Me.lblInfoCantidad.Appearance.Options.UseFont = True
        Me.lblInfoCantidad.Appearance.Options.UseForeColor = True
        Me.lblInfoCantidad.Appearance.Options.UseTextOptions = True
        Me.lblInfoCantidad.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoCantidad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoCantidad.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblInfoCantidad.Location = New System.Drawing.Point(237, 116)
        Me.lblInfoCantidad.Name = "lblInfoCantidad"
        Me.lblInfoCantidad.Size = New System.Drawing.Size(373, 22)
        Me.lblInfoCantidad.TabIndex = 2260
        Me.lblInfoCantidad.Visible = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(709, 5)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(103, 15)
        Me.LabelControl9.TabIndex = 2259
        Me.LabelControl9.Text = "Mostrar Columnas:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(1374, 5)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(119, 15)
        Me.LabelControl8.TabIndex = 2258
        Me.LabelControl8.Text = "Selección Almacenes:"
        '
        'lblDescri
        '
        Me.lblDescri.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescri.Appearance.Options.UseFont = True
        Me.lblDescri.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDescri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDescri.Location = New System.Drawing.Point(237, 79)
        Me.lblDescri.Name = "lblDescri"
        Me.lblDescri.Size = New System.Drawing.Size(386, 20)
        Me.lblDescri.TabIndex = 1758
        '
        'lstAlmacenes
        '
        Me.lstAlmacenes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAlmacenes.Appearance.Options.UseFont = True
        Me.lstAlmacenes.CheckOnClick = True
        Me.lstAlmacenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAlmacenes.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnClick
        Me.lstAlmacenes.Location = New System.Drawing.Point(1356, 22)
        Me.lstAlmacenes.MultiColumn = True
        Me.lstAlmacenes.Name = "lstAlmacenes"
        Me.lstAlmacenes.Size = New System.Drawing.Size(480, 114)
        Me.lstAlmacenes.TabIndex = 2257
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Location = New System.Drawing.Point(237, 33)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl1.TabIndex = 1757
        Me.LabelControl1.Text = "Referencia"
        '
        'slueRef
        '
        Me.slueRef.EditValue = " "
        Me.slueRef.Location = New System.Drawing.Point(237, 51)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(103, 23)
        Me.slueRef.TabIndex = 1759
        Me.slueRef.ToolTip = "Nombre"
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'chkAlqui
        '
        Me.chkAlqui.EditValue = True
        Me.chkAlqui.Location = New System.Drawing.Point(840, 90)
        Me.chkAlqui.Name = "chkAlqui"
        Me.chkAlqui.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlqui.Properties.Appearance.Options.UseFont = True
        Me.chkAlqui.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlqui.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlqui.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlqui.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAlqui.Properties.AutoHeight = False
        Me.chkAlqui.Properties.AutoWidth = True
        Me.chkAlqui.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkAlqui.Properties.Caption = "Mostrar Alquiladas"
        Me.chkAlqui.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAlqui.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAlqui.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAlqui.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAlqui.Size = New System.Drawing.Size(123, 23)
        Me.chkAlqui.TabIndex = 2255
        Me.chkAlqui.Tag = ""
        '
        'cmdFiltrar
        '
        Me.cmdFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFiltrar.Appearance.Options.UseFont = True
        Me.cmdFiltrar.Appearance.Options.UseTextOptions = True
        Me.cmdFiltrar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdFiltrar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdFiltrar.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdFiltrar.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        Me.cmdFiltrar.AppearanceHovered.Options.UseBackColor = True
        Me.cmdFiltrar.AppearanceHovered.Options.UseForeColor = True
        Me.cmdFiltrar.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdFiltrar.AppearancePressed.ForeColor = System.Drawing.Color.White
        Me.cmdFiltrar.AppearancePressed.Options.UseBackColor = True
        Me.cmdFiltrar.AppearancePressed.Options.UseForeColor = True
        Me.cmdFiltrar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("cmdFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFiltrar.Location = New System.Drawing.Point(526, 51)
        Me.cmdFiltrar.Name = "cmdFiltrar"
        Me.cmdFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdFiltrar.Size = New System.Drawing.Size(84, 23)
        Me.cmdFiltrar.TabIndex = 1760
        Me.cmdFiltrar.Text = "Actualizar"
        '
        'chkAlquiP
        '
        Me.chkAlquiP.EditValue = True
        Me.chkAlquiP.Location = New System.Drawing.Point(1006, 61)
        Me.chkAlquiP.Name = "chkAlquiP"
        Me.chkAlquiP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlquiP.Properties.Appearance.Options.UseFont = True
        Me.chkAlquiP.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlquiP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlquiP.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlquiP.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAlquiP.Properties.AutoHeight = False
        Me.chkAlquiP.Properties.AutoWidth = True
        Me.chkAlquiP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkAlquiP.Properties.Caption = "Mostrar Alquiladas a Proveedores"
        Me.chkAlquiP.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAlquiP.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAlquiP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAlquiP.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAlquiP.Size = New System.Drawing.Size(200, 23)
        Me.chkAlquiP.TabIndex = 2254
        Me.chkAlquiP.Tag = ""
        '
        'chkStock
        '
        Me.chkStock.EditValue = True
        Me.chkStock.Location = New System.Drawing.Point(709, 32)
        Me.chkStock.Name = "chkStock"
        Me.chkStock.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStock.Properties.Appearance.Options.UseFont = True
        Me.chkStock.Properties.Appearance.Options.UseTextOptions = True
        Me.chkStock.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkStock.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkStock.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkStock.Properties.AutoHeight = False
        Me.chkStock.Properties.AutoWidth = True
        Me.chkStock.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkStock.Properties.Caption = "Mostrar Stock"
        Me.chkStock.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkStock.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkStock.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkStock.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkStock.Size = New System.Drawing.Size(97, 23)
        Me.chkStock.TabIndex = 2248
        Me.chkStock.Tag = ""
        '
        'chkPediP
        '
        Me.chkPediP.EditValue = True
        Me.chkPediP.Location = New System.Drawing.Point(1006, 32)
        Me.chkPediP.Name = "chkPediP"
        Me.chkPediP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPediP.Properties.Appearance.Options.UseFont = True
        Me.chkPediP.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPediP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPediP.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkPediP.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPediP.Properties.AutoHeight = False
        Me.chkPediP.Properties.AutoWidth = True
        Me.chkPediP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkPediP.Properties.Caption = "Mostrar Pedidas a Proveedores"
        Me.chkPediP.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPediP.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPediP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPediP.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPediP.Size = New System.Drawing.Size(186, 23)
        Me.chkPediP.TabIndex = 2253
        Me.chkPediP.Tag = ""
        '
        'chkSat
        '
        Me.chkSat.EditValue = True
        Me.chkSat.Location = New System.Drawing.Point(709, 61)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSat.Properties.Appearance.Options.UseFont = True
        Me.chkSat.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSat.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSat.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSat.Properties.AutoHeight = False
        Me.chkSat.Properties.AutoWidth = True
        Me.chkSat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkSat.Properties.Caption = "Mostrar S.A.T."
        Me.chkSat.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSat.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSat.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSat.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSat.Size = New System.Drawing.Size(97, 23)
        Me.chkSat.TabIndex = 2249
        Me.chkSat.Tag = ""
        '
        'chkPedidas
        '
        Me.chkPedidas.EditValue = True
        Me.chkPedidas.Location = New System.Drawing.Point(840, 61)
        Me.chkPedidas.Name = "chkPedidas"
        Me.chkPedidas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedidas.Properties.Appearance.Options.UseFont = True
        Me.chkPedidas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPedidas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPedidas.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkPedidas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPedidas.Properties.AutoHeight = False
        Me.chkPedidas.Properties.AutoWidth = True
        Me.chkPedidas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkPedidas.Properties.Caption = "Mostrar Pedidas"
        Me.chkPedidas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPedidas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPedidas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPedidas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPedidas.Size = New System.Drawing.Size(109, 23)
        Me.chkPedidas.TabIndex = 2252
        Me.chkPedidas.Tag = ""
        '
        'chkPerdidas
        '
        Me.chkPerdidas.EditValue = True
        Me.chkPerdidas.Location = New System.Drawing.Point(709, 90)
        Me.chkPerdidas.Name = "chkPerdidas"
        Me.chkPerdidas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPerdidas.Properties.Appearance.Options.UseFont = True
        Me.chkPerdidas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPerdidas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPerdidas.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkPerdidas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPerdidas.Properties.AutoHeight = False
        Me.chkPerdidas.Properties.AutoWidth = True
        Me.chkPerdidas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkPerdidas.Properties.Caption = "Mostrar Pérdidas"
        Me.chkPerdidas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPerdidas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPerdidas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPerdidas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPerdidas.Size = New System.Drawing.Size(113, 23)
        Me.chkPerdidas.TabIndex = 2250
        Me.chkPerdidas.Tag = ""
        '
        'chkPresu
        '
        Me.chkPresu.EditValue = True
        Me.chkPresu.Location = New System.Drawing.Point(840, 32)
        Me.chkPresu.Name = "chkPresu"
        Me.chkPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPresu.Properties.Appearance.Options.UseFont = True
        Me.chkPresu.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPresu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPresu.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkPresu.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPresu.Properties.AutoHeight = False
        Me.chkPresu.Properties.AutoWidth = True
        Me.chkPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkPresu.Properties.Caption = "Mostrar Presupuestadas"
        Me.chkPresu.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPresu.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPresu.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPresu.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPresu.Size = New System.Drawing.Size(150, 23)
        Me.chkPresu.TabIndex = 2251
        Me.chkPresu.Tag = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(15, 973)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1866, 15)
        Me.LabelControl2.TabIndex = 1765
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(0, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(15, 968)
        Me.LabelControl3.TabIndex = 1764
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1881, 20)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 968)
        Me.LabelControl6.TabIndex = 1766
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1896, 20)
        Me.LabelControl7.TabIndex = 1767
        '
        'adornerUIManager1
        '
        Me.adornerUIManager1.Elements.Add(Me.Badge1)
        Me.adornerUIManager1.Owner = Me.CtlDispoInfoDocus1
        '
        'Badge1
        '
        Me.Badge1.Appearance.ForeColor = System.Drawing.Color.White
        Me.Badge1.Appearance.Options.UseForeColor = True
        Me.Badge1.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.MiddleRight)
        Me.Badge1.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Critical)
        Me.Badge1.Properties.TextMargin = New System.Nullable(Of System.Windows.Forms.Padding)(New System.Windows.Forms.Padding(0))
        Me.Badge1.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.TopLeft
        '
        'frmDisponibilidadMultiAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.PanelRef)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl7)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmDisponibilidadMultiAlmacen.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisponibilidadMultiAlmacen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DISPONIBILIDAD DE MATERIAL"
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRef.ResumeLayout(False)
        CType(Me.grdDisponibilidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlqui.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlquiP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPediP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerdidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.adornerUIManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl77 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdDisponibilidad As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPedidosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblDescri As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdFiltrar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents chkAlqui As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkAlquiP As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkPediP As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkPedidas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkPresu As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkPerdidas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSat As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkStock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    WithEvents lstAlmacenes As DevExpress.XtraEditors.CheckedListBoxControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblInfoCantidad As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents adornerUIManager1 As DevExpress.Utils.VisualEffects.AdornerUIManager
    Friend WithEvents Badge1 As DevExpress.Utils.VisualEffects.Badge
    Friend WithEvents CtlDispoInfoDocus1 As ctlDispoInfoDocus
End Class
