<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaquetes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaquetes))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.grdPaquetes = New DevExpress.XtraGrid.GridControl()
        Me.grdPaquetesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBAND1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelAltas = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSalirAltas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.lblCantidad = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRefPermanece = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefPermaneceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdBuscarGrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdModificar = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.cmdBuscarPaquetes = New DevExpress.XtraEditors.SimpleButton()
        Me.sluePaquetes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.sluePaquetesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grdPaquetes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPaquetesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAltas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltas.SuspendLayout()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefPermanece.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefPermaneceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePaquetes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePaquetesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.grdPaquetes)
        Me.PanelControl2.Controls.Add(Me.PanelAltas)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(956, 795)
        Me.PanelControl2.TabIndex = 1752
        '
        'grdPaquetes
        '
        Me.grdPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPaquetes.Location = New System.Drawing.Point(20, 227)
        Me.grdPaquetes.MainView = Me.grdPaquetesView
        Me.grdPaquetes.Name = "grdPaquetes"
        Me.grdPaquetes.Size = New System.Drawing.Size(916, 547)
        Me.grdPaquetes.TabIndex = 1802
        Me.grdPaquetes.UseEmbeddedNavigator = True
        Me.grdPaquetes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPaquetesView})
        Me.grdPaquetes.Visible = False
        '
        'grdPaquetesView
        '
        Me.grdPaquetesView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdPaquetesView.Appearance.Preview.Image = CType(resources.GetObject("grdPaquetesView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdPaquetesView.Appearance.Preview.Options.UseImage = True
        Me.grdPaquetesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBAND1})
        Me.grdPaquetesView.GridControl = Me.grdPaquetes
        Me.grdPaquetesView.Name = "grdPaquetesView"
        Me.grdPaquetesView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdPaquetesView.OptionsFind.FindDelay = 100
        Me.grdPaquetesView.OptionsView.ShowGroupPanel = False
        '
        'GridBAND1
        '
        Me.GridBAND1.Name = "GridBAND1"
        Me.GridBAND1.VisibleIndex = 0
        '
        'PanelAltas
        '
        Me.PanelAltas.Controls.Add(Me.cmdSalirAltas)
        Me.PanelAltas.Controls.Add(Me.txtCantidad)
        Me.PanelAltas.Controls.Add(Me.lblCantidad)
        Me.PanelAltas.Controls.Add(Me.txtDescripcion)
        Me.PanelAltas.Controls.Add(Me.slueOperarios)
        Me.PanelAltas.Controls.Add(Me.slueRefPermanece)
        Me.PanelAltas.Controls.Add(Me.cmdBuscarGrupo)
        Me.PanelAltas.Controls.Add(Me.cmdAceptar)
        Me.PanelAltas.Controls.Add(Me.txtPrecio)
        Me.PanelAltas.Controls.Add(Me.LabelControl12)
        Me.PanelAltas.Controls.Add(Me.LabelControl11)
        Me.PanelAltas.Controls.Add(Me.slueGrupos)
        Me.PanelAltas.Controls.Add(Me.LabelControl10)
        Me.PanelAltas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAltas.Location = New System.Drawing.Point(20, 144)
        Me.PanelAltas.Name = "PanelAltas"
        Me.PanelAltas.Size = New System.Drawing.Size(916, 83)
        Me.PanelAltas.TabIndex = 1806
        Me.PanelAltas.Visible = False
        '
        'cmdSalirAltas
        '
        Me.cmdSalirAltas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdSalirAltas.Appearance.Options.UseFont = True
        Me.cmdSalirAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSalirAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalirAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalirAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalirAltas.Location = New System.Drawing.Point(787, 44)
        Me.cmdSalirAltas.Name = "cmdSalirAltas"
        Me.cmdSalirAltas.Size = New System.Drawing.Size(23, 23)
        Me.cmdSalirAltas.TabIndex = 2246
        '
        'txtCantidad
        '
        Me.txtCantidad.Location = New System.Drawing.Point(559, 44)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Size = New System.Drawing.Size(66, 23)
        Me.txtCantidad.TabIndex = 1822
        '
        'lblCantidad
        '
        Me.lblCantidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Appearance.Options.UseFont = True
        Me.lblCantidad.Location = New System.Drawing.Point(568, 27)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(48, 15)
        Me.lblCantidad.TabIndex = 1823
        Me.lblCantidad.Text = "Cantidad"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(201, 44)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(331, 23)
        Me.txtDescripcion.TabIndex = 1821
        Me.txtDescripcion.Tag = ""
        Me.txtDescripcion.ToolTipTitle = "Domicilio"
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(529, 44)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueOperarios.Properties.Appearance.Options.UseFont = True
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Size = New System.Drawing.Size(24, 23)
        Me.slueOperarios.TabIndex = 1820
        Me.slueOperarios.Tag = ""
        Me.slueOperarios.Visible = False
        '
        'slueViewOperarios
        '
        Me.slueViewOperarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewOperarios.Name = "slueViewOperarios"
        Me.slueViewOperarios.OptionsFind.FindDelay = 100
        Me.slueViewOperarios.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewOperarios.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewOperarios.OptionsView.ShowGroupPanel = False
        '
        'slueRefPermanece
        '
        Me.slueRefPermanece.EditValue = ""
        Me.slueRefPermanece.Location = New System.Drawing.Point(529, 44)
        Me.slueRefPermanece.Name = "slueRefPermanece"
        Me.slueRefPermanece.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRefPermanece.Properties.Appearance.Options.UseFont = True
        Me.slueRefPermanece.Properties.AutoHeight = False
        Me.slueRefPermanece.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueRefPermanece.Properties.NullText = ""
        Me.slueRefPermanece.Properties.PopupView = Me.slueRefPermaneceView
        Me.slueRefPermanece.Size = New System.Drawing.Size(24, 23)
        Me.slueRefPermanece.TabIndex = 1819
        Me.slueRefPermanece.Tag = ""
        Me.slueRefPermanece.Visible = False
        '
        'slueRefPermaneceView
        '
        Me.slueRefPermaneceView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefPermaneceView.Name = "slueRefPermaneceView"
        Me.slueRefPermaneceView.OptionsFind.FindDelay = 100
        Me.slueRefPermaneceView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefPermaneceView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefPermaneceView.OptionsView.ShowGroupPanel = False
        '
        'cmdBuscarGrupo
        '
        Me.cmdBuscarGrupo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBuscarGrupo.Appearance.Options.UseFont = True
        Me.cmdBuscarGrupo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdBuscarGrupo.ImageOptions.SvgImage = CType(resources.GetObject("cmdBuscarGrupo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBuscarGrupo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBuscarGrupo.Location = New System.Drawing.Point(27, 19)
        Me.cmdBuscarGrupo.Name = "cmdBuscarGrupo"
        Me.cmdBuscarGrupo.Size = New System.Drawing.Size(25, 23)
        Me.cmdBuscarGrupo.TabIndex = 1818
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(703, 44)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(78, 23)
        Me.cmdAceptar.TabIndex = 1816
        Me.cmdAceptar.Text = "Aceptar"
        '
        'txtPrecio
        '
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(631, 44)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Size = New System.Drawing.Size(66, 23)
        Me.txtPrecio.TabIndex = 1814
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(640, 27)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl12.TabIndex = 1815
        Me.LabelControl12.Text = "Precio"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(201, 27)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl11.TabIndex = 1812
        Me.LabelControl11.Text = "Descripción"
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(27, 44)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Size = New System.Drawing.Size(168, 23)
        Me.slueGrupos.TabIndex = 1811
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(58, 27)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl10.TabIndex = 1810
        Me.LabelControl10.Text = "Grupo"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 144)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 630)
        Me.LabelControl5.TabIndex = 1804
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 774)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(936, 20)
        Me.LabelControl7.TabIndex = 1803
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(936, 144)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 650)
        Me.LabelControl8.TabIndex = 1805
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 794)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(956, 1)
        Me.LabelControl4.TabIndex = 1698
        Me.LabelControl4.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.cmdSeleccionar)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.cmdModificar)
        Me.PanelControl3.Controls.Add(Me.scBuscar)
        Me.PanelControl3.Controls.Add(Me.cmdBuscarPaquetes)
        Me.PanelControl3.Controls.Add(Me.sluePaquetes)
        Me.PanelControl3.Controls.Add(Me.LabelControl43)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(956, 144)
        Me.PanelControl3.TabIndex = 1812
        '
        'cmdSeleccionar
        '
        Me.cmdSeleccionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleccionar.Appearance.Options.UseFont = True
        Me.cmdSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSeleccionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSeleccionar.Location = New System.Drawing.Point(807, 22)
        Me.cmdSeleccionar.Name = "cmdSeleccionar"
        Me.cmdSeleccionar.Size = New System.Drawing.Size(129, 44)
        Me.cmdSeleccionar.TabIndex = 2248
        Me.cmdSeleccionar.Text = "Seleccionar"
        Me.cmdSeleccionar.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(78, 67)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl2.TabIndex = 2246
        Me.LabelControl2.Text = "Paquete"
        '
        'cmdModificar
        '
        Me.cmdModificar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdModificar.Appearance.Options.UseFont = True
        Me.cmdModificar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdModificar.ImageOptions.SvgImage = CType(resources.GetObject("cmdModificar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdModificar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdModificar.Location = New System.Drawing.Point(472, 84)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(23, 23)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.Text = "Modificar Paquete de Productos"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdModificar.SuperTip = SuperToolTip1
        Me.cmdModificar.TabIndex = 2245
        Me.cmdModificar.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdPaquetes
        Me.scBuscar.Location = New System.Drawing.Point(47, 113)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscar.Properties.Appearance.Options.UseFont = True
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Activar Filtros"
        ToolTipItem2.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem3.Text = "Exportar a Excel"
        ToolTipItem3.Text = "Exporta la Rejilla a Excel"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Guardar Rejilla"
        ToolTipItem4.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem5.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Agrupar Celdas"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Combina las Celdas de igual Valor"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem7.Text = "Quitar Filtros"
        ToolTipItem7.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem7.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdPaquetes
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutomaticDefaultGlyph
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2244
        Me.scBuscar.Visible = False
        '
        'cmdBuscarPaquetes
        '
        Me.cmdBuscarPaquetes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBuscarPaquetes.Appearance.Options.UseFont = True
        Me.cmdBuscarPaquetes.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdBuscarPaquetes.ImageOptions.SvgImage = CType(resources.GetObject("cmdBuscarPaquetes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBuscarPaquetes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBuscarPaquetes.Location = New System.Drawing.Point(47, 59)
        Me.cmdBuscarPaquetes.Name = "cmdBuscarPaquetes"
        Me.cmdBuscarPaquetes.Size = New System.Drawing.Size(25, 23)
        Me.cmdBuscarPaquetes.TabIndex = 1811
        '
        'sluePaquetes
        '
        Me.sluePaquetes.EditValue = " "
        Me.sluePaquetes.Location = New System.Drawing.Point(47, 84)
        Me.sluePaquetes.Name = "sluePaquetes"
        Me.sluePaquetes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sluePaquetes.Properties.Appearance.Options.UseFont = True
        Me.sluePaquetes.Properties.AutoHeight = False
        Me.sluePaquetes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.sluePaquetes.Properties.NullText = ""
        Me.sluePaquetes.Properties.PopupView = Me.sluePaquetesView
        Me.sluePaquetes.Size = New System.Drawing.Size(419, 23)
        Me.sluePaquetes.TabIndex = 1809
        '
        'sluePaquetesView
        '
        Me.sluePaquetesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePaquetesView.Name = "sluePaquetesView"
        Me.sluePaquetesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePaquetesView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(47, 12)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(243, 25)
        Me.LabelControl43.TabIndex = 1810
        Me.LabelControl43.Text = "PAQUETES DE PRODUCTOS"
        '
        'frmPaquetes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(956, 795)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("frmPaquetes.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPaquetes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paquetes de Productos"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grdPaquetes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPaquetesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAltas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltas.ResumeLayout(False)
        Me.PanelAltas.PerformLayout()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefPermanece.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefPermaneceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePaquetes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePaquetesView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelAltas As DevExpress.XtraEditors.PanelControl
    Public WithEvents grdPaquetes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPaquetesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBAND1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents sluePaquetes As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents sluePaquetesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdBuscarPaquetes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdBuscarGrupo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueRefPermanece As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefPermaneceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueOperarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewOperarios As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCantidad As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdModificar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdSalirAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdSeleccionar As DevExpress.XtraEditors.SimpleButton
End Class
