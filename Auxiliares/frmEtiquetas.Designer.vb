<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEtiquetas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtiquetas))
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.grdEtiquetas = New DevExpress.XtraGrid.GridControl()
        Me.grdEtiquetasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEtiquetasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.VtosGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.DocusGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.AlbaGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueFormatosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkMasIva = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTarifa = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.sbAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtUbicacion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.txtEan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescripcion = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbImprimir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbVaciar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.grdEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEtiquetasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VtosGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocusGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlbaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkMasIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Controls.Add(Me.grdEtiquetas)
        Me.PanelControl3.Controls.Add(Me.slueFormatos)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Controls.Add(Me.tnpBarra)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(23, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1198, 650)
        Me.PanelControl3.TabIndex = 1752
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(-117, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1794
        '
        'grdEtiquetas
        '
        Me.grdEtiquetas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEtiquetas.Location = New System.Drawing.Point(0, 149)
        Me.grdEtiquetas.MainView = Me.grdEtiquetasView
        Me.grdEtiquetas.Name = "grdEtiquetas"
        Me.grdEtiquetas.Size = New System.Drawing.Size(1198, 500)
        Me.grdEtiquetas.TabIndex = 1797
        Me.grdEtiquetas.UseEmbeddedNavigator = True
        Me.grdEtiquetas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEtiquetasView, Me.VtosGridView, Me.DocusGridView, Me.AlbaGridView, Me.GridView1})
        Me.grdEtiquetas.Visible = False
        '
        'grdEtiquetasView
        '
        Me.grdEtiquetasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEtiquetasBand})
        Me.grdEtiquetasView.GridControl = Me.grdEtiquetas
        Me.grdEtiquetasView.Name = "grdEtiquetasView"
        Me.grdEtiquetasView.OptionsBehavior.Editable = False
        Me.grdEtiquetasView.OptionsFind.FindDelay = 100
        Me.grdEtiquetasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdEtiquetasView.OptionsSelection.MultiSelect = True
        Me.grdEtiquetasView.OptionsView.ShowGroupPanel = False
        '
        'grdEtiquetasBand
        '
        Me.grdEtiquetasBand.Caption = "grdEtiquetasBand"
        Me.grdEtiquetasBand.Name = "grdEtiquetasBand"
        Me.grdEtiquetasBand.VisibleIndex = 0
        Me.grdEtiquetasBand.Width = 75
        '
        'VtosGridView
        '
        Me.VtosGridView.GridControl = Me.grdEtiquetas
        Me.VtosGridView.Name = "VtosGridView"
        Me.VtosGridView.OptionsView.ShowGroupPanel = False
        '
        'DocusGridView
        '
        Me.DocusGridView.GridControl = Me.grdEtiquetas
        Me.DocusGridView.Name = "DocusGridView"
        Me.DocusGridView.OptionsView.ShowGroupPanel = False
        '
        'AlbaGridView
        '
        Me.AlbaGridView.GridControl = Me.grdEtiquetas
        Me.AlbaGridView.Name = "AlbaGridView"
        Me.AlbaGridView.OptionsView.ShowGroupPanel = False
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grdEtiquetas
        Me.GridView1.Name = "GridView1"
        '
        'slueFormatos
        '
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(125, 12)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatos.Properties.Appearance.Options.UseFont = True
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueFormatosView
        Me.slueFormatos.Size = New System.Drawing.Size(265, 23)
        Me.slueFormatos.TabIndex = 1798
        Me.slueFormatos.Tag = ""
        '
        'slueFormatosView
        '
        Me.slueFormatosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueFormatosView.Name = "slueFormatosView"
        Me.slueFormatosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueFormatosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueFormatosView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(0, 649)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1198, 1)
        Me.LabelControl6.TabIndex = 1799
        Me.LabelControl6.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.slueSubFamilias)
        Me.PanelControl1.Controls.Add(Me.sbAceptar)
        Me.PanelControl1.Controls.Add(Me.txtUbicacion)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtPrecio)
        Me.PanelControl1.Controls.Add(Me.txtEan)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.cmdAceptar)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl62)
        Me.PanelControl1.Controls.Add(Me.txtDescripcion)
        Me.PanelControl1.Controls.Add(Me.txtCantidad)
        Me.PanelControl1.Controls.Add(Me.slueRef)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 42)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1198, 107)
        Me.PanelControl1.TabIndex = 1796
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.chkMasIva)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.txtTarifa)
        Me.PanelControl2.Location = New System.Drawing.Point(12, 6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(152, 83)
        Me.PanelControl2.TabIndex = 1591
        '
        'chkMasIva
        '
        Me.chkMasIva.EnterMoveNextControl = True
        Me.chkMasIva.Location = New System.Drawing.Point(14, 50)
        Me.chkMasIva.Name = "chkMasIva"
        Me.chkMasIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMasIva.Properties.Appearance.Options.UseFont = True
        Me.chkMasIva.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMasIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMasIva.Properties.AutoHeight = False
        Me.chkMasIva.Properties.AutoWidth = True
        Me.chkMasIva.Properties.Caption = "I.V.A. Incluído"
        Me.chkMasIva.Size = New System.Drawing.Size(96, 28)
        Me.chkMasIva.TabIndex = 1653
        Me.chkMasIva.Tag = ""
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(111, 15)
        Me.LabelControl3.TabIndex = 1653
        Me.LabelControl3.Text = "Seleccione una Tarifa"
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = "0"
        Me.txtTarifa.EnterMoveNextControl = True
        Me.txtTarifa.Location = New System.Drawing.Point(50, 24)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.NullText = "0"
        Me.txtTarifa.Size = New System.Drawing.Size(55, 23)
        Me.txtTarifa.TabIndex = 1651
        Me.txtTarifa.Tag = ""
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(183, 55)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl15.TabIndex = 1650
        Me.LabelControl15.Text = "SubFamilia"
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(183, 69)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Size = New System.Drawing.Size(257, 23)
        Me.slueSubFamilias.TabIndex = 1649
        Me.slueSubFamilias.Tag = "strCodSubFamilia"
        Me.slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'sbAceptar
        '
        Me.sbAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbAceptar.Appearance.Options.UseFont = True
        Me.sbAceptar.ImageOptions.SvgImage = CType(resources.GetObject("sbAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbAceptar.Location = New System.Drawing.Point(457, 69)
        Me.sbAceptar.Name = "sbAceptar"
        Me.sbAceptar.Size = New System.Drawing.Size(78, 23)
        Me.sbAceptar.TabIndex = 1648
        Me.sbAceptar.Text = "Aceptar"
        '
        'txtUbicacion
        '
        Me.txtUbicacion.Location = New System.Drawing.Point(762, 20)
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUbicacion.Properties.Appearance.Options.UseFont = True
        Me.txtUbicacion.Properties.AutoHeight = False
        Me.txtUbicacion.Size = New System.Drawing.Size(104, 23)
        Me.txtUbicacion.TabIndex = 1646
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(762, 5)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl13.TabIndex = 1645
        Me.LabelControl13.Text = "Ubicación"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(912, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl4.TabIndex = 1630
        Me.LabelControl4.Text = "Precio"
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = "0"
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(872, 20)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Cantidad"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Size = New System.Drawing.Size(69, 23)
        Me.txtPrecio.TabIndex = 1629
        Me.txtPrecio.Tag = ""
        '
        'txtEan
        '
        Me.txtEan.Location = New System.Drawing.Point(632, 20)
        Me.txtEan.Name = "txtEan"
        Me.txtEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEan.Properties.Appearance.Options.UseFont = True
        Me.txtEan.Properties.AutoHeight = False
        Me.txtEan.Size = New System.Drawing.Size(124, 23)
        Me.txtEan.TabIndex = 1628
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(632, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl2.TabIndex = 1625
        Me.LabelControl2.Text = "EAN"
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(1031, 9)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(78, 34)
        Me.cmdAceptar.TabIndex = 3
        Me.cmdAceptar.Text = "Aceptar"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(964, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl1.TabIndex = 1622
        Me.LabelControl1.Text = "Cantidad"
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.Appearance.Options.UseForeColor = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(327, 4)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl62.TabIndex = 1621
        Me.LabelControl62.Text = "Descripción"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Location = New System.Drawing.Point(327, 20)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Size = New System.Drawing.Size(299, 23)
        Me.txtDescripcion.TabIndex = 1
        Me.txtDescripcion.Tag = ""
        Me.txtDescripcion.ToolTipTitle = "Observaciones"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(950, 20)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(57, 23)
        Me.txtCantidad.TabIndex = 2
        Me.txtCantidad.Tag = ""
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.EnterMoveNextControl = True
        Me.slueRef.Location = New System.Drawing.Point(183, 20)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(138, 23)
        Me.slueRef.TabIndex = 0
        Me.slueRef.Tag = ""
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(183, 5)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl5.TabIndex = 1617
        Me.LabelControl5.Text = "Referencia"
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.NavButton3)
        Me.tnpBarra.Buttons.Add(Me.NavButton4)
        Me.tnpBarra.Buttons.Add(Me.nbImprimir)
        Me.tnpBarra.Buttons.Add(Me.nbVaciar)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory4"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpBarra.Location = New System.Drawing.Point(0, 0)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(1198, 42)
        Me.tnpBarra.TabIndex = 1795
        '
        'NavButton3
        '
        Me.NavButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton3.Appearance.Options.UseFont = True
        Me.NavButton3.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.AppearanceDisabled.Options.UseFont = True
        Me.NavButton3.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.AppearanceHovered.Options.UseFont = True
        Me.NavButton3.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.AppearanceSelected.Options.UseFont = True
        Me.NavButton3.Caption = "Formato Etiqueta:  "
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        '
        'NavButton4
        '
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(300, -1, -1, -1)
        '
        'nbImprimir
        '
        Me.nbImprimir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbImprimir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbImprimir.Appearance.Options.UseFont = True
        Me.nbImprimir.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImprimir.AppearanceDisabled.Options.UseFont = True
        Me.nbImprimir.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImprimir.AppearanceHovered.Options.UseFont = True
        Me.nbImprimir.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImprimir.AppearanceSelected.Options.UseFont = True
        Me.nbImprimir.Caption = "Imprimir"
        Me.nbImprimir.ImageOptions.SvgImage = CType(resources.GetObject("nbImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImprimir.Name = "nbImprimir"
        '
        'nbVaciar
        '
        Me.nbVaciar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbVaciar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVaciar.Appearance.Options.UseFont = True
        Me.nbVaciar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVaciar.AppearanceDisabled.Options.UseFont = True
        Me.nbVaciar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVaciar.AppearanceHovered.Options.UseFont = True
        Me.nbVaciar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVaciar.AppearanceSelected.Options.UseFont = True
        Me.nbVaciar.Caption = "Vaciar Rejilla"
        Me.nbVaciar.ImageOptions.SvgImage = CType(resources.GetObject("nbVaciar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVaciar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVaciar.Name = "nbVaciar"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(23, 650)
        Me.LabelControl7.TabIndex = 1822
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(0, 650)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1221, 23)
        Me.LabelControl8.TabIndex = 1821
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl9.Location = New System.Drawing.Point(1221, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(23, 673)
        Me.LabelControl9.TabIndex = 1823
        '
        'frmEtiquetas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1244, 673)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl9)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmEtiquetas.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEtiquetas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.grdEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEtiquetasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VtosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocusGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlbaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.chkMasIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdEtiquetas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEtiquetasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEtiquetasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents VtosGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DocusGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents AlbaGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueFormatos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueFormatosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMasIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSubFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents sbAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtUbicacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescripcion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbImprimir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVaciar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
End Class
