<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportadorTarifas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportadorTarifas))
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbGuardar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAbrir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbOpciones = New DevExpress.XtraBars.Navigation.NavButton()
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.SpreadsheetFormulaBarControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetFormulaBarControl()
        Me.PanelOpciones = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdImportar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.chkUsarFam = New DevExpress.XtraEditors.CheckEdit()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelComposicion = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSeparador = New DevExpress.XtraEditors.TextEdit()
        Me.chkEliminarEspacios = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoUsarComposicion = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEli4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEli3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEli2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEli1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFinal = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInicio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.rgOpciones = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpciones.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkUsarFam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelComposicion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelComposicion.SuspendLayout()
        CType(Me.txtSeparador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEliminarEspacios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoUsarComposicion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEli4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEli3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEli2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEli1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOpciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavPane1
        '
        Me.TileNavPane1.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane1.Buttons.Add(Me.nbGuardar)
        Me.TileNavPane1.Buttons.Add(Me.nbAbrir)
        Me.TileNavPane1.Buttons.Add(Me.nbOpciones)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(1895, 42)
        Me.TileNavPane1.TabIndex = 1585
        '
        'nbGuardar
        '
        Me.nbGuardar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbGuardar.Caption = "Guardar"
        Me.nbGuardar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbGuardar.ImageOptions.SvgImage = CType(resources.GetObject("nbGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGuardar.Name = "nbGuardar"
        Me.nbGuardar.Visible = False
        '
        'nbAbrir
        '
        Me.nbAbrir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAbrir.Caption = "Abrir"
        Me.nbAbrir.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbAbrir.ImageOptions.SvgImage = CType(resources.GetObject("nbAbrir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAbrir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAbrir.Name = "nbAbrir"
        Me.nbAbrir.Visible = False
        '
        'nbOpciones
        '
        Me.nbOpciones.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbOpciones.Caption = "Opciones Tarifa"
        Me.nbOpciones.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbOpciones.ImageOptions.SvgImage = CType(resources.GetObject("nbOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbOpciones.Name = "nbOpciones"
        Me.nbOpciones.Visible = False
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Location = New System.Drawing.Point(0, 182)
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl1.Size = New System.Drawing.Size(1895, 584)
        Me.SpreadsheetControl1.TabIndex = 1587
        Me.SpreadsheetControl1.Text = "SpreadsheetControl1"
        '
        'SpreadsheetFormulaBarControl1
        '
        Me.SpreadsheetFormulaBarControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SpreadsheetFormulaBarControl1.Location = New System.Drawing.Point(0, 156)
        Me.SpreadsheetFormulaBarControl1.MinimumSize = New System.Drawing.Size(0, 20)
        Me.SpreadsheetFormulaBarControl1.Name = "SpreadsheetFormulaBarControl1"
        Me.SpreadsheetFormulaBarControl1.Size = New System.Drawing.Size(1895, 26)
        Me.SpreadsheetFormulaBarControl1.SpreadsheetControl = Me.SpreadsheetControl1
        Me.SpreadsheetFormulaBarControl1.TabIndex = 1586
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelOpciones.Appearance.Options.UseBackColor = True
        Me.PanelOpciones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOpciones.Controls.Add(Me.LabelControl6)
        Me.PanelOpciones.Controls.Add(Me.cmdImportar)
        Me.PanelOpciones.Controls.Add(Me.PanelControl3)
        Me.PanelOpciones.Controls.Add(Me.PanelComposicion)
        Me.PanelOpciones.Controls.Add(Me.rgOpciones)
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelOpciones.Location = New System.Drawing.Point(0, 42)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(1895, 114)
        Me.PanelOpciones.TabIndex = 1588
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(1495, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(298, 25)
        Me.LabelControl6.TabIndex = 1307
        Me.LabelControl6.Text = "ARTICULOS DE COMPRA / VENTA"
        '
        'cmdImportar
        '
        Me.cmdImportar.Appearance.BackColor = System.Drawing.Color.White
        Me.cmdImportar.Appearance.Options.UseBackColor = True
        Me.cmdImportar.AppearanceHovered.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.cmdImportar.AppearanceHovered.Options.UseBorderColor = True
        Me.cmdImportar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdImportar.ImageOptions.SvgImage = CType(resources.GetObject("cmdImportar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImportar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImportar.Location = New System.Drawing.Point(1174, 35)
        Me.cmdImportar.Name = "cmdImportar"
        Me.cmdImportar.Size = New System.Drawing.Size(92, 53)
        Me.cmdImportar.TabIndex = 1306
        Me.cmdImportar.Text = "Aceptar"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.chkUsarFam)
        Me.PanelControl3.Controls.Add(Me.slueSubFamilias)
        Me.PanelControl3.Controls.Add(Me.slueFamilias)
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.LabelControl10)
        Me.PanelControl3.Controls.Add(Me.LabelControl13)
        Me.PanelControl3.Controls.Add(Me.slueAlmacen)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.slueTipoIva)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.slueProveedor)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(485, 107)
        Me.PanelControl3.TabIndex = 1304
        '
        'chkUsarFam
        '
        Me.chkUsarFam.EditValue = True
        Me.chkUsarFam.Location = New System.Drawing.Point(362, 5)
        Me.chkUsarFam.Name = "chkUsarFam"
        Me.chkUsarFam.Properties.Caption = "Usar Familias"
        Me.chkUsarFam.Size = New System.Drawing.Size(118, 20)
        Me.chkUsarFam.TabIndex = 1307
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(306, 78)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Size = New System.Drawing.Size(166, 23)
        Me.slueSubFamilias.TabIndex = 1290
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
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(306, 36)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Size = New System.Drawing.Size(166, 23)
        Me.slueFamilias.TabIndex = 1289
        Me.slueFamilias.Tag = "strCodFamilia"
        Me.slueFamilias.ToolTipTitle = "Código Familia"
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(306, 62)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl9.TabIndex = 1288
        Me.LabelControl9.Text = "Sub Familia"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(306, 20)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl10.TabIndex = 1287
        Me.LabelControl10.Text = "Familia"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(104, 15)
        Me.LabelControl13.TabIndex = 1269
        Me.LabelControl13.Text = "Datos por defecto:"
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(99, 24)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(184, 23)
        Me.slueAlmacen.TabIndex = 1281
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(22, 84)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl2.TabIndex = 1284
        Me.LabelControl2.Text = "Tipo de I.V.A."
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.EnterMoveNextControl = True
        Me.slueTipoIva.Location = New System.Drawing.Point(99, 78)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(184, 23)
        Me.slueTipoIva.TabIndex = 1280
        Me.slueTipoIva.Tag = "numCdTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de I.V.A."
        '
        'slueViewTipoIva
        '
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(22, 57)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 1283
        Me.LabelControl1.Text = "Proveedor"
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(99, 51)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(184, 23)
        Me.slueProveedor.TabIndex = 1278
        Me.slueProveedor.Tag = "numCdProveedor"
        Me.slueProveedor.ToolTipTitle = "Código Proveedor"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsFind.FindDelay = 100
        Me.slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(22, 30)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl5.TabIndex = 1282
        Me.LabelControl5.Text = "Almacen"
        '
        'PanelComposicion
        '
        Me.PanelComposicion.Controls.Add(Me.LabelControl8)
        Me.PanelComposicion.Controls.Add(Me.txtSeparador)
        Me.PanelComposicion.Controls.Add(Me.chkEliminarEspacios)
        Me.PanelComposicion.Controls.Add(Me.chkNoUsarComposicion)
        Me.PanelComposicion.Controls.Add(Me.txtEli4)
        Me.PanelComposicion.Controls.Add(Me.txtEli3)
        Me.PanelComposicion.Controls.Add(Me.txtEli2)
        Me.PanelComposicion.Controls.Add(Me.txtEli1)
        Me.PanelComposicion.Controls.Add(Me.LabelControl7)
        Me.PanelComposicion.Controls.Add(Me.txtFinal)
        Me.PanelComposicion.Controls.Add(Me.LabelControl4)
        Me.PanelComposicion.Controls.Add(Me.txtInicio)
        Me.PanelComposicion.Controls.Add(Me.LabelControl3)
        Me.PanelComposicion.Location = New System.Drawing.Point(494, 3)
        Me.PanelComposicion.Name = "PanelComposicion"
        Me.PanelComposicion.Size = New System.Drawing.Size(465, 107)
        Me.PanelComposicion.TabIndex = 1303
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(69, 27)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl8.TabIndex = 1294
        Me.LabelControl8.Text = "+ "
        '
        'txtSeparador
        '
        Me.txtSeparador.EditValue = "-"
        Me.txtSeparador.EnterMoveNextControl = True
        Me.txtSeparador.Location = New System.Drawing.Point(86, 24)
        Me.txtSeparador.Name = "txtSeparador"
        Me.txtSeparador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSeparador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSeparador.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtSeparador.Size = New System.Drawing.Size(25, 22)
        Me.txtSeparador.TabIndex = 1293
        Me.txtSeparador.Tag = "strReferencia"
        '
        'chkEliminarEspacios
        '
        Me.chkEliminarEspacios.Location = New System.Drawing.Point(23, 74)
        Me.chkEliminarEspacios.Name = "chkEliminarEspacios"
        Me.chkEliminarEspacios.Properties.Caption = "Eliminar Espacios en la Composición de la Referencia"
        Me.chkEliminarEspacios.Size = New System.Drawing.Size(351, 20)
        Me.chkEliminarEspacios.TabIndex = 1292
        '
        'chkNoUsarComposicion
        '
        Me.chkNoUsarComposicion.EditValue = True
        Me.chkNoUsarComposicion.Location = New System.Drawing.Point(296, 5)
        Me.chkNoUsarComposicion.Name = "chkNoUsarComposicion"
        Me.chkNoUsarComposicion.Properties.Caption = "Usar Composición"
        Me.chkNoUsarComposicion.Size = New System.Drawing.Size(146, 20)
        Me.chkNoUsarComposicion.TabIndex = 1306
        '
        'txtEli4
        '
        Me.txtEli4.EditValue = ""
        Me.txtEli4.EnterMoveNextControl = True
        Me.txtEli4.Location = New System.Drawing.Point(380, 48)
        Me.txtEli4.Name = "txtEli4"
        Me.txtEli4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtEli4.Size = New System.Drawing.Size(25, 22)
        Me.txtEli4.TabIndex = 1291
        Me.txtEli4.Tag = "strReferencia"
        '
        'txtEli3
        '
        Me.txtEli3.EditValue = ""
        Me.txtEli3.EnterMoveNextControl = True
        Me.txtEli3.Location = New System.Drawing.Point(349, 48)
        Me.txtEli3.Name = "txtEli3"
        Me.txtEli3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtEli3.Size = New System.Drawing.Size(25, 22)
        Me.txtEli3.TabIndex = 1290
        Me.txtEli3.Tag = "strReferencia"
        '
        'txtEli2
        '
        Me.txtEli2.EditValue = ""
        Me.txtEli2.EnterMoveNextControl = True
        Me.txtEli2.Location = New System.Drawing.Point(318, 48)
        Me.txtEli2.Name = "txtEli2"
        Me.txtEli2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtEli2.Size = New System.Drawing.Size(25, 22)
        Me.txtEli2.TabIndex = 1289
        Me.txtEli2.Tag = "strReferencia"
        '
        'txtEli1
        '
        Me.txtEli1.EditValue = ""
        Me.txtEli1.EnterMoveNextControl = True
        Me.txtEli1.Location = New System.Drawing.Point(287, 48)
        Me.txtEli1.Name = "txtEli1"
        Me.txtEli1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtEli1.Size = New System.Drawing.Size(25, 22)
        Me.txtEli1.TabIndex = 1288
        Me.txtEli1.Tag = "strReferencia"
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(23, 56)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(258, 13)
        Me.LabelControl7.TabIndex = 1287
        Me.LabelControl7.Text = "Eliminar estos caracteres en la nueva composición:"
        '
        'txtFinal
        '
        Me.txtFinal.EditValue = ""
        Me.txtFinal.EnterMoveNextControl = True
        Me.txtFinal.Location = New System.Drawing.Point(253, 24)
        Me.txtFinal.Name = "txtFinal"
        Me.txtFinal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtFinal.Size = New System.Drawing.Size(43, 22)
        Me.txtFinal.TabIndex = 1284
        Me.txtFinal.Tag = "strReferencia"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(117, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(134, 13)
        Me.LabelControl4.TabIndex = 1283
        Me.LabelControl4.Text = "+ Referencia Proveedor + "
        '
        'txtInicio
        '
        Me.txtInicio.EditValue = ""
        Me.txtInicio.EnterMoveNextControl = True
        Me.txtInicio.Location = New System.Drawing.Point(23, 24)
        Me.txtInicio.Name = "txtInicio"
        Me.txtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtInicio.Size = New System.Drawing.Size(40, 22)
        Me.txtInicio.TabIndex = 1270
        Me.txtInicio.Tag = "strReferencia"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(216, 15)
        Me.LabelControl3.TabIndex = 1269
        Me.LabelControl3.Text = "Composición Código Referencia Propia:"
        '
        'rgOpciones
        '
        Me.rgOpciones.Location = New System.Drawing.Point(965, 3)
        Me.rgOpciones.Name = "rgOpciones"
        Me.rgOpciones.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Dar de Alta y Actualizar"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Sólo Dar de Alta"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Sólo Actualizar")})
        Me.rgOpciones.Size = New System.Drawing.Size(181, 107)
        Me.rgOpciones.TabIndex = 1305
        '
        'frmImportadorTarifas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1895, 766)
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.SpreadsheetFormulaBarControl1)
        Me.Controls.Add(Me.PanelOpciones)
        Me.Controls.Add(Me.TileNavPane1)
        Me.Name = "frmImportadorTarifas"
        Me.Text = "Importador Tarifas"
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpciones.ResumeLayout(False)
        Me.PanelOpciones.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.chkUsarFam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelComposicion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelComposicion.ResumeLayout(False)
        Me.PanelComposicion.PerformLayout()
        CType(Me.txtSeparador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEliminarEspacios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoUsarComposicion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEli4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEli3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEli2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEli1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOpciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbGuardar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAbrir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbOpciones As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents SpreadsheetFormulaBarControl1 As DevExpress.XtraSpreadsheet.SpreadsheetFormulaBarControl
    Friend WithEvents PanelOpciones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdImportar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelComposicion As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtSeparador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEliminarEspacios As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNoUsarComposicion As DevExpress.XtraEditors.CheckEdit
    Private WithEvents txtEli4 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEli3 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEli2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEli1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtFinal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtInicio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgOpciones As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSubFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkUsarFam As DevExpress.XtraEditors.CheckEdit
End Class
