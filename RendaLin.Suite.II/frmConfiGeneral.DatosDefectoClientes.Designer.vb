Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiGeneral))
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl73)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoP)
        Me.TabDatosDefecto.Controls.Add(Me.sluePartEstad)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieAlbP)
        Me.TabDatosDefecto.Controls.Add(Me.slueProveedor)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoIvaC)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoC)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieFacP)
        Me.TabDatosDefecto.Controls.Add(Me.slueFabricante)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl88)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl84)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl57)
        Me.TabDatosDefecto.Controls.Add(Me.slueGrupoRef)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl87)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPreP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl47)
        Me.TabDatosDefecto.Controls.Add(Me.slueSubGrupoRef)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl86)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl69)
        Me.TabDatosDefecto.ImageOptions.SvgImage = CType(resources.GetObject("TabDatosDefecto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatosDefecto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatosDefecto.Name = "TabDatosDefecto"
        Me.TabDatosDefecto.Size = New System.Drawing.Size(1895, 889)
        '
        'LabelControl172
        '
        Me.LabelControl172.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl172.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl172.Appearance.Options.UseFont = True
        Me.LabelControl172.Appearance.Options.UseForeColor = True
        Me.LabelControl172.Appearance.Options.UseTextOptions = True
        Me.LabelControl172.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl172.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl172.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl172.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl172.Name = "LabelControl172"
        Me.LabelControl172.Size = New System.Drawing.Size(84, 889)
        Me.LabelControl172.TabIndex = 1836
        '
        'LabelControl124
        '
        Me.LabelControl124.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl124.Appearance.Options.UseFont = True
        Me.LabelControl124.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl124.Location = New System.Drawing.Point(596, 529)
        Me.LabelControl124.Name = "LabelControl124"
        Me.LabelControl124.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl124.TabIndex = 1424
        Me.LabelControl124.Text = "Series de Facturación"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Location = New System.Drawing.Point(90, 12)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl51.TabIndex = 1398
        Me.LabelControl51.Text = "Ficha Clientes:"
        '
        'LabelControl123
        '
        Me.LabelControl123.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl123.Appearance.Options.UseFont = True
        Me.LabelControl123.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl123.Location = New System.Drawing.Point(201, 529)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl123.TabIndex = 1423
        Me.LabelControl123.Text = "Series de Facturación"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl45.Location = New System.Drawing.Point(90, 472)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl45.TabIndex = 454
        Me.LabelControl45.Text = "O. R."
        '
        'LabelControl122
        '
        Me.LabelControl122.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl122.Appearance.Options.UseFont = True
        Me.LabelControl122.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl122.Location = New System.Drawing.Point(599, 354)
        Me.LabelControl122.Name = "LabelControl122"
        Me.LabelControl122.Size = New System.Drawing.Size(128, 15)
        Me.LabelControl122.TabIndex = 1422
        Me.LabelControl122.Text = "Formatos de Impresión"
        '
        'slueBancoC
        '
        Me.slueBancoC.EditValue = ""
        Me.slueBancoC.EnterMoveNextControl = True
        Me.slueBancoC.Location = New System.Drawing.Point(201, 182)
        Me.slueBancoC.Name = "slueBancoC"
        Me.slueBancoC.Properties.AutoHeight = False
        Me.slueBancoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueBancoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoC.Properties.NullText = ""
        Me.slueBancoC.Properties.PopupView = Me.slueBancoCView
        Me.slueBancoC.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoC.TabIndex = 31
        Me.slueBancoC.Tag = ""
        '
        'slueBancoCView
        '
        Me.slueBancoCView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCView.Name = "slueBancoCView"
        Me.slueBancoCView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl121
        '
        Me.LabelControl121.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl121.Appearance.Options.UseFont = True
        Me.LabelControl121.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl121.Location = New System.Drawing.Point(201, 354)
        Me.LabelControl121.Name = "LabelControl121"
        Me.LabelControl121.Size = New System.Drawing.Size(128, 15)
        Me.LabelControl121.TabIndex = 1421
        Me.LabelControl121.Text = "Formatos de Impresión"
        '
        'slueSerieAlb
        '
        Me.slueSerieAlb.EditValue = ""
        Me.slueSerieAlb.EnterMoveNextControl = True
        Me.slueSerieAlb.Location = New System.Drawing.Point(201, 598)
        Me.slueSerieAlb.Name = "slueSerieAlb"
        Me.slueSerieAlb.Properties.AutoHeight = False
        Me.slueSerieAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSerieAlb.Properties.NullText = ""
        Me.slueSerieAlb.Properties.PopupView = Me.slueViewSerieAlb
        Me.slueSerieAlb.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieAlb.TabIndex = 58
        Me.slueSerieAlb.Tag = ""
        '
        'slueViewSerieAlb
        '
        Me.slueViewSerieAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlb.Name = "slueViewSerieAlb"
        Me.slueViewSerieAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlb.OptionsView.ShowGroupPanel = False
        '
        'LabelControl117
        '
        Me.LabelControl117.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl117.Appearance.Options.UseFont = True
        Me.LabelControl117.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl117.Location = New System.Drawing.Point(498, 556)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl117.TabIndex = 1420
        Me.LabelControl117.Text = "Presupuesto"
        '
        'slueSeriePed
        '
        Me.slueSeriePed.EditValue = ""
        Me.slueSeriePed.EnterMoveNextControl = True
        Me.slueSeriePed.Location = New System.Drawing.Point(201, 575)
        Me.slueSeriePed.Name = "slueSeriePed"
        Me.slueSeriePed.Properties.AutoHeight = False
        Me.slueSeriePed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSeriePed.Properties.NullText = ""
        Me.slueSeriePed.Properties.PopupView = Me.slueViewSeriePed
        Me.slueSeriePed.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePed.TabIndex = 56
        Me.slueSeriePed.Tag = ""
        '
        'slueViewSeriePed
        '
        Me.slueViewSeriePed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePed.Name = "slueViewSeriePed"
        Me.slueViewSeriePed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePed.OptionsView.ShowGroupPanel = False
        '
        'LabelControl118
        '
        Me.LabelControl118.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl118.Appearance.Options.UseFont = True
        Me.LabelControl118.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl118.Location = New System.Drawing.Point(498, 579)
        Me.LabelControl118.Name = "LabelControl118"
        Me.LabelControl118.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl118.TabIndex = 1417
        Me.LabelControl118.Text = "Pedido"
        '
        'slueFormatoOR
        '
        Me.slueFormatoOR.EditValue = ""
        Me.slueFormatoOR.EnterMoveNextControl = True
        Me.slueFormatoOR.Location = New System.Drawing.Point(201, 468)
        Me.slueFormatoOR.Name = "slueFormatoOR"
        Me.slueFormatoOR.Properties.AutoHeight = False
        Me.slueFormatoOR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormatoOR.Properties.NullText = ""
        Me.slueFormatoOR.Properties.PopupView = Me.slueViewFormatoOR
        Me.slueFormatoOR.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoOR.TabIndex = 63
        Me.slueFormatoOR.Tag = ""
        '
        'slueViewFormatoOR
        '
        Me.slueViewFormatoOR.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoOR.Name = "slueViewFormatoOR"
        Me.slueViewFormatoOR.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoOR.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoOR.OptionsView.ShowGroupPanel = False
        '
        'LabelControl119
        '
        Me.LabelControl119.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl119.Appearance.Options.UseFont = True
        Me.LabelControl119.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl119.Location = New System.Drawing.Point(498, 602)
        Me.LabelControl119.Name = "LabelControl119"
        Me.LabelControl119.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl119.TabIndex = 1418
        Me.LabelControl119.Text = "Albarán"
        '
        'slueTransportistaC
        '
        Me.slueTransportistaC.EditValue = ""
        Me.slueTransportistaC.EnterMoveNextControl = True
        Me.slueTransportistaC.Location = New System.Drawing.Point(201, 67)
        Me.slueTransportistaC.Name = "slueTransportistaC"
        Me.slueTransportistaC.Properties.AutoHeight = False
        Me.slueTransportistaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueTransportistaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaC.Properties.NullText = ""
        Me.slueTransportistaC.Properties.PopupView = Me.slueViewTransportistaC
        Me.slueTransportistaC.Size = New System.Drawing.Size(221, 23)
        Me.slueTransportistaC.TabIndex = 23
        Me.slueTransportistaC.Tag = ""
        '
        'slueViewTransportistaC
        '
        Me.slueViewTransportistaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaC.Name = "slueViewTransportistaC"
        Me.slueViewTransportistaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl120
        '
        Me.LabelControl120.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl120.Appearance.Options.UseFont = True
        Me.LabelControl120.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl120.Location = New System.Drawing.Point(498, 625)
        Me.LabelControl120.Name = "LabelControl120"
        Me.LabelControl120.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl120.TabIndex = 1419
        Me.LabelControl120.Text = "Factura"
        '
        'slueSerieFac
        '
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.EnterMoveNextControl = True
        Me.slueSerieFac.Location = New System.Drawing.Point(201, 621)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AutoHeight = False
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueViewSerieFac
        Me.slueSerieFac.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieFac.TabIndex = 60
        Me.slueSerieFac.Tag = ""
        '
        'slueViewSerieFac
        '
        Me.slueViewSerieFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFac.Name = "slueViewSerieFac"
        Me.slueViewSerieFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFac.OptionsView.ShowGroupPanel = False
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl33.Location = New System.Drawing.Point(90, 556)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl33.TabIndex = 1412
        Me.LabelControl33.Text = "Presupuesto"
        '
        'slueRepresentanteC
        '
        Me.slueRepresentanteC.EditValue = ""
        Me.slueRepresentanteC.EnterMoveNextControl = True
        Me.slueRepresentanteC.Location = New System.Drawing.Point(201, 90)
        Me.slueRepresentanteC.Name = "slueRepresentanteC"
        Me.slueRepresentanteC.Properties.AutoHeight = False
        Me.slueRepresentanteC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueRepresentanteC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentanteC.Properties.NullText = ""
        Me.slueRepresentanteC.Properties.PopupView = Me.slueViewRepresentanteC
        Me.slueRepresentanteC.Size = New System.Drawing.Size(221, 23)
        Me.slueRepresentanteC.TabIndex = 24
        Me.slueRepresentanteC.Tag = ""
        '
        'slueViewRepresentanteC
        '
        Me.slueViewRepresentanteC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentanteC.Name = "slueViewRepresentanteC"
        Me.slueViewRepresentanteC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentanteC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentanteC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(90, 579)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl43.TabIndex = 1413
        Me.LabelControl43.Text = "Pedido"
        '
        'slueSeriePre
        '
        Me.slueSeriePre.EditValue = ""
        Me.slueSeriePre.EnterMoveNextControl = True
        Me.slueSeriePre.Location = New System.Drawing.Point(201, 552)
        Me.slueSeriePre.Name = "slueSeriePre"
        Me.slueSeriePre.Properties.AutoHeight = False
        Me.slueSeriePre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSeriePre.Properties.NullText = ""
        Me.slueSeriePre.Properties.PopupView = Me.slueViewSeriePre
        Me.slueSeriePre.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePre.TabIndex = 54
        Me.slueSeriePre.Tag = ""
        '
        'slueViewSeriePre
        '
        Me.slueViewSeriePre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePre.Name = "slueViewSeriePre"
        Me.slueViewSeriePre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePre.OptionsView.ShowGroupPanel = False
        '
        'LabelControl85
        '
        Me.LabelControl85.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl85.Appearance.Options.UseFont = True
        Me.LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl85.Location = New System.Drawing.Point(90, 602)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl85.TabIndex = 1414
        Me.LabelControl85.Text = "Albarán"
        '
        'slueFormatoRec
        '
        Me.slueFormatoRec.EditValue = ""
        Me.slueFormatoRec.Location = New System.Drawing.Point(201, 491)
        Me.slueFormatoRec.Name = "slueFormatoRec"
        Me.slueFormatoRec.Properties.AutoHeight = False
        Me.slueFormatoRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormatoRec.Properties.NullText = ""
        Me.slueFormatoRec.Properties.PopupView = Me.slueViewFormatoRec
        Me.slueFormatoRec.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoRec.TabIndex = 65
        Me.slueFormatoRec.Tag = ""
        '
        'slueViewFormatoRec
        '
        Me.slueViewFormatoRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoRec.Name = "slueViewFormatoRec"
        Me.slueViewFormatoRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoRec.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoRec.OptionsView.ShowGroupPanel = False
        '
        'LabelControl107
        '
        Me.LabelControl107.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl107.Appearance.Options.UseFont = True
        Me.LabelControl107.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl107.Location = New System.Drawing.Point(90, 625)
        Me.LabelControl107.Name = "LabelControl107"
        Me.LabelControl107.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl107.TabIndex = 1415
        Me.LabelControl107.Text = "Factura"
        '
        'slueFormaPagoC
        '
        Me.slueFormaPagoC.EditValue = ""
        Me.slueFormaPagoC.EnterMoveNextControl = True
        Me.slueFormaPagoC.Location = New System.Drawing.Point(201, 44)
        Me.slueFormaPagoC.Name = "slueFormaPagoC"
        Me.slueFormaPagoC.Properties.AutoHeight = False
        Me.slueFormaPagoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormaPagoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPagoC.Properties.NullText = ""
        Me.slueFormaPagoC.Properties.PopupView = Me.slueViewFormaPagoC
        Me.slueFormaPagoC.Size = New System.Drawing.Size(221, 23)
        Me.slueFormaPagoC.TabIndex = 21
        Me.slueFormaPagoC.Tag = ""
        '
        'slueViewFormaPagoC
        '
        Me.slueViewFormaPagoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPagoC.Name = "slueViewFormaPagoC"
        Me.slueViewFormaPagoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPagoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPagoC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl108
        '
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl108.Appearance.Options.UseFont = True
        Me.LabelControl108.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl108.Location = New System.Drawing.Point(90, 648)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl108.TabIndex = 1416
        Me.LabelControl108.Text = "O. R."
        '
        'slueSerieOR
        '
        Me.slueSerieOR.EditValue = ""
        Me.slueSerieOR.EnterMoveNextControl = True
        Me.slueSerieOR.Location = New System.Drawing.Point(201, 644)
        Me.slueSerieOR.Name = "slueSerieOR"
        Me.slueSerieOR.Properties.AutoHeight = False
        Me.slueSerieOR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSerieOR.Properties.NullText = ""
        Me.slueSerieOR.Properties.PopupView = Me.slueViewSerieOR
        Me.slueSerieOR.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieOR.TabIndex = 64
        Me.slueSerieOR.Tag = ""
        '
        'slueViewSerieOR
        '
        Me.slueViewSerieOR.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieOR.Name = "slueViewSerieOR"
        Me.slueViewSerieOR.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieOR.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieOR.OptionsView.ShowGroupPanel = False
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl29.Location = New System.Drawing.Point(498, 380)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl29.TabIndex = 1411
        Me.LabelControl29.Text = "Presupuesto"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl46.Location = New System.Drawing.Point(90, 495)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl46.TabIndex = 455
        Me.LabelControl46.Text = "Recibo"
        '
        'LabelControl90
        '
        Me.LabelControl90.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl90.Appearance.Options.UseFont = True
        Me.LabelControl90.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl90.Location = New System.Drawing.Point(1334, 136)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(106, 15)
        Me.LabelControl90.TabIndex = 1394
        Me.LabelControl90.Text = "Caja Cobros / Pagos"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl39.Location = New System.Drawing.Point(90, 449)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl39.TabIndex = 452
        Me.LabelControl39.Text = "Factura"
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl89.Location = New System.Drawing.Point(1334, 92)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(155, 15)
        Me.LabelControl89.TabIndex = 1394
        Me.LabelControl89.Text = "Banco Remesa Documentos"
        '
        'slueAlmacenC
        '
        Me.slueAlmacenC.EditValue = ""
        Me.slueAlmacenC.EnterMoveNextControl = True
        Me.slueAlmacenC.Location = New System.Drawing.Point(201, 297)
        Me.slueAlmacenC.Name = "slueAlmacenC"
        Me.slueAlmacenC.Properties.AutoHeight = False
        Me.slueAlmacenC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlmacenC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacenC.Properties.NullText = ""
        Me.slueAlmacenC.Properties.PopupView = Me.slueViewAlmacenC
        Me.slueAlmacenC.Size = New System.Drawing.Size(221, 23)
        Me.slueAlmacenC.TabIndex = 30
        Me.slueAlmacenC.Tag = ""
        '
        'slueViewAlmacenC
        '
        Me.slueViewAlmacenC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenC.Name = "slueViewAlmacenC"
        Me.slueViewAlmacenC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacenC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenC.OptionsView.ShowGroupPanel = False
        '
        'slueCaja
        '
        Me.slueCaja.EditValue = ""
        Me.slueCaja.EnterMoveNextControl = True
        Me.slueCaja.Location = New System.Drawing.Point(1334, 154)
        Me.slueCaja.Name = "slueCaja"
        Me.slueCaja.Properties.AutoHeight = False
        Me.slueCaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueCaja.Properties.NullText = ""
        Me.slueCaja.Properties.PopupView = Me.slueCajaView
        Me.slueCaja.Size = New System.Drawing.Size(221, 23)
        Me.slueCaja.TabIndex = 1269
        Me.slueCaja.Tag = ""
        '
        'slueCajaView
        '
        Me.slueCajaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCajaView.Name = "slueCajaView"
        Me.slueCajaView.OptionsFind.FindDelay = 100
        Me.slueCajaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCajaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCajaView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl40.Location = New System.Drawing.Point(90, 426)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl40.TabIndex = 451
        Me.LabelControl40.Text = "Albarán"
        '
        'LabelControl99
        '
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl99.Appearance.Options.UseFont = True
        Me.LabelControl99.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl99.Location = New System.Drawing.Point(1334, 48)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl99.TabIndex = 1394
        Me.LabelControl99.Text = "Banco Remesas"
        '
        'slueFormatoFac
        '
        Me.slueFormatoFac.EditValue = ""
        Me.slueFormatoFac.EnterMoveNextControl = True
        Me.slueFormatoFac.Location = New System.Drawing.Point(201, 445)
        Me.slueFormatoFac.Name = "slueFormatoFac"
        Me.slueFormatoFac.Properties.AutoHeight = False
        Me.slueFormatoFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormatoFac.Properties.NullText = ""
        Me.slueFormatoFac.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatoFac.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoFac.TabIndex = 59
        Me.slueFormatoFac.Tag = ""
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'slueBancoRemDoc
        '
        Me.slueBancoRemDoc.EditValue = ""
        Me.slueBancoRemDoc.EnterMoveNextControl = True
        Me.slueBancoRemDoc.Location = New System.Drawing.Point(1334, 110)
        Me.slueBancoRemDoc.Name = "slueBancoRemDoc"
        Me.slueBancoRemDoc.Properties.AutoHeight = False
        Me.slueBancoRemDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueBancoRemDoc.Properties.NullText = ""
        Me.slueBancoRemDoc.Properties.PopupView = Me.slueBancoRemDocView
        Me.slueBancoRemDoc.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoRemDoc.TabIndex = 1269
        Me.slueBancoRemDoc.Tag = ""
        '
        'slueBancoRemDocView
        '
        Me.slueBancoRemDocView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoRemDocView.Name = "slueBancoRemDocView"
        Me.slueBancoRemDocView.OptionsFind.FindDelay = 100
        Me.slueBancoRemDocView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoRemDocView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoRemDocView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.Location = New System.Drawing.Point(90, 403)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl41.TabIndex = 450
        Me.LabelControl41.Text = "Pedido"
        '
        'LabelControl93
        '
        Me.LabelControl93.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl93.Appearance.Options.UseFont = True
        Me.LabelControl93.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl93.Location = New System.Drawing.Point(904, 209)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl93.TabIndex = 1410
        Me.LabelControl93.Text = "Tipo Cliente"
        '
        'slueGrupoC
        '
        Me.slueGrupoC.EditValue = ""
        Me.slueGrupoC.EnterMoveNextControl = True
        Me.slueGrupoC.Location = New System.Drawing.Point(201, 159)
        Me.slueGrupoC.Name = "slueGrupoC"
        Me.slueGrupoC.Properties.AutoHeight = False
        Me.slueGrupoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueGrupoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupoC.Properties.NullText = ""
        Me.slueGrupoC.Properties.PopupView = Me.slueViewGrupoC
        Me.slueGrupoC.Size = New System.Drawing.Size(221, 23)
        Me.slueGrupoC.TabIndex = 27
        Me.slueGrupoC.Tag = ""
        '
        'slueViewGrupoC
        '
        Me.slueViewGrupoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoC.Name = "slueViewGrupoC"
        Me.slueViewGrupoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoC.OptionsView.ShowGroupPanel = False
        '
        'slueBancoRem
        '
        Me.slueBancoRem.EditValue = ""
        Me.slueBancoRem.EnterMoveNextControl = True
        Me.slueBancoRem.Location = New System.Drawing.Point(1334, 66)
        Me.slueBancoRem.Name = "slueBancoRem"
        Me.slueBancoRem.Properties.AutoHeight = False
        Me.slueBancoRem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueBancoRem.Properties.NullText = ""
        Me.slueBancoRem.Properties.PopupView = Me.slueBancoRemView
        Me.slueBancoRem.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoRem.TabIndex = 1269
        Me.slueBancoRem.Tag = ""
        '
        'slueBancoRemView
        '
        Me.slueBancoRemView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoRemView.Name = "slueBancoRemView"
        Me.slueBancoRemView.OptionsFind.FindDelay = 100
        Me.slueBancoRemView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoRemView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoRemView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl42.Location = New System.Drawing.Point(90, 380)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl42.TabIndex = 449
        Me.LabelControl42.Text = "Presupuesto"
        '
        'LabelControl74
        '
        Me.LabelControl74.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl74.Appearance.Options.UseFont = True
        Me.LabelControl74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl74.Location = New System.Drawing.Point(495, 186)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl74.TabIndex = 1398
        Me.LabelControl74.Text = "Banco Cobro"
        '
        'slueFormatoPed
        '
        Me.slueFormatoPed.EditValue = ""
        Me.slueFormatoPed.EnterMoveNextControl = True
        Me.slueFormatoPed.Location = New System.Drawing.Point(201, 399)
        Me.slueFormatoPed.Name = "slueFormatoPed"
        Me.slueFormatoPed.Properties.AutoHeight = False
        Me.slueFormatoPed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormatoPed.Properties.NullText = ""
        Me.slueFormatoPed.Properties.PopupView = Me.slueViewFormatoPed
        Me.slueFormatoPed.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPed.TabIndex = 55
        Me.slueFormatoPed.Tag = ""
        '
        'slueViewFormatoPed
        '
        Me.slueViewFormatoPed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPed.Name = "slueViewFormatoPed"
        Me.slueViewFormatoPed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPed.OptionsView.ShowGroupPanel = False
        '
        'slueTipoCliente
        '
        Me.slueTipoCliente.EditValue = ""
        Me.slueTipoCliente.EnterMoveNextControl = True
        Me.slueTipoCliente.Location = New System.Drawing.Point(1016, 205)
        Me.slueTipoCliente.Name = "slueTipoCliente"
        Me.slueTipoCliente.Properties.AutoHeight = False
        Me.slueTipoCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueTipoCliente.Properties.NullText = ""
        Me.slueTipoCliente.Properties.PopupView = Me.slueViewTipoCliente
        Me.slueTipoCliente.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoCliente.TabIndex = 1409
        Me.slueTipoCliente.Tag = ""
        '
        'slueViewTipoCliente
        '
        Me.slueViewTipoCliente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus

    End Sub

End Class
