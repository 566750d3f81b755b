<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguimiento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeguimiento))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.sbAñadir = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAvisos = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaProxAviso = New DevExpress.XtraEditors.DateEdit()
        Me.rgAvisos = New DevExpress.XtraEditors.RadioGroup()
        Me.txtConversacion = New DevExpress.XtraEditors.MemoEdit()
        Me.grdConversaciones = New DevExpress.XtraGrid.GridControl()
        Me.grdConversacionesView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colnumId = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaSeg = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colHora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrComentariosSeg = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrUsuario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblFecha = New DevExpress.XtraEditors.LabelControl()
        Me.cmdActu = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.lblNombreEvento = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAvisos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConversacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConversaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConversacionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'sbAñadir
        '
        Me.sbAñadir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbAñadir.Appearance.Options.UseFont = True
        Me.sbAñadir.ImageOptions.SvgImage = CType(resources.GetObject("sbAñadir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbAñadir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbAñadir.Location = New System.Drawing.Point(484, 68)
        Me.sbAñadir.Name = "sbAñadir"
        Me.sbAñadir.Size = New System.Drawing.Size(79, 36)
        Me.sbAñadir.TabIndex = 1803
        Me.sbAñadir.Text = "Aceptar"
        '
        'lblAvisos
        '
        Me.lblAvisos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisos.Appearance.Options.UseFont = True
        Me.lblAvisos.Appearance.Options.UseTextOptions = True
        Me.lblAvisos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblAvisos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.lblAvisos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAvisos.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblAvisos.Location = New System.Drawing.Point(720, 4)
        Me.lblAvisos.Name = "lblAvisos"
        Me.lblAvisos.Size = New System.Drawing.Size(122, 15)
        Me.lblAvisos.TabIndex = 1616
        Me.lblAvisos.Text = "Próximo Contacto en..."
        Me.lblAvisos.Visible = False
        '
        'dtFechaProxAviso
        '
        Me.dtFechaProxAviso.EditValue = ""
        Me.dtFechaProxAviso.EnterMoveNextControl = True
        Me.dtFechaProxAviso.Location = New System.Drawing.Point(858, 54)
        Me.dtFechaProxAviso.Name = "dtFechaProxAviso"
        Me.dtFechaProxAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaProxAviso.Properties.Appearance.Options.UseFont = True
        Me.dtFechaProxAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaProxAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaProxAviso.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaProxAviso.Properties.EditFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaProxAviso.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaProxAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFechaProxAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaProxAviso.Size = New System.Drawing.Size(82, 24)
        Me.dtFechaProxAviso.TabIndex = 1614
        Me.dtFechaProxAviso.Tag = ""
        Me.dtFechaProxAviso.Visible = False
        '
        'rgAvisos
        '
        Me.rgAvisos.Location = New System.Drawing.Point(720, 22)
        Me.rgAvisos.Name = "rgAvisos"
        Me.rgAvisos.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgAvisos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAvisos.Properties.Appearance.Options.UseBorderColor = True
        Me.rgAvisos.Properties.Appearance.Options.UseFont = True
        Me.rgAvisos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgAvisos.Properties.Columns = 4
        Me.rgAvisos.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgAvisos.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "7 Días"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "15 Días"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "30 Días")})
        Me.rgAvisos.Size = New System.Drawing.Size(220, 29)
        Me.rgAvisos.TabIndex = 1612
        Me.rgAvisos.Visible = False
        '
        'txtConversacion
        '
        Me.txtConversacion.Location = New System.Drawing.Point(0, 55)
        Me.txtConversacion.Name = "txtConversacion"
        Me.txtConversacion.Properties.AdvancedModeOptions.Label = "Introduzca el Texto:"
        Me.txtConversacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConversacion.Properties.Appearance.Options.UseFont = True
        Me.txtConversacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConversacion.Size = New System.Drawing.Size(473, 49)
        Me.txtConversacion.TabIndex = 1623
        Me.txtConversacion.Tag = "strNotas"
        Me.txtConversacion.ToolTipTitle = "Observaciones"
        '
        'grdConversaciones
        '
        Me.grdConversaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdConversaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdConversaciones.Location = New System.Drawing.Point(2, 2)
        Me.grdConversaciones.MainView = Me.grdConversacionesView
        Me.grdConversaciones.Name = "grdConversaciones"
        Me.grdConversaciones.Size = New System.Drawing.Size(938, 566)
        Me.grdConversaciones.TabIndex = 1804
        Me.grdConversaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdConversacionesView})
        '
        'grdConversacionesView
        '
        Me.grdConversacionesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnumId, Me.colfecFechaSeg, Me.colHora, Me.colstrComentariosSeg, Me.colstrUsuario})
        Me.grdConversacionesView.ColumnSet.GroupColumn = Me.colfecFechaSeg
        Me.grdConversacionesView.GridControl = Me.grdConversaciones
        Me.grdConversacionesView.Name = "grdConversacionesView"
        Me.grdConversacionesView.OptionsFind.FindDelay = 100
        Me.grdConversacionesView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdConversacionesView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.grdConversacionesView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.grdConversacionesView.OptionsTiles.IndentBetweenGroups = 0
        Me.grdConversacionesView.OptionsTiles.IndentBetweenItems = 0
        Me.grdConversacionesView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.grdConversacionesView.OptionsTiles.ItemSize = New System.Drawing.Size(365, 110)
        Me.grdConversacionesView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.grdConversacionesView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdConversacionesView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.grdConversacionesView.OptionsTiles.RowCount = 0
        Me.grdConversacionesView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfecFechaSeg, DevExpress.Data.ColumnSortOrder.Ascending)})
        TableColumnDefinition1.Length.Value = 322.0R
        Me.grdConversacionesView.TileColumns.Add(TableColumnDefinition1)
        Me.grdConversacionesView.TileHtmlTemplate.Styles = resources.GetString("grdConversacionesView.TileHtmlTemplate.Styles")
        Me.grdConversacionesView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdConversacionesView.TileHtmlTemplate.Template = resources.GetString("grdConversacionesView.TileHtmlTemplate.Template")
        '
        'colnumId
        '
        Me.colnumId.FieldName = "numId"
        Me.colnumId.Name = "colnumId"
        Me.colnumId.Visible = True
        Me.colnumId.VisibleIndex = 0
        '
        'colfecFechaSeg
        '
        Me.colfecFechaSeg.FieldName = "fecFechaSeg"
        Me.colfecFechaSeg.Name = "colfecFechaSeg"
        Me.colfecFechaSeg.Visible = True
        Me.colfecFechaSeg.VisibleIndex = 1
        '
        'colHora
        '
        Me.colHora.DisplayFormat.FormatString = "t"
        Me.colHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colHora.FieldName = "Hora"
        Me.colHora.Name = "colHora"
        Me.colHora.Visible = True
        Me.colHora.VisibleIndex = 2
        '
        'colstrComentariosSeg
        '
        Me.colstrComentariosSeg.FieldName = "strComentariosSeg"
        Me.colstrComentariosSeg.Name = "colstrComentariosSeg"
        Me.colstrComentariosSeg.Visible = True
        Me.colstrComentariosSeg.VisibleIndex = 3
        '
        'colstrUsuario
        '
        Me.colstrUsuario.FieldName = "strUsuario"
        Me.colstrUsuario.Name = "colstrUsuario"
        Me.colstrUsuario.Visible = True
        Me.colstrUsuario.VisibleIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdConversaciones)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(20, 134)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(942, 570)
        Me.PanelControl1.TabIndex = 1806
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblFecha)
        Me.PanelControl3.Controls.Add(Me.cmdActu)
        Me.PanelControl3.Controls.Add(Me.SearchControl1)
        Me.PanelControl3.Controls.Add(Me.lblNombreEvento)
        Me.PanelControl3.Controls.Add(Me.lblAvisos)
        Me.PanelControl3.Controls.Add(Me.dtFechaProxAviso)
        Me.PanelControl3.Controls.Add(Me.txtConversacion)
        Me.PanelControl3.Controls.Add(Me.rgAvisos)
        Me.PanelControl3.Controls.Add(Me.sbAñadir)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(962, 134)
        Me.PanelControl3.TabIndex = 1807
        '
        'lblFecha
        '
        Me.lblFecha.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Appearance.Options.UseFont = True
        Me.lblFecha.Appearance.Options.UseTextOptions = True
        Me.lblFecha.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblFecha.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.lblFecha.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFecha.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblFecha.Location = New System.Drawing.Point(720, 59)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(128, 15)
        Me.lblFecha.TabIndex = 1806
        Me.lblFecha.Text = "FechaPróximo Contacto"
        Me.lblFecha.Visible = False
        '
        'cmdActu
        '
        Me.cmdActu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActu.Appearance.Options.UseFont = True
        Me.cmdActu.ImageOptions.SvgImage = CType(resources.GetObject("cmdActu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActu.Location = New System.Drawing.Point(858, 80)
        Me.cmdActu.Name = "cmdActu"
        Me.cmdActu.Size = New System.Drawing.Size(82, 24)
        Me.cmdActu.TabIndex = 1805
        Me.cmdActu.Text = "Actualizar"
        Me.cmdActu.Visible = False
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdConversaciones
        Me.SearchControl1.Location = New System.Drawing.Point(1, 105)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.SearchControl1.Properties.Client = Me.grdConversaciones
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowMRUButton = True
        Me.SearchControl1.Size = New System.Drawing.Size(191, 26)
        Me.SearchControl1.TabIndex = 1709
        '
        'lblNombreEvento
        '
        Me.lblNombreEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreEvento.Appearance.Options.UseFont = True
        Me.lblNombreEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNombreEvento.Location = New System.Drawing.Point(6, 5)
        Me.lblNombreEvento.Name = "lblNombreEvento"
        Me.lblNombreEvento.Size = New System.Drawing.Size(708, 26)
        Me.lblNombreEvento.TabIndex = 1804
        Me.lblNombreEvento.Text = "SEGUIMIENTO"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(962, 134)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 570)
        Me.LabelControl6.TabIndex = 1810
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 704)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(962, 20)
        Me.LabelControl4.TabIndex = 1809
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 724)
        Me.LabelControl5.TabIndex = 1808
        '
        'frmSeguimiento
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 724)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl5)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmSeguimiento.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeguimiento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seguimiento"
        CType(Me.dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgAvisos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConversacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConversaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConversacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents sbAñadir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFechaProxAviso As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgAvisos As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtConversacion As DevExpress.XtraEditors.MemoEdit
    Private WithEvents grdConversaciones As DevExpress.XtraGrid.GridControl
    Private WithEvents grdConversacionesView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colnumId As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfecFechaSeg As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colHora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colstrComentariosSeg As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colstrUsuario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvisos As DevExpress.XtraEditors.LabelControl
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents lblNombreEvento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdActu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFecha As DevExpress.XtraEditors.LabelControl
End Class
