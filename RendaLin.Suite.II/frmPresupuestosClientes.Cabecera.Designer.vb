Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresupuestosClientes))
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem145 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem145 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem145 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem146 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem146 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem146 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem147 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem147 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem148 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem147 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem148 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem149 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem148 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem149 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem150 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseReadOnlyAppearance = False
        Me.slueNombre.Size = New System.Drawing.Size(356, 44)
        Me.slueNombre.TabIndex = 1791
        Me.slueNombre.Tag = "strNomCliente"
        Me.slueNombre.ToolTipTitle = "Nombre del Cliente"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'memNotas
        '
        Me.memNotas.EditValue = ""
        Me.memNotas.Location = New System.Drawing.Point(400, 159)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(482, 60)
        Me.memNotas.TabIndex = 1133
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Notas del Documento"
        '
        'cboEstado
        '
        Me.cboEstado.EditValue = ""
        Me.cboEstado.Location = New System.Drawing.Point(942, 118)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.AdvancedModeOptions.Label = "Estado:"
        Me.cboEstado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstado.Properties.Appearance.Options.UseFont = True
        Me.cboEstado.Properties.AutoHeight = False
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEstado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstado.Properties.UseReadOnlyAppearance = False
        Me.cboEstado.Size = New System.Drawing.Size(116, 36)
        Me.cboEstado.TabIndex = 1694
        Me.cboEstado.Tag = "strEstado"
        Me.cboEstado.ToolTipTitle = "Estado del Presupuesto"
        '
        'TileNavPane4
        '
        Me.TileNavPane4.Buttons.Add(Me.btnCambiarSerie)
        Me.TileNavPane4.Buttons.Add(Me.nbDuplicarDoc)
        Me.TileNavPane4.Buttons.Add(Me.nbVersiones)
        '
        '
        '
        Me.TileNavPane4.DefaultCategory.Name = "TileNavCategory7"
        '
        '
        '
        Me.TileNavPane4.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane4.Location = New System.Drawing.Point(400, 78)
        Me.TileNavPane4.Name = "TileNavPane4"
        Me.TileNavPane4.Size = New System.Drawing.Size(107, 25)
        Me.TileNavPane4.TabIndex = 1786
        Me.TileNavPane4.Text = "1"
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Caption = Nothing
        Me.btnCambiarSerie.ImageOptions.Image = CType(resources.GetObject("btnCambiarSerie.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCambiarSerie.Name = "btnCambiarSerie"
        Me.btnCambiarSerie.Padding = New System.Windows.Forms.Padding(9)
        '
        'ToolTipTitleItem145
        '
        ToolTipTitleItem145.Text = "Acción:"
        '
        'ToolTipItem145
        '
        ToolTipItem145.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem145.Text = "Permite Cambiar la Serie al Documento"
        '
        'SuperToolTip13
        '
        SuperToolTip13.Items.Add(ToolTipTitleItem145)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem145)
        SuperToolTip13.Items.Add(ToolTipItem145)
        Me.btnCambiarSerie.SuperTip = SuperToolTip13
        '
        'nbDuplicarDoc
        '
        Me.nbDuplicarDoc.Caption = Nothing
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        Me.nbDuplicarDoc.Padding = New System.Windows.Forms.Padding(3)
        '
        'ToolTipTitleItem146
        '
        ToolTipTitleItem146.Text = "Acción:"
        '
        'ToolTipItem146
        '
        ToolTipItem146.ImageOptions.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ToolTipItem146.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem146.Text = "Duplicar Documento"
        '
        'SuperToolTip14
        '
        SuperToolTip14.Items.Add(ToolTipTitleItem146)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem146)
        SuperToolTip14.Items.Add(ToolTipItem146)
        Me.nbDuplicarDoc.SuperTip = SuperToolTip14
        '
        'nbVersiones
        '
        Me.nbVersiones.Caption = Nothing
        Me.nbVersiones.ImageOptions.SvgImage = CType(resources.GetObject("nbVersiones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVersiones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVersiones.Name = "nbVersiones"
        Me.nbVersiones.Padding = New System.Windows.Forms.Padding(9)
        '
        'ToolTipItem147
        '
        ToolTipItem147.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem147.Appearance.Options.UseFont = True
        ToolTipItem147.Text = "Acción:"
        '
        'ToolTipItem148
        '
        ToolTipItem148.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage18"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem148.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        ToolTipItem148.Text = "Control de Versiones" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Permite Selecc" &
    "ionar otra Versión" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de este documento)"
        '
        'SuperToolTip15
        '
        SuperToolTip15.Items.Add(ToolTipItem147)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem147)
        SuperToolTip15.Items.Add(ToolTipItem148)
        Me.nbVersiones.SuperTip = SuperToolTip15
        Me.nbVersiones.Visible = False
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(0, 159)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(356, 60)
        Me.memObservaciones.TabIndex = 1131
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Evento"
        '
        'NavigationFrameDatos
        '
        Me.NavigationFrameDatos.Controls.Add(Me.NavigationPage12)
        Me.NavigationFrameDatos.Controls.Add(Me.NavigationPage22)
        Me.NavigationFrameDatos.Location = New System.Drawing.Point(1089, 75)
        Me.NavigationFrameDatos.Name = "NavigationFrameDatos"
        Me.NavigationFrameDatos.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage12, Me.NavigationPage22})
        Me.NavigationFrameDatos.SelectedPage = Me.NavigationPage12
        Me.NavigationFrameDatos.Size = New System.Drawing.Size(449, 154)
        Me.NavigationFrameDatos.TabIndex = 1790
        Me.NavigationFrameDatos.Tag = "HOLA"
        Me.NavigationFrameDatos.Text = "NavigationFrame3"
        Me.NavigationFrameDatos.TransitionAnimationProperties.FrameCount = 5
        Me.NavigationFrameDatos.TransitionAnimationProperties.FrameInterval = 50
        '
        'NavigationPage12
        '
        Me.NavigationPage12.Caption = "NavigationPage12"
        Me.NavigationPage12.Controls.Add(Me.TileNavPane6)
        Me.NavigationPage12.Controls.Add(Me.dtFechaDesmontaje)
        Me.NavigationPage12.Controls.Add(Me.dtFechaMontaje)
        Me.NavigationPage12.Controls.Add(Me.deFDevolucion)
        Me.NavigationPage12.Controls.Add(Me.deFRecogida)
        Me.NavigationPage12.Controls.Add(Me.memNotasInfo)
        Me.NavigationPage12.Controls.Add(Me.dtFechaAux)
        Me.NavigationPage12.Name = "NavigationPage12"
        Me.NavigationPage12.Size = New System.Drawing.Size(449, 154)
        '
        'TileNavPane6
        '
        Me.TileNavPane6.Buttons.Add(Me.nbClasi)
        '
        '
        '
        Me.TileNavPane6.DefaultCategory.Name = "TileNavCategory8"
        '
        '
        '
        Me.TileNavPane6.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane6.Location = New System.Drawing.Point(16, 3)
        Me.TileNavPane6.Name = "TileNavPane6"
        Me.TileNavPane6.Size = New System.Drawing.Size(37, 25)
        Me.TileNavPane6.TabIndex = 1788
        Me.TileNavPane6.Text = "1"
        '
        'nbClasi
        '
        Me.nbClasi.Caption = Nothing
        Me.nbClasi.ImageOptions.SvgImage = CType(resources.GetObject("nbClasi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbClasi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbClasi.Name = "nbClasi"
        Me.nbClasi.Padding = New System.Windows.Forms.Padding(3)
        '
        'ToolTipTitleItem147
        '
        ToolTipTitleItem147.Text = "Acción:"
        '
        'ToolTipItem150
        '
        ToolTipItem150.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage19"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem150.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem150.Text = "Clasificación Rodaje"
        '
        'SuperToolTip17
        '
        SuperToolTip17.Items.Add(ToolTipTitleItem147)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem148)
        SuperToolTip17.Items.Add(ToolTipItem150)
        Me.nbClasi.SuperTip = SuperToolTip17
        '
        'dtFechaDesmontaje
        '
        Me.dtFechaDesmontaje.EditValue = ""
        Me.dtFechaDesmontaje.EnterMoveNextControl = True
        Me.dtFechaDesmontaje.Location = New System.Drawing.Point(261, 43)
        Me.dtFechaDesmontaje.Name = "dtFechaDesmontaje"
        Me.dtFechaDesmontaje.Properties.AdvancedModeOptions.Label = "Desmont.:"
        Me.dtFechaDesmontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaDesmontaje.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDesmontaje.Properties.AutoHeight = False
        Me.dtFechaDesmontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesmontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesmontaje.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDesmontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDesmontaje.Properties.EditFormat.FormatString = ""
        Me.dtFechaDesmontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDesmontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDesmontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDesmontaje.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDesmontaje.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaDesmontaje.TabIndex = 1396
        Me.dtFechaDesmontaje.Tag = "fecFechaDesMontaje"
        Me.dtFechaDesmontaje.ToolTipTitle = "Fecha Desmontaje"
        '
        'dtFechaMontaje
        '
        Me.dtFechaMontaje.EditValue = ""
        Me.dtFechaMontaje.EnterMoveNextControl = True
        Me.dtFechaMontaje.Location = New System.Drawing.Point(174, 43)
        Me.dtFechaMontaje.Name = "dtFechaMontaje"
        Me.dtFechaMontaje.Properties.AdvancedModeOptions.Label = "Montaje:"
        Me.dtFechaMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaMontaje.Properties.Appearance.Options.UseFont = True
        Me.dtFechaMontaje.Properties.AutoHeight = False
        Me.dtFechaMontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMontaje.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaMontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaMontaje.Properties.EditFormat.FormatString = ""
        Me.dtFechaMontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaMontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaMontaje.Properties.UseReadOnlyAppearance = False
        Me.dtFechaMontaje.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaMontaje.TabIndex = 1393
        Me.dtFechaMontaje.Tag = "fecFechaMontaje"
        Me.dtFechaMontaje.ToolTipTitle = "Fecha Montaje"
        '
        'deFDevolucion
        '
        Me.deFDevolucion.EditValue = ""
        Me.deFDevolucion.EnterMoveNextControl = True
        Me.deFDevolucion.Location = New System.Drawing.Point(87, 43)
        Me.deFDevolucion.Name = "deFDevolucion"
        Me.deFDevolucion.Properties.AdvancedModeOptions.Label = "Devol.:"
        Me.deFDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.deFDevolucion.Properties.Appearance.Options.UseFont = True
        Me.deFDevolucion.Properties.AutoHeight = False
        Me.deFDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.DisplayFormat.FormatString = ""
        Me.deFDevolucion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFDevolucion.Properties.EditFormat.FormatString = ""
        Me.deFDevolucion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFDevolucion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFDevolucion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFDevolucion.Properties.UseReadOnlyAppearance = False
        Me.deFDevolucion.Size = New System.Drawing.Size(84, 36)
        Me.deFDevolucion.TabIndex = 1741
        Me.deFDevolucion.Tag = "fecFechaDevolucion"
        Me.deFDevolucion.ToolTipTitle = "Fecha Devolución"
        '
        'deFRecogida
        '
        Me.deFRecogida.EditValue = ""
        Me.deFRecogida.EnterMoveNextControl = True
        Me.deFRecogida.Location = New System.Drawing.Point(0, 43)
        Me.deFRecogida.Name = "deFRecogida"
        Me.deFRecogida.Properties.AdvancedModeOptions.Label = "Entrega:"
        Me.deFRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.deFRecogida.Properties.Appearance.Options.UseFont = True
        Me.deFRecogida.Properties.AutoHeight = False
        Me.deFRecogida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.DisplayFormat.FormatString = ""
        Me.deFRecogida.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFRecogida.Properties.EditFormat.FormatString = ""
        Me.deFRecogida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFRecogida.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFRecogida.Properties.UseReadOnlyAppearance = False
        Me.deFRecogida.Size = New System.Drawing.Size(84, 36)
        Me.deFRecogida.TabIndex = 1740
        Me.deFRecogida.Tag = "fecFechaRecogida"
        Me.deFRecogida.ToolTipTitle = "Fecha Recogida"
        '
        'memNotasInfo
        '
        Me.memNotasInfo.Location = New System.Drawing.Point(0, 84)
        Me.memNotasInfo.Name = "memNotasInfo"
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        Me.memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotasInfo.Properties.Appearance.Options.UseFont = True
        Me.memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Size = New System.Drawing.Size(435, 60)
        Me.memNotasInfo.TabIndex = 1144
        Me.memNotasInfo.Tag = "strInfo"
        Me.memNotasInfo.ToolTipTitle = "Información"
        '
        'dtFechaAux
        '
        Me.dtFechaAux.EditValue = ""
        Me.dtFechaAux.EnterMoveNextControl = True
        Me.dtFechaAux.Location = New System.Drawing.Point(351, 43)
        Me.dtFechaAux.Name = "dtFechaAux"
        Me.dtFechaAux.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.dtFechaAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaAux.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAux.Properties.AutoHeight = False
        Me.dtFechaAux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAux.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAux.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAux.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAux.Properties.EditFormat.FormatString = ""
        Me.dtFechaAux.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAux.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAux.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAux.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaAux.TabIndex = 1744
        Me.dtFechaAux.Tag = "fecFecAux"
        Me.dtFechaAux.ToolTipTitle = "Fecha Auxiliar"
        '
        'NavigationPage22
        '
        Me.NavigationPage22.Caption = "NavigationPage22"
        Me.NavigationPage22.Controls.Add(Me.txtGafferRO)
        Me.NavigationPage22.Controls.Add(Me.LabelControl107)
        Me.NavigationPage22.Controls.Add(Me.txtDopRO)
        Me.NavigationPage22.Controls.Add(Me.LabelControl106)
        Me.NavigationPage22.Controls.Add(Me.txtDirectorRO)
        Me.NavigationPage22.Controls.Add(Me.LabelControl105)
        Me.NavigationPage22.Controls.Add(Me.LabelControl104)
        Me.NavigationPage22.Controls.Add(Me.cboTiporRodajeRO)
        Me.NavigationPage22.Controls.Add(Me.TileNavPane7)
        Me.NavigationPage22.Controls.Add(Me.LabelControl103)
        Me.NavigationPage22.Name = "NavigationPage22"
        Me.NavigationPage22.Size = New System.Drawing.Size(449, 154)
        '
        'txtGafferRO
        '
        Me.txtGafferRO.EditValue = ""
        Me.txtGafferRO.EnterMoveNextControl = True
        Me.txtGafferRO.Location = New System.Drawing.Point(82, 124)
        Me.txtGafferRO.Name = "txtGafferRO"
        Me.txtGafferRO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGafferRO.Properties.Appearance.Options.UseFont = True
        Me.txtGafferRO.Properties.AutoHeight = False
        Me.txtGafferRO.Properties.UseReadOnlyAppearance = False
        Me.txtGafferRO.Size = New System.Drawing.Size(351, 23)
        Me.txtGafferRO.TabIndex = 1798
        Me.txtGafferRO.Tag = "sGafferRO"
        Me.txtGafferRO.ToolTipTitle = "Su Nº de Documento"
        '
        'LabelControl107
        '
        Me.LabelControl107.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl107.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl107.Appearance.Options.UseBackColor = True
        Me.LabelControl107.Appearance.Options.UseFont = True
        Me.LabelControl107.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl107.Location = New System.Drawing.Point(11, 128)
        Me.LabelControl107.Name = "LabelControl107"
        Me.LabelControl107.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl107.TabIndex = 1797
        Me.LabelControl107.Text = "Gaffer:"
        '
        'txtDopRO
        '
        Me.txtDopRO.EditValue = ""
        Me.txtDopRO.EnterMoveNextControl = True
        Me.txtDopRO.Location = New System.Drawing.Point(82, 98)
        Me.txtDopRO.Name = "txtDopRO"
        Me.txtDopRO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDopRO.Properties.Appearance.Options.UseFont = True
        Me.txtDopRO.Properties.AutoHeight = False
        Me.txtDopRO.Properties.UseReadOnlyAppearance = False
        Me.txtDopRO.Size = New System.Drawing.Size(351, 23)
        Me.txtDopRO.TabIndex = 1796
        Me.txtDopRO.Tag = "sDopRO"
        Me.txtDopRO.ToolTipTitle = "Su Nº de Documento"
        '
        'LabelControl106
        '
        Me.LabelControl106.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl106.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl106.Appearance.Options.UseBackColor = True
        Me.LabelControl106.Appearance.Options.UseFont = True
        Me.LabelControl106.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl106.Location = New System.Drawing.Point(11, 102)
        Me.LabelControl106.Name = "LabelControl106"
        Me.LabelControl106.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl106.TabIndex = 1795
        Me.LabelControl106.Text = "DoP:"
        '
        'txtDirectorRO
        '
        Me.txtDirectorRO.EditValue = ""
        Me.txtDirectorRO.EnterMoveNextControl = True
        Me.txtDirectorRO.Location = New System.Drawing.Point(82, 72)
        Me.txtDirectorRO.Name = "txtDirectorRO"
        Me.txtDirectorRO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirectorRO.Properties.Appearance.Options.UseFont = True
        Me.txtDirectorRO.Properties.AutoHeight = False
        Me.txtDirectorRO.Properties.UseReadOnlyAppearance = False
        Me.txtDirectorRO.Size = New System.Drawing.Size(351, 23)
        Me.txtDirectorRO.TabIndex = 1794
        Me.txtDirectorRO.Tag = "sDirectorRO"
        Me.txtDirectorRO.ToolTipTitle = "Su Nº de Documento"
        '
        'LabelControl105
        '
        Me.LabelControl105.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseBackColor = True
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl105.Location = New System.Drawing.Point(11, 76)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl105.TabIndex = 1793
        Me.LabelControl105.Text = "Director:"
        '
        'LabelControl104
        '
        Me.LabelControl104.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl104.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl104.Appearance.Options.UseBackColor = True
        Me.LabelControl104.Appearance.Options.UseFont = True
        Me.LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl104.Location = New System.Drawing.Point(11, 50)
        Me.LabelControl104.Name = "LabelControl104"
        Me.LabelControl104.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl104.TabIndex = 1792
        Me.LabelControl104.Text = "Tipo Rodaje:"
        '
        'cboTiporRodajeRO
        '
        Me.cboTiporRodajeRO.EditValue = ""
        Me.cboTiporRodajeRO.EnterMoveNextControl = True
        Me.cboTiporRodajeRO.Location = New System.Drawing.Point(82, 46)
        Me.cboTiporRodajeRO.Name = "cboTiporRodajeRO"
        Me.cboTiporRodajeRO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTiporRodajeRO.Properties.Appearance.Options.UseFont = True
        Me.cboTiporRodajeRO.Properties.AutoHeight = False
        Me.cboTiporRodajeRO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTiporRodajeRO.Size = New System.Drawing.Size(351, 23)
        Me.cboTiporRodajeRO.TabIndex = 1791
        Me.cboTiporRodajeRO.Tag = "sTipoRO"
        Me.cboTiporRodajeRO.ToolTipTitle = "Regimen de IVA"
        '
        'TileNavPane7
        '
        Me.TileNavPane7.Appearance.Options.UseFont = True
        Me.TileNavPane7.Buttons.Add(Me.nbVolverDatos)
        '
        '
        '
        Me.TileNavPane7.DefaultCategory.Name = "TileNavCategory9"
        '
        '
        '
        Me.TileNavPane7.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane7.Location = New System.Drawing.Point(171, 18)
        Me.TileNavPane7.Name = "TileNavPane7"
        Me.TileNavPane7.Size = New System.Drawing.Size(38, 25)
        Me.TileNavPane7.TabIndex = 1790
        Me.TileNavPane7.Text = "1"
        '
        'nbVolverDatos
        '
        Me.nbVolverDatos.Caption = Nothing
        Me.nbVolverDatos.ImageOptions.SvgImage = CType(resources.GetObject("nbVolverDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVolverDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVolverDatos.Name = "nbVolverDatos"
        Me.nbVolverDatos.Padding = New System.Windows.Forms.Padding(3)
        '
        'ToolTipTitleItem148
        '
        ToolTipTitleItem148.Text = "Acción:"
        '
        'ToolTipItem149
        '
        ToolTipItem149.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage20"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem149.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem149.Text = "Volver a Datos"
        '
        'SuperToolTip16
        '
        SuperToolTip16.Items.Add(ToolTipTitleItem148)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem149)
        SuperToolTip16.Items.Add(ToolTipItem149)
        Me.nbVolverDatos.SuperTip = SuperToolTip16
        '
        'LabelControl103
        '
        Me.LabelControl103.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl103.Appearance.Options.UseFont = True
        Me.LabelControl103.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl103.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl103.Name = "LabelControl103"
        Me.LabelControl103.Size = New System.Drawing.Size(146, 17)
        Me.LabelControl103.TabIndex = 1789
        Me.LabelControl103.Tag = ""
        Me.LabelControl103.Text = "CLASIFICACIÓN RODAJE"
        '
        'lblNumFactuPresu
        '
        Me.lblNumFactuPresu.Appearance.Options.UseFont = True
        Me.lblNumFactuPresu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNumFactuPresu.Location = New System.Drawing.Point(1481, 198)
        Me.lblNumFactuPresu.Name = "lblNumFactuPresu"
        Me.lblNumFactuPresu.Size = New System.Drawing.Size(57, 13)
        Me.lblNumFactuPresu.TabIndex = 1783
        Me.lblNumFactuPresu.Text = "Nº Factura:"
        Me.lblNumFactuPresu.Visible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.PanelControl6.Controls.Add(Me.LabelControl27)
        Me.PanelControl6.Controls.Add(Me.SimpleButton2)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(160, 939)
        Me.PanelControl6.TabIndex = 1760
        '
        'CtlBarraMtoGestion1
        '
        Me.CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoGestion1.BotonCrearDocDeDoc = False
        Me.CtlBarraMtoGestion1.BotonGuardar = False
        Me.CtlBarraMtoGestion1.BotonImprimir = False
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraMtoGestion1.Location = New System.Drawing.Point(2, 6)
        Me.CtlBarraMtoGestion1.ModoBarra = Nothing
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Size = New System.Drawing.Size(156, 931)
        Me.CtlBarraMtoGestion1.TabIndex = 1721
        '
        'LabelControl27
        '
        Me.LabelControl27.AccessibleName = "NOCAMBIAR"
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.Gold
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl27.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(156, 4)
        Me.LabelControl27.TabIndex = 1791
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 962)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(115, 52)
        Me.SimpleButton2.TabIndex = 1722
        Me.SimpleButton2.Text = "Botón de JULIAN"
        '
        'frmPresupuestosClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 939)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Name = "frmPresupuestosClientes"
        Me.Text = "PRESUPUESTOS CLIENTES"
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.NavigationFrameDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrameDetalle.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        Me.NavigationPage5.PerformLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeleccionLineas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalculoAvanzado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        Me.NavigationPage6.ResumeLayout(False)
        Me.NavigationPage6.PerformLayout()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage1.PerformLayout()
        CType(Me.dtFContratoFirmado.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFContratoFirmado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memRepreLegal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstadoContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage21.ResumeLayout(False)
        Me.NavigationPage21.PerformLayout()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComiRepre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortesPagados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.chkCerrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage11.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFramePie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFramePie.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBeneficio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBeneficio.ResumeLayout(False)
        CType(Me.txtTotalCosteCA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBeneCA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalRe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpDtoComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtoMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDtoComerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVatios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage4.ResumeLayout(False)
        Me.NavigationPage4.PerformLayout()

    End Sub

End Class
