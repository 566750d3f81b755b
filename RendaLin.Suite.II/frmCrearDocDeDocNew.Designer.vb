<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCrearDocDeDocNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearDocDeDocNew))
        Me.chkControlValores = New DevExpress.XtraEditors.CheckEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCrearDoc = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteSelec = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblFechaDevol = New DevExpress.XtraEditors.LabelControl()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.lblFechaInicio = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlDocumentosII1 = New ctlDocumentosII()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        CType(Me.chkControlValores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteSelec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkControlValores
        '
        Me.chkControlValores.EnterMoveNextControl = True
        Me.chkControlValores.Location = New System.Drawing.Point(27, 15)
        Me.chkControlValores.Name = "chkControlValores"
        Me.chkControlValores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlValores.Properties.Appearance.Options.UseFont = True
        Me.chkControlValores.Properties.AutoHeight = False
        Me.chkControlValores.Properties.AutoWidth = True
        Me.chkControlValores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkControlValores.Properties.Caption = "Todos los Documentos a Incluir, deben de tener estos Valores:"
        Me.chkControlValores.Size = New System.Drawing.Size(351, 25)
        Me.chkControlValores.TabIndex = 1281
        Me.chkControlValores.Tag = ""
        '
        'slueViewFormaPago
        '
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnCrearDoc)
        Me.PanelControl3.Location = New System.Drawing.Point(1340, 5)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(175, 56)
        Me.PanelControl3.TabIndex = 1694
        '
        'btnCrearDoc
        '
        Me.btnCrearDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrearDoc.Appearance.Options.UseFont = True
        Me.btnCrearDoc.Appearance.Options.UseTextOptions = True
        Me.btnCrearDoc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnCrearDoc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnCrearDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCrearDoc.ImageOptions.SvgImage = CType(resources.GetObject("btnCrearDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCrearDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCrearDoc.Location = New System.Drawing.Point(2, 2)
        Me.btnCrearDoc.Name = "btnCrearDoc"
        Me.btnCrearDoc.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCrearDoc.Size = New System.Drawing.Size(171, 52)
        Me.btnCrearDoc.TabIndex = 1429
        Me.btnCrearDoc.Text = "Incluír Documentos"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(864, 46)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl6.TabIndex = 1442
        Me.LabelControl6.Text = "Observaciones"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(222, 46)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl2.TabIndex = 1425
        Me.LabelControl2.Text = "Transporte"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(27, 88)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl3.TabIndex = 1426
        Me.LabelControl3.Text = "Representante"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(864, 62)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Size = New System.Drawing.Size(310, 62)
        Me.memObservaciones.TabIndex = 1441
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Observaciones del Documento"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(222, 88)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl4.TabIndex = 1427
        Me.LabelControl4.Text = "Domicilio"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(1233, 105)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(160, 19)
        Me.LabelControl8.TabIndex = 1436
        Me.LabelControl8.Text = "Importe Seleccionado:"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.Location = New System.Drawing.Point(27, 46)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl16.TabIndex = 1423
        Me.LabelControl16.Text = "Forma Pago"
        '
        'txtImporteSelec
        '
        Me.txtImporteSelec.EditValue = ""
        Me.txtImporteSelec.EnterMoveNextControl = True
        Me.txtImporteSelec.Location = New System.Drawing.Point(1399, 88)
        Me.txtImporteSelec.Name = "txtImporteSelec"
        Me.txtImporteSelec.Properties.AccessibleName = "Importe"
        Me.txtImporteSelec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteSelec.Properties.Appearance.Options.UseFont = True
        Me.txtImporteSelec.Properties.AutoHeight = False
        Me.txtImporteSelec.Properties.Mask.BeepOnError = True
        Me.txtImporteSelec.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteSelec.Properties.ValidateOnEnterKey = True
        Me.txtImporteSelec.Size = New System.Drawing.Size(116, 36)
        Me.txtImporteSelec.TabIndex = 1435
        Me.txtImporteSelec.Tag = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(430, 46)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl5.TabIndex = 1428
        Me.LabelControl5.Text = "Banco"
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.Enabled = False
        Me.slueFormaPago.Location = New System.Drawing.Point(27, 62)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Size = New System.Drawing.Size(189, 23)
        Me.slueFormaPago.TabIndex = 1419
        Me.slueFormaPago.Tag = ""
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(952, 20)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDevol.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaDevol.TabIndex = 1434
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha de Devolución"
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Enabled = False
        Me.slueDomiEnvio.Location = New System.Drawing.Point(222, 104)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Size = New System.Drawing.Size(202, 23)
        Me.slueDomiEnvio.TabIndex = 1417
        Me.slueDomiEnvio.Tag = ""
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.Enabled = False
        Me.slueRepresentante.Location = New System.Drawing.Point(27, 104)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Size = New System.Drawing.Size(189, 23)
        Me.slueRepresentante.TabIndex = 1422
        Me.slueRepresentante.Tag = ""
        '
        'slueViewRepresentante
        '
        Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentante.Name = "slueViewRepresentante"
        Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
        '
        'lblFechaDevol
        '
        Me.lblFechaDevol.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaDevol.Appearance.Options.UseFont = True
        Me.lblFechaDevol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFechaDevol.Location = New System.Drawing.Point(952, 4)
        Me.lblFechaDevol.Name = "lblFechaDevol"
        Me.lblFechaDevol.Size = New System.Drawing.Size(50, 15)
        Me.lblFechaDevol.TabIndex = 1433
        Me.lblFechaDevol.Text = "Fecha Fin"
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Enabled = False
        Me.slueIdBanco.Location = New System.Drawing.Point(430, 62)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(261, 23)
        Me.slueIdBanco.TabIndex = 1418
        Me.slueIdBanco.Tag = ""
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.Enabled = False
        Me.slueTransportista.Location = New System.Drawing.Point(222, 62)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Size = New System.Drawing.Size(202, 23)
        Me.slueTransportista.TabIndex = 1421
        Me.slueTransportista.Tag = ""
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(864, 20)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaInicio.TabIndex = 1431
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaInicio.Appearance.Options.UseFont = True
        Me.lblFechaInicio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFechaInicio.Location = New System.Drawing.Point(864, 4)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(63, 15)
        Me.lblFechaInicio.TabIndex = 1432
        Me.lblFechaInicio.Text = "Fecha Inicio"
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Location = New System.Drawing.Point(2, 2)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1892, 56)
        Me.lblInfo.TabIndex = 2283
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1896, 60)
        Me.PanelControl1.TabIndex = 1638
        '
        'CtlDocumentosII1
        '
        Me.CtlDocumentosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosII1.Location = New System.Drawing.Point(0, 198)
        Me.CtlDocumentosII1.Name = "CtlDocumentosII1"
        Me.CtlDocumentosII1.Size = New System.Drawing.Size(1896, 790)
        Me.CtlDocumentosII1.TabIndex = 1591
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.chkControlValores)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.memObservaciones)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.txtImporteSelec)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.slueFormaPago)
        Me.PanelControl2.Controls.Add(Me.dtFechaDevol)
        Me.PanelControl2.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl2.Controls.Add(Me.slueRepresentante)
        Me.PanelControl2.Controls.Add(Me.lblFechaDevol)
        Me.PanelControl2.Controls.Add(Me.slueIdBanco)
        Me.PanelControl2.Controls.Add(Me.slueTransportista)
        Me.PanelControl2.Controls.Add(Me.dtFechaInicio)
        Me.PanelControl2.Controls.Add(Me.lblFechaInicio)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 60)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1896, 138)
        Me.PanelControl2.TabIndex = 1639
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
        'frmCrearDocDeDocNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.CtlDocumentosII1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmCrearDocDeDocNew.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCrearDocDeDocNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.chkControlValores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteSelec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkControlValores As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCrearDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtImporteSelec As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueFormaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRepresentante As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents lblFechaDevol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblFechaInicio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlDocumentosII1 As ctlDocumentosII
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
End Class
