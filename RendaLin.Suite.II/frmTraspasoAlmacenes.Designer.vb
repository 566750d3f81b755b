<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTraspasoAlmacenes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTraspasoAlmacenes))
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl101 = New DevExpress.XtraEditors.LabelControl()
        Me.nbFacturar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbEliminar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAvisosPro = New DevExpress.XtraEditors.LabelControl()
        Me.lstAvisos = New DevExpress.XtraEditors.ListBoxControl()
        Me.slueAlmacenDestino = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacenDestino = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblAlmaDes = New DevExpress.XtraEditors.LabelControl()
        Me.cmdTraspasarCodigos = New DevExpress.XtraEditors.SimpleButton()
        Me.sbVerIncidencias = New DevExpress.XtraEditors.SimpleButton()
        Me.slueViewReferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueReferencia = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gc1 = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacenOrigen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacenOrigen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdReferencias = New DevExpress.XtraGrid.GridControl()
        Me.grdReferenciasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRefeView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.lbltraspaso = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelecAlma = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueDestino = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDestinoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lstAvisosAuto = New DevExpress.XtraEditors.ListBoxControl()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileEntradas = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup()
        Me.TileSalidas = New DevExpress.XtraEditors.TileItem()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.btnIncid = New DevExpress.XtraEditors.SimpleButton()
        Me.slueRefIncid = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefIncidView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.lblCantidad = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.lstAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacenDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacenDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc1.SuspendLayout()
        CType(Me.slueAlmacenOrigen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacenOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDestinoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstAvisosAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.slueRefIncid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefIncidView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'XtraScrollableControl1
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(75, 23)
        Me.XtraScrollableControl1.TabIndex = 1733
        'PanelControl5
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl5.Location = New System.Drawing.Point(283, 98)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(15, 153)
        Me.PanelControl5.TabIndex = 1732
        'LabelControl101
        Me.LabelControl101.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl101.Appearance.Options.UseBackColor = True
        Me.LabelControl101.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl101.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl101.TabIndex = 1394
        'nbFacturar
        Me.nbFacturar.Caption = "Facturar al Cliente"
        Me.nbFacturar.ImageOptions.Image = CType(resources.GetObject("nbFacturar.ImageOptions.Image"), System.Drawing.Image)
        Me.nbFacturar.Name = "nbFacturar"
        Me.nbFacturar.Visible = False
        'NavButton4
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
        'nbEliminar
        Me.nbEliminar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbEliminar.Caption = "Eliminar de esta Lista"
        Me.nbEliminar.ImageOptions.Image = CType(resources.GetObject("nbEliminar.ImageOptions.Image"), System.Drawing.Image)
        Me.nbEliminar.Name = "nbEliminar"
        Me.nbEliminar.Visible = False
        'NavButton2
        Me.NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Enabled = False
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
        'Panel2
        Me.Panel2.Controls.Add(Me.lblAvisosPro)
        Me.Panel2.Controls.Add(Me.lstAvisos)
        Me.Panel2.Controls.Add(Me.slueAlmacenDestino)
        Me.Panel2.Controls.Add(Me.lblAlmaDes)
        Me.Panel2.Controls.Add(Me.cmdTraspasarCodigos)
        Me.Panel2.Location = New System.Drawing.Point(420, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 565)
        Me.Panel2.TabIndex = 1717
        Me.Panel2.Visible = False
        'lblAvisosPro
        Me.lblAvisosPro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisosPro.Appearance.Options.UseFont = True
        Me.lblAvisosPro.Location = New System.Drawing.Point(16, 74)
        Me.lblAvisosPro.Name = "lblAvisosPro"
        Me.lblAvisosPro.Size = New System.Drawing.Size(98, 15)
        Me.lblAvisosPro.TabIndex = 1715
        Me.lblAvisosPro.Text = "Avisos del Proceso"
        'lstAvisos
        Me.lstAvisos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAvisos.Appearance.Options.UseFont = True
        Me.lstAvisos.Location = New System.Drawing.Point(10, 93)
        Me.lstAvisos.Name = "lstAvisos"
        Me.lstAvisos.Size = New System.Drawing.Size(764, 467)
        Me.lstAvisos.TabIndex = 1714
        'slueAlmacenDestino
        Me.slueAlmacenDestino.EditValue = " "
        Me.slueAlmacenDestino.Location = New System.Drawing.Point(16, 24)
        Me.slueAlmacenDestino.Name = "slueAlmacenDestino"
        Me.slueAlmacenDestino.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacenDestino.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacenDestino.Properties.AutoHeight = False
        Me.slueAlmacenDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenDestino.Properties.NullText = ""
        Me.slueAlmacenDestino.Properties.PopupView = Me.slueViewAlmacenDestino
        Me.slueAlmacenDestino.Size = New System.Drawing.Size(220, 23)
        Me.slueAlmacenDestino.TabIndex = 1713
        Me.slueAlmacenDestino.ToolTip = "Nombre"
        'slueViewAlmacenDestino
        Me.slueViewAlmacenDestino.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenDestino.Name = "slueViewAlmacenDestino"
        Me.slueViewAlmacenDestino.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenDestino.OptionsView.ShowGroupPanel = False
        'lblAlmaDes
        Me.lblAlmaDes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlmaDes.Appearance.Options.UseFont = True
        Me.lblAlmaDes.Location = New System.Drawing.Point(16, 5)
        Me.lblAlmaDes.Name = "lblAlmaDes"
        Me.lblAlmaDes.Size = New System.Drawing.Size(176, 15)
        Me.lblAlmaDes.TabIndex = 1712
        Me.lblAlmaDes.Text = "Seleccione el Almacen de destino"
        Me.lblAlmaDes.Visible = False
        'cmdTraspasarCodigos
        Me.cmdTraspasarCodigos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTraspasarCodigos.Appearance.Options.UseFont = True
        Me.cmdTraspasarCodigos.ImageOptions.SvgImage = CType(resources.GetObject("cmdTraspasarCodigos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTraspasarCodigos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdTraspasarCodigos.Location = New System.Drawing.Point(242, 24)
        Me.cmdTraspasarCodigos.Name = "cmdTraspasarCodigos"
        Me.cmdTraspasarCodigos.Size = New System.Drawing.Size(129, 23)
        Me.cmdTraspasarCodigos.TabIndex = 73
        Me.cmdTraspasarCodigos.Text = "Traspasar Códigos"
        'sbVerIncidencias
        Me.sbVerIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbVerIncidencias.Appearance.Options.UseFont = True
        Me.sbVerIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("sbVerIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbVerIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbVerIncidencias.Location = New System.Drawing.Point(236, 64)
        Me.sbVerIncidencias.Name = "sbVerIncidencias"
        Me.sbVerIncidencias.Size = New System.Drawing.Size(108, 23)
        Me.sbVerIncidencias.TabIndex = 1716
        Me.sbVerIncidencias.Text = "Ver Incidencias"
        Me.sbVerIncidencias.Visible = False
        'slueViewReferencia
        Me.slueViewReferencia.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewReferencia.Name = "slueViewReferencia"
        Me.slueViewReferencia.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewReferencia.OptionsView.ShowGroupPanel = False
        'slueReferencia
        Me.slueReferencia.EditValue = " "
        Me.slueReferencia.Location = New System.Drawing.Point(10, 64)
        Me.slueReferencia.Name = "slueReferencia"
        Me.slueReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueReferencia.Properties.Appearance.Options.UseFont = True
        Me.slueReferencia.Properties.AutoHeight = False
        Me.slueReferencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueReferencia.Properties.NullText = ""
        Me.slueReferencia.Properties.PopupView = Me.slueViewReferencia
        Me.slueReferencia.Size = New System.Drawing.Size(220, 23)
        Me.slueReferencia.TabIndex = 1711
        Me.slueReferencia.ToolTip = "Nombre"
        Me.slueReferencia.Visible = False
        'gc1
        Me.gc1.Controls.Add(Me.sbVerIncidencias)
        Me.gc1.Controls.Add(Me.slueAlmacenOrigen)
        Me.gc1.Controls.Add(Me.grdReferencias)
        Me.gc1.Controls.Add(Me.lbltraspaso)
        Me.gc1.Controls.Add(Me.LabelControl2)
        Me.gc1.Controls.Add(Me.slueReferencia)
        Me.gc1.Controls.Add(Me.lblSelecAlma)
        Me.gc1.Location = New System.Drawing.Point(6, 24)
        Me.gc1.Name = "gc1"
        Me.gc1.Size = New System.Drawing.Size(408, 570)
        Me.gc1.TabIndex = 1716
        'slueAlmacenOrigen
        Me.slueAlmacenOrigen.EditValue = " "
        Me.slueAlmacenOrigen.Location = New System.Drawing.Point(9, 22)
        Me.slueAlmacenOrigen.Name = "slueAlmacenOrigen"
        Me.slueAlmacenOrigen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacenOrigen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacenOrigen.Properties.AutoHeight = False
        Me.slueAlmacenOrigen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenOrigen.Properties.NullText = ""
        Me.slueAlmacenOrigen.Properties.PopupView = Me.slueViewAlmacenOrigen
        Me.slueAlmacenOrigen.Size = New System.Drawing.Size(220, 23)
        Me.slueAlmacenOrigen.TabIndex = 1738
        Me.slueAlmacenOrigen.ToolTip = "Nombre"
        'slueViewAlmacenOrigen
        Me.slueViewAlmacenOrigen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenOrigen.Name = "slueViewAlmacenOrigen"
        Me.slueViewAlmacenOrigen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenOrigen.OptionsView.ShowGroupPanel = False
        'grdReferencias
        Me.grdReferencias.Location = New System.Drawing.Point(9, 129)
        Me.grdReferencias.MainView = Me.grdReferenciasView
        Me.grdReferencias.Name = "grdReferencias"
        Me.grdReferencias.Size = New System.Drawing.Size(397, 436)
        Me.grdReferencias.TabIndex = 1737
        Me.grdReferencias.UseEmbeddedNavigator = True
        Me.grdReferencias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdReferenciasView, Me.GridRefeView})
        Me.grdReferencias.Visible = False
        'grdReferenciasView
        Me.grdReferenciasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridLotesBand})
        Me.grdReferenciasView.GridControl = Me.grdReferencias
        Me.grdReferenciasView.Name = "grdReferenciasView"
        Me.grdReferenciasView.OptionsSelection.MultiSelect = True
        Me.grdReferenciasView.OptionsView.ShowGroupPanel = False
        'GridLotesBand
        Me.GridLotesBand.Name = "GridLotesBand"
        Me.GridLotesBand.VisibleIndex = 0
        'GridRefeView
        Me.GridRefeView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridRefeView.GridControl = Me.grdReferencias
        Me.GridRefeView.Name = "GridRefeView"
        'GridBand1
        Me.GridBand1.Caption = "GridRefeBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        'lbltraspaso
        Me.lbltraspaso.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbltraspaso.Appearance.Options.UseFont = True
        Me.lbltraspaso.Appearance.Options.UseTextOptions = True
        Me.lbltraspaso.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lbltraspaso.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lbltraspaso.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltraspaso.Location = New System.Drawing.Point(9, 98)
        Me.lbltraspaso.Name = "lbltraspaso"
        Me.lbltraspaso.Size = New System.Drawing.Size(363, 25)
        Me.lbltraspaso.TabIndex = 1735
        Me.lbltraspaso.Text = "CODIGOS DE BARRAS PREVISTOS DE TRASPASAR"
        Me.lbltraspaso.Visible = False
        'LabelControl2
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(20, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(102, 15)
        Me.LabelControl2.TabIndex = 1714
        Me.LabelControl2.Text = "Almacén de Origen"
        'lblSelecAlma
        Me.lblSelecAlma.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelecAlma.Appearance.Options.UseFont = True
        Me.lblSelecAlma.Location = New System.Drawing.Point(20, 47)
        Me.lblSelecAlma.Name = "lblSelecAlma"
        Me.lblSelecAlma.Size = New System.Drawing.Size(126, 15)
        Me.lblSelecAlma.TabIndex = 60
        Me.lblSelecAlma.Text = "Seleccione la Referencia"
        Me.lblSelecAlma.Visible = False
        'LabelControl8
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(413, 26)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(107, 15)
        Me.LabelControl8.TabIndex = 1740
        Me.LabelControl8.Text = "Código de Barras:"
        'txtCodBarras
        Me.txtCodBarras.EditValue = ""
        Me.txtCodBarras.Location = New System.Drawing.Point(413, 44)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodBarras.Properties.AutoHeight = False
        Me.txtCodBarras.Properties.UseReadOnlyAppearance = False
        Me.txtCodBarras.Size = New System.Drawing.Size(158, 26)
        Me.txtCodBarras.TabIndex = 1739
        Me.txtCodBarras.Tag = ""
        'TileNavCategory2
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        'LabelControl4
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 597)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1207, 20)
        Me.LabelControl4.TabIndex = 1747
        'LabelControl5
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 617)
        Me.LabelControl5.TabIndex = 1745
        'LabelControl1
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1227, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 617)
        Me.LabelControl1.TabIndex = 1746
        'slueDestino
        Me.slueDestino.EditValue = " "
        Me.slueDestino.Location = New System.Drawing.Point(6, 47)
        Me.slueDestino.Name = "slueDestino"
        Me.slueDestino.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDestino.Properties.Appearance.Options.UseFont = True
        Me.slueDestino.Properties.AutoHeight = False
        Me.slueDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDestino.Properties.NullText = ""
        Me.slueDestino.Properties.PopupView = Me.slueDestinoView
        Me.slueDestino.Size = New System.Drawing.Size(263, 23)
        Me.slueDestino.TabIndex = 1749
        Me.slueDestino.ToolTip = "Nombre"
        'slueDestinoView
        Me.slueDestinoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueDestinoView.Name = "slueDestinoView"
        Me.slueDestinoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueDestinoView.OptionsView.ShowGroupPanel = False
        'LabelControl6
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(6, 26)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(184, 15)
        Me.LabelControl6.TabIndex = 1748
        Me.LabelControl6.Text = "Seleccione el Almacen de DESTINO"
        'lstAvisosAuto
        Me.lstAvisosAuto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAvisosAuto.Appearance.Options.UseFont = True
        Me.lstAvisosAuto.Location = New System.Drawing.Point(6, 80)
        Me.lstAvisosAuto.Name = "lstAvisosAuto"
        Me.lstAvisosAuto.Size = New System.Drawing.Size(1195, 511)
        Me.lstAvisosAuto.TabIndex = 1750
        'NavigationFrame1
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(20, 0)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1207, 597)
        Me.NavigationFrame1.TabIndex = 1751
        Me.NavigationFrame1.Text = "NavigationFrame1"
        'NavigationPage1
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.TileControl1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1207, 597)
        'TileControl1
        Me.TileControl1.AppearanceGroupHighlighting.HoveredMaskColor = System.Drawing.Color.Empty
        Me.TileControl1.AppearanceGroupHighlighting.MaskColor = System.Drawing.Color.Empty
        Me.TileControl1.Groups.Add(Me.TileGroup2)
        Me.TileControl1.Groups.Add(Me.TileGroup1)
        Me.TileControl1.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        Me.TileControl1.Location = New System.Drawing.Point(265, 116)
        Me.TileControl1.MaxId = 11
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.SelectionColor = System.Drawing.Color.Empty
        Me.TileControl1.ShowGroupText = True
        Me.TileControl1.Size = New System.Drawing.Size(676, 260)
        Me.TileControl1.TabIndex = 1693
        'TileGroup2
        Me.TileGroup2.Items.Add(Me.TileEntradas)
        Me.TileGroup2.Name = "TileGroup2"
        'TileEntradas
        Me.TileEntradas.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TileEntradas.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileEntradas.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileEntradas.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement1.Text = "TRASPASO MEDIANTE LECTOR DE CODIGOS DE BARRAS"
        Me.TileEntradas.Elements.Add(TileItemElement1)
        Me.TileEntradas.Id = 6
        Me.TileEntradas.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileEntradas.Name = "TileEntradas"
        'TileGroup1
        Me.TileGroup1.Items.Add(Me.TileSalidas)
        Me.TileGroup1.Name = "TileGroup1"
        'TileSalidas
        Me.TileSalidas.AppearanceItem.Normal.BackColor = System.Drawing.Color.LightSeaGreen
        Me.TileSalidas.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileSalidas.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileSalidas.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement2.Text = "TRASPASO MANUAL"
        Me.TileSalidas.Elements.Add(TileItemElement2)
        Me.TileSalidas.Id = 0
        Me.TileSalidas.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileSalidas.Name = "TileSalidas"
        'NavigationPage2
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.cmdCancel)
        Me.NavigationPage2.Controls.Add(Me.txtCantidad)
        Me.NavigationPage2.Controls.Add(Me.lblCantidad)
        Me.NavigationPage2.Controls.Add(Me.btnIncid)
        Me.NavigationPage2.Controls.Add(Me.slueRefIncid)
        Me.NavigationPage2.Controls.Add(Me.LabelControl8)
        Me.NavigationPage2.Controls.Add(Me.lstAvisosAuto)
        Me.NavigationPage2.Controls.Add(Me.txtCodBarras)
        Me.NavigationPage2.Controls.Add(Me.slueDestino)
        Me.NavigationPage2.Controls.Add(Me.LabelControl6)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1207, 597)
        'btnIncid
        Me.btnIncid.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncid.Appearance.Options.UseFont = True
        Me.btnIncid.ImageOptions.SvgImage = CType(resources.GetObject("btnIncid.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnIncid.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnIncid.Location = New System.Drawing.Point(951, 18)
        Me.btnIncid.Name = "btnIncid"
        Me.btnIncid.Size = New System.Drawing.Size(108, 23)
        Me.btnIncid.TabIndex = 1752
        Me.btnIncid.Text = "Ver Incidencias"
        'slueRefIncid
        Me.slueRefIncid.EditValue = " "
        Me.slueRefIncid.Location = New System.Drawing.Point(951, 47)
        Me.slueRefIncid.Name = "slueRefIncid"
        Me.slueRefIncid.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRefIncid.Properties.Appearance.Options.UseFont = True
        Me.slueRefIncid.Properties.AutoHeight = False
        Me.slueRefIncid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRefIncid.Properties.NullText = ""
        Me.slueRefIncid.Properties.PopupView = Me.slueRefIncidView
        Me.slueRefIncid.Size = New System.Drawing.Size(220, 23)
        Me.slueRefIncid.TabIndex = 1751
        Me.slueRefIncid.ToolTip = "Nombre"
        'slueRefIncidView
        Me.slueRefIncidView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefIncidView.Name = "slueRefIncidView"
        Me.slueRefIncidView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefIncidView.OptionsView.ShowGroupPanel = False
        'NavigationPage3
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.gc1)
        Me.NavigationPage3.Controls.Add(Me.Panel2)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1207, 597)
        'cmdCancel
        Me.cmdCancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCancel.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancel.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancel.Location = New System.Drawing.Point(683, 44)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(26, 26)
        Me.cmdCancel.TabIndex = 1755
        Me.cmdCancel.Visible = False
        'txtCantidad
        Me.txtCantidad.EditValue = ""
        Me.txtCantidad.Location = New System.Drawing.Point(644, 44)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Entero"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(33, 26)
        Me.txtCantidad.TabIndex = 1753
        Me.txtCantidad.Tag = ""
        Me.txtCantidad.Visible = False
        'lblCantidad
        Me.lblCantidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Appearance.Options.UseFont = True
        Me.lblCantidad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCantidad.Location = New System.Drawing.Point(577, 44)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(66, 26)
        Me.lblCantidad.TabIndex = 1754
        Me.lblCantidad.Text = "    Cantidad:"
        Me.lblCantidad.Visible = False
        'frmTraspasoAlmacenes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1247, 617)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmTraspasoAlmacenes.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTraspasoAlmacenes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TRASPASO ENTRE ALMACENES"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.lstAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacenDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacenDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc1.ResumeLayout(False)
        Me.gc1.PerformLayout()
        CType(Me.slueAlmacenOrigen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacenOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDestinoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstAvisosAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.NavigationPage2.PerformLayout()
        CType(Me.slueRefIncid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefIncidView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl101 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbFacturar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbEliminar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdTraspasarCodigos As DevExpress.XtraEditors.SimpleButton
    Public WithEvents slueViewReferencia As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueReferencia As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents gc1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSelecAlma As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltraspaso As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueAlmacenDestino As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueViewAlmacenDestino As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblAlmaDes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdReferencias As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdReferenciasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridLotesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridRefeView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents slueAlmacenOrigen As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueViewAlmacenOrigen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lstAvisos As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lblAvisosPro As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbVerIncidencias As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDestino As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueDestinoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstAvisosAuto As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileEntradas As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileSalidas As DevExpress.XtraEditors.TileItem
    Friend WithEvents btnIncid As DevExpress.XtraEditors.SimpleButton
    Public WithEvents slueRefIncid As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueRefIncidView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCantidad As DevExpress.XtraEditors.LabelControl
End Class
