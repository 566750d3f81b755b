<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVistaEventos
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVistaEventos))
        Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFechaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFechaEventoFin = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colLugar = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFoto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colNombre = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colUsuario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colIdUsuario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colNombreEtapa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colUltContacto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colProxContacto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colAdjuntos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colObserva = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsNombreEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColorTexto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColor1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColor2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.popupDelete = New DevExpress.XtraEditors.HtmlContentPopup(Me.components)
        Me.popupReply = New DevExpress.XtraEditors.HtmlContentPopup(Me.components)
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cboOpciones = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdNuevo = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPie = New DevExpress.XtraEditors.LabelControl()
        Me.chkFfinPasada = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupReply, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cboOpciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFfinPasada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colNombreCliente
        '
        Me.colNombreCliente.Caption = "Nombre Evento"
        Me.colNombreCliente.FieldName = "strNombreCliente"
        Me.colNombreCliente.Name = "colNombreCliente"
        Me.colNombreCliente.Visible = True
        Me.colNombreCliente.VisibleIndex = 0
        '
        'colFechaEvento
        '
        Me.colFechaEvento.Caption = "Fecha Evento"
        Me.colFechaEvento.FieldName = "fFechaEvento"
        Me.colFechaEvento.Name = "colFechaEvento"
        Me.colFechaEvento.Visible = True
        Me.colFechaEvento.VisibleIndex = 3
        '
        'colFechaEventoFin
        '
        Me.colFechaEventoFin.Caption = "Fecha Evento Fin"
        Me.colFechaEventoFin.FieldName = "fFechaEventoFin"
        Me.colFechaEventoFin.Name = "colFechaEventoFin"
        Me.colFechaEventoFin.Visible = True
        Me.colFechaEventoFin.VisibleIndex = 4
        '
        'colLugar
        '
        Me.colLugar.Caption = "Lugar"
        Me.colLugar.FieldName = "sLugar"
        Me.colLugar.Name = "colLugar"
        Me.colLugar.Visible = True
        Me.colLugar.VisibleIndex = 5
        '
        'colFoto
        '
        Me.colFoto.Caption = "Foto"
        Me.colFoto.FieldName = "imgFoto"
        Me.colFoto.Name = "colFoto"
        Me.colFoto.Visible = True
        Me.colFoto.VisibleIndex = 11
        '
        'colNombre
        '
        Me.colNombre.Caption = "Nombre"
        Me.colNombre.FieldName = "strNombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.Visible = True
        Me.colNombre.VisibleIndex = 7
        '
        'colUsuario
        '
        Me.colUsuario.AppearanceCell.Options.UseTextOptions = True
        Me.colUsuario.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colUsuario.Caption = "Usuario"
        Me.colUsuario.FieldName = "strUsuario"
        Me.colUsuario.Name = "colUsuario"
        Me.colUsuario.Visible = True
        Me.colUsuario.VisibleIndex = 17
        '
        'grdEventos
        '
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEventos.Location = New System.Drawing.Point(20, 43)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(1789, 880)
        Me.grdEventos.TabIndex = 2
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNombreCliente, Me.colnumID, Me.colIdUsuario, Me.colFechaEvento, Me.colFechaEventoFin, Me.colLugar, Me.colNombreEtapa, Me.colNombre, Me.colUltContacto, Me.colProxContacto, Me.colAdjuntos, Me.colFoto, Me.colObserva, Me.colsNombreEvento, Me.colColorTexto, Me.colColor1, Me.colColor2, Me.colUsuario})
        Me.grdEventosView.ColumnSet.GroupColumn = Me.colNombreEtapa
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.HtmlImages = Me.svgImageCollection
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsDragDrop.AllowDrag = True
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.UseFocusedStateAppearance
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 11
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(365, 130)
        Me.grdEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        Me.grdEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdEventosView.OptionsView.ShowViewCaption = True
        Me.grdEventosView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colNombreEtapa, DevExpress.Data.ColumnSortOrder.Descending)})
        TableColumnDefinition1.Length.Value = 322.0R
        Me.grdEventosView.TileColumns.Add(TableColumnDefinition1)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        Me.grdEventosView.ViewCaption = "EVENTOS"
        '
        'colnumID
        '
        Me.colnumID.Caption = "ID"
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 1
        '
        'colIdUsuario
        '
        Me.colIdUsuario.Caption = "ID Usuario"
        Me.colIdUsuario.FieldName = "numIdUsuario"
        Me.colIdUsuario.Name = "colIdUsuario"
        Me.colIdUsuario.Visible = True
        Me.colIdUsuario.VisibleIndex = 2
        '
        'colNombreEtapa
        '
        Me.colNombreEtapa.Caption = "Nombre Etapa"
        Me.colNombreEtapa.FieldName = "sNombreEtapa"
        Me.colNombreEtapa.Name = "colNombreEtapa"
        Me.colNombreEtapa.Visible = True
        Me.colNombreEtapa.VisibleIndex = 6
        '
        'colUltContacto
        '
        Me.colUltContacto.Caption = "Fecha Ult. Contacto"
        Me.colUltContacto.FieldName = "fUltContacto"
        Me.colUltContacto.Name = "colUltContacto"
        Me.colUltContacto.Visible = True
        Me.colUltContacto.VisibleIndex = 8
        '
        'colProxContacto
        '
        Me.colProxContacto.Caption = "Fecha Prox. Contacto"
        Me.colProxContacto.FieldName = "fProxContacto"
        Me.colProxContacto.Name = "colProxContacto"
        Me.colProxContacto.Visible = True
        Me.colProxContacto.VisibleIndex = 9
        '
        'colAdjuntos
        '
        Me.colAdjuntos.Caption = "Adjuntos"
        Me.colAdjuntos.FieldName = "bolAdjuntos"
        Me.colAdjuntos.Name = "colAdjuntos"
        Me.colAdjuntos.Visible = True
        Me.colAdjuntos.VisibleIndex = 10
        '
        'colObserva
        '
        Me.colObserva.Caption = "Observa"
        Me.colObserva.FieldName = "strObserva"
        Me.colObserva.Name = "colObserva"
        Me.colObserva.Visible = True
        Me.colObserva.VisibleIndex = 12
        '
        'colsNombreEvento
        '
        Me.colsNombreEvento.Caption = "Telefono1"
        Me.colsNombreEvento.FieldName = "sNombreEvento"
        Me.colsNombreEvento.Name = "colsNombreEvento"
        Me.colsNombreEvento.Visible = True
        Me.colsNombreEvento.VisibleIndex = 13
        '
        'colColorTexto
        '
        Me.colColorTexto.Caption = "Color Texto"
        Me.colColorTexto.FieldName = "nColorTexto"
        Me.colColorTexto.Name = "colColorTexto"
        Me.colColorTexto.Visible = True
        Me.colColorTexto.VisibleIndex = 14
        '
        'colColor1
        '
        Me.colColor1.Caption = "Color1"
        Me.colColor1.FieldName = "nColor1"
        Me.colColor1.Name = "colColor1"
        Me.colColor1.Visible = True
        Me.colColor1.VisibleIndex = 15
        '
        'colColor2
        '
        Me.colColor2.Caption = "Color2"
        Me.colColor2.FieldName = "nColor2"
        Me.colColor2.Name = "colColor2"
        Me.colColor2.Visible = True
        Me.colColor2.VisibleIndex = 16
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("Conversaciones", CType(resources.GetObject("svgImageCollection.Conversaciones"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Adjuntos", "image://svgimages/business objects/bo_fileattachment.svg")
        Me.svgImageCollection.Add("Evento", CType(resources.GetObject("svgImageCollection.Evento"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("golden", CType(resources.GetObject("svgImageCollection.golden"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("limegreen", CType(resources.GetObject("svgImageCollection.limegreen"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("blue", CType(resources.GetObject("svgImageCollection.blue"), DevExpress.Utils.Svg.SvgImage))
        '
        'popupDelete
        '
        Me.popupDelete.HtmlTemplate.Styles = resources.GetString("popupDelete.HtmlTemplate.Styles")
        Me.popupDelete.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <div class=""shadow"">$Delete message from {From}</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        '
        'popupReply
        '
        Me.popupReply.HtmlTemplate.Styles = resources.GetString("popupReply.HtmlTemplate.Styles")
        Me.popupReply.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <div class=""shadow"">$Reply to message from {From}</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdEventos
        Me.SearchControl1.Location = New System.Drawing.Point(21, 11)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.SearchControl1.Properties.Client = Me.grdEventos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowMRUButton = True
        Me.SearchControl1.Size = New System.Drawing.Size(152, 23)
        Me.SearchControl1.TabIndex = 1708
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.cboOpciones)
        Me.PanelControl1.Controls.Add(Me.cmdNuevo)
        Me.PanelControl1.Controls.Add(Me.lblPie)
        Me.PanelControl1.Controls.Add(Me.chkFfinPasada)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.SearchControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1829, 43)
        Me.PanelControl1.TabIndex = 1709
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(741, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl3.TabIndex = 2300
        Me.LabelControl3.Text = "Control Stripe:"
        '
        'cboOpciones
        '
        Me.cboOpciones.EnterMoveNextControl = True
        Me.cboOpciones.Location = New System.Drawing.Point(823, 10)
        Me.cboOpciones.Name = "cboOpciones"
        Me.cboOpciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpciones.Properties.Appearance.Options.UseFont = True
        Me.cboOpciones.Properties.AutoHeight = False
        Me.cboOpciones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpciones.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpciones.Size = New System.Drawing.Size(250, 23)
        Me.cboOpciones.TabIndex = 2299
        Me.cboOpciones.Tag = ""
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevo.Appearance.Options.UseFont = True
        Me.cmdNuevo.Appearance.Options.UseTextOptions = True
        Me.cmdNuevo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmdNuevo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdNuevo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevo.AppearanceHovered.Options.UseFont = True
        Me.cmdNuevo.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevo.AppearancePressed.Options.UseFont = True
        Me.cmdNuevo.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevo.Location = New System.Drawing.Point(1163, 9)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdNuevo.Size = New System.Drawing.Size(114, 27)
        Me.cmdNuevo.TabIndex = 2298
        Me.cmdNuevo.Text = "Nuevo Evento"
        '
        'lblPie
        '
        Me.lblPie.AccessibleName = "NOCAMBIAR"
        Me.lblPie.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblPie.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPie.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblPie.Appearance.Options.UseBackColor = True
        Me.lblPie.Appearance.Options.UseFont = True
        Me.lblPie.Appearance.Options.UseForeColor = True
        Me.lblPie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPie.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPie.Location = New System.Drawing.Point(1325, 2)
        Me.lblPie.Name = "lblPie"
        Me.lblPie.Size = New System.Drawing.Size(502, 33)
        Me.lblPie.TabIndex = 2297
        Me.lblPie.Text = "      Realizando el Cambio de Etapa, por favor espere..."
        Me.lblPie.Visible = False
        '
        'chkFfinPasada
        '
        Me.chkFfinPasada.EditValue = True
        Me.chkFfinPasada.EnterMoveNextControl = True
        Me.chkFfinPasada.Location = New System.Drawing.Point(270, 12)
        Me.chkFfinPasada.Name = "chkFfinPasada"
        Me.chkFfinPasada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFfinPasada.Properties.Appearance.Options.UseFont = True
        Me.chkFfinPasada.Properties.AutoHeight = False
        Me.chkFfinPasada.Properties.Caption = "No Mostrar Eventos con Fecha Fin Pasada"
        Me.chkFfinPasada.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkFfinPasada.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkFfinPasada.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkFfinPasada.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.chkFfinPasada.Size = New System.Drawing.Size(263, 20)
        Me.chkFfinPasada.TabIndex = 2296
        Me.chkFfinPasada.Tag = ""
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(2, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1825, 6)
        Me.LabelControl1.TabIndex = 2295
        '
        'HtmlTemplate1
        '
        Me.HtmlTemplate1.Name = "HtmlTemplate1"
        Me.HtmlTemplate1.Styles = resources.GetString("HtmlTemplate1.Styles")
        Me.HtmlTemplate1.Template = resources.GetString("HtmlTemplate1.Template")
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1809, 43)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 900)
        Me.LabelControl6.TabIndex = 1760
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 900)
        Me.LabelControl5.TabIndex = 1758
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(20, 923)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1789, 20)
        Me.LabelControl2.TabIndex = 2298
        '
        'frmVistaEventos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1829, 943)
        Me.Controls.Add(Me.grdEventos)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmVistaEventos"
        Me.Text = "Eventos"
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupReply, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cboOpciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFfinPasada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents grdEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents grdEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Private WithEvents popupDelete As DevExpress.XtraEditors.HtmlContentPopup
    Private WithEvents popupReply As DevExpress.XtraEditors.HtmlContentPopup
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colIdUsuario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFechaEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFechaEventoFin As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colLugar As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colNombreEtapa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colUltContacto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colProxContacto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAdjuntos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFoto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsNombreEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColorTexto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColor1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColor2 As DevExpress.XtraGrid.Columns.TileViewColumn
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents colUsuario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents colObserva As DevExpress.XtraGrid.Columns.TileViewColumn
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkFfinPasada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblPie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdNuevo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboOpciones As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents HtmlTemplate1 As DevExpress.Utils.Html.HtmlTemplate
End Class
