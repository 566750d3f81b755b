<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturasSinVtos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasSinVtos))
        rgOptions = New DevExpress.XtraEditors.RadioGroup()
        slueformaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueformaPagoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        lblFechaDevol = New DevExpress.XtraEditors.LabelControl()
        dtAFecha = New DevExpress.XtraEditors.DateEdit()
        dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        lblFechaInicio = New DevExpress.XtraEditors.LabelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        cmdComprobar = New DevExpress.XtraEditors.SimpleButton()
        cmdGenerar = New DevExpress.XtraEditors.SimpleButton()
        cmdSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        CtlDocumentosII1 = New ctlDocumentosII()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(rgOptions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueformaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueformaPagoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        SuspendLayout()
        ' 
        ' rgOptions
        ' 
        rgOptions.Location = New Point(36, 17)
        rgOptions.Name = "rgOptions"
        CType(rgOptions.Properties, DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup).Appearance.BorderColor = Color.WhiteSmoke
        CType(rgOptions.Properties, DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup).Appearance.Options.UseBorderColor = True
        CType(rgOptions.Properties, DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        rgOptions.Properties.Columns = 2
        rgOptions.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Facturas Clientes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Facturas Proveedores")})
        rgOptions.Size = New Size(283, 32)
        rgOptions.TabIndex = 1305
        ' 
        ' slueformaPago
        ' 
        slueformaPago.EditValue = ""
        slueformaPago.Location = New Point(543, 23)
        slueformaPago.Name = "slueformaPago"
        CType(slueformaPago.Properties, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit).AutoHeight = False
        CType(slueformaPago.Properties, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(slueformaPago.Properties, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(slueformaPago.Properties, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit).NullText = ""
        CType(slueformaPago.Properties, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit).PopupView = slueformaPagoView
        slueformaPago.Size = New Size(259, 23)
        slueformaPago.TabIndex = 1302
        slueformaPago.Tag = ""
        slueformaPago.ToolTipTitle = "Código Tipo de I.V.A."
        ' 
        ' slueformaPagoView
        ' 
        slueformaPagoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueformaPagoView.Name = "slueformaPagoView"
        slueformaPagoView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueformaPagoView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueformaPagoView.OptionsView.ShowGroupPanel = False
        ' 
        ' lblFechaDevol
        ' 
        lblFechaDevol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFechaDevol.Location = New Point(428, 7)
        lblFechaDevol.Name = "lblFechaDevol"
        lblFechaDevol.Size = New Size(29, 13)
        lblFechaDevol.TabIndex = 1296
        lblFechaDevol.Text = "Hasta"
        ' 
        ' dtAFecha
        ' 
        dtAFecha.EditValue = ""
        dtAFecha.EnterMoveNextControl = True
        dtAFecha.Location = New Point(428, 23)
        dtAFecha.Name = "dtAFecha"
        CType(dtAFecha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).AutoHeight = False
        CType(dtAFecha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(dtAFecha.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemCalendarTimeEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtAFecha.Properties.DisplayFormat.FormatString = ""
        dtAFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtAFecha.Properties.EditFormat.FormatString = ""
        dtAFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(dtAFecha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).MaskSettings.Set("mask", "dd/MM/yy")
        dtAFecha.Size = New Size(82, 23)
        dtAFecha.TabIndex = 1294
        dtAFecha.Tag = ""
        ' 
        ' dtDeFecha
        ' 
        dtDeFecha.EditValue = ""
        dtDeFecha.EnterMoveNextControl = True
        dtDeFecha.Location = New Point(342, 23)
        dtDeFecha.Name = "dtDeFecha"
        CType(dtDeFecha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).AutoHeight = False
        CType(dtDeFecha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(dtDeFecha.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemCalendarTimeEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDeFecha.Properties.DisplayFormat.FormatString = ""
        dtDeFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtDeFecha.Properties.EditFormat.FormatString = ""
        dtDeFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(dtDeFecha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).MaskSettings.Set("mask", "dd/MM/yy")
        dtDeFecha.Size = New Size(82, 23)
        dtDeFecha.TabIndex = 1293
        dtDeFecha.Tag = ""
        ' 
        ' lblFechaInicio
        ' 
        lblFechaInicio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFechaInicio.Location = New Point(342, 7)
        lblFechaInicio.Name = "lblFechaInicio"
        lblFechaInicio.Size = New Size(32, 13)
        lblFechaInicio.TabIndex = 1295
        lblFechaInicio.Text = "Desde"
        ' 
        ' LabelControl1
        ' 
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl1.Location = New Point(543, 7)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(77, 13)
        LabelControl1.TabIndex = 1308
        LabelControl1.Text = "Forma de Pago"
        ' 
        ' PanelControl1
        ' 
        PanelControl1.Controls.Add(cmdComprobar)
        PanelControl1.Controls.Add(ProgressPanel1)
        PanelControl1.Controls.Add(cmdGenerar)
        PanelControl1.Controls.Add(cmdSeleccionar)
        PanelControl1.Controls.Add(rgOptions)
        PanelControl1.Controls.Add(LabelControl1)
        PanelControl1.Controls.Add(dtDeFecha)
        PanelControl1.Controls.Add(lblFechaInicio)
        PanelControl1.Controls.Add(slueformaPago)
        PanelControl1.Controls.Add(lblFechaDevol)
        PanelControl1.Controls.Add(dtAFecha)
        PanelControl1.Dock = DockStyle.Top
        PanelControl1.Location = New Point(0, 64)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(1609, 70)
        PanelControl1.TabIndex = 1312
        PanelControl1.Visible = False
        ' 
        ' cmdComprobar
        ' 
        cmdComprobar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        cmdComprobar.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdComprobar.Location = New Point(325, -1)
        cmdComprobar.Name = "cmdComprobar"
        cmdComprobar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdComprobar.Size = New Size(982, 71)
        cmdComprobar.TabIndex = 1310
        cmdComprobar.Text = "Haga Click Aquí para comprobar las  Facturas  que no tienen Vencimientos"
        ' 
        ' cmdGenerar
        ' 
        cmdGenerar.Appearance.Options.UseTextOptions = True
        cmdGenerar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdGenerar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdGenerar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        cmdGenerar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGenerar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGenerar.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdGenerar.Location = New Point(955, 23)
        cmdGenerar.Name = "cmdGenerar"
        cmdGenerar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdGenerar.Size = New Size(267, 23)
        cmdGenerar.TabIndex = 1310
        cmdGenerar.Text = " Generar Vencimientos y Asientos Contables"
        ' 
        ' cmdSeleccionar
        ' 
        cmdSeleccionar.Appearance.Options.UseTextOptions = True
        cmdSeleccionar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdSeleccionar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdSeleccionar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        cmdSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdSeleccionar.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdSeleccionar.Location = New Point(817, 23)
        cmdSeleccionar.Name = "cmdSeleccionar"
        cmdSeleccionar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdSeleccionar.Size = New Size(108, 23)
        cmdSeleccionar.TabIndex = 1309
        cmdSeleccionar.Text = " Seleccionar"
        ' 
        ' CtlDocumentosII1
        ' 
        CtlDocumentosII1.Dock = DockStyle.Fill
        CtlDocumentosII1.Location = New Point(2, 2)
        CtlDocumentosII1.Name = "CtlDocumentosII1"
        CtlDocumentosII1.Size = New Size(1605, 543)
        CtlDocumentosII1.TabIndex = 1314
        CtlDocumentosII1.Visible = False
        ' 
        ' PanelControl2
        ' 
        PanelControl2.Controls.Add(CtlDocumentosII1)
        PanelControl2.Dock = DockStyle.Fill
        PanelControl2.Location = New Point(0, 134)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(1609, 547)
        PanelControl2.TabIndex = 1705
        ' 
        ' XtraScrollableControl1
        ' 
        XtraScrollableControl1.Location = New Point(0, 0)
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        XtraScrollableControl1.Size = New Size(75, 23)
        XtraScrollableControl1.TabIndex = 1706
        ' 
        ' PanelControl4
        ' 
        PanelControl4.Appearance.BackColor = Color.White
        PanelControl4.Appearance.Options.UseBackColor = True
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(LabelControl17)
        PanelControl4.Controls.Add(LabelControl38)
        PanelControl4.Controls.Add(LabelControl3)
        PanelControl4.Controls.Add(LabelControl30)
        PanelControl4.Dock = DockStyle.Top
        PanelControl4.Location = New Point(0, 0)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New Size(1609, 64)
        PanelControl4.TabIndex = 1732
        ' 
        ' LabelControl17
        ' 
        LabelControl17.Appearance.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl17.Location = New Point(36, 12)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New Size(380, 36)
        LabelControl17.TabIndex = 1793
        LabelControl17.Text = "FACTURAS SIN VENCIMIENTOS"
        ' 
        ' LabelControl38
        ' 
        LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl38.Dock = DockStyle.Bottom
        LabelControl38.LineVisible = True
        LabelControl38.Location = New Point(0, 57)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New Size(1609, 6)
        LabelControl38.TabIndex = 1789
        ' 
        ' LabelControl3
        ' 
        LabelControl3.Appearance.BackColor = Color.DarkGray
        LabelControl3.Appearance.ForeColor = Color.DimGray
        LabelControl3.Appearance.Options.UseBackColor = True
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Appearance.Options.UseForeColor = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl3.Dock = DockStyle.Bottom
        LabelControl3.Location = New Point(0, 63)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Size(1609, 1)
        LabelControl3.TabIndex = 1698
        LabelControl3.Tag = ""
        ' 
        ' LabelControl30
        ' 
        LabelControl30.Appearance.BackColor = Color.White
        LabelControl30.Appearance.Options.UseBackColor = True
        LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl30.Location = New Point(0, 0)
        LabelControl30.Name = "LabelControl30"
        LabelControl30.Size = New Size(1630, 0)
        LabelControl30.TabIndex = 1394
        ' 
        ' ProgressPanel1
        ' 
        ProgressPanel1.AnimationAcceleration = 30F
        ProgressPanel1.AnimationElementCount = 15
        ProgressPanel1.AnimationSpeed = 20F
        ProgressPanel1.AnimationToTextDistance = 20
        ProgressPanel1.Appearance.BackColor = Color.LimeGreen
        ProgressPanel1.Appearance.ForeColor = Color.White
        ProgressPanel1.Appearance.Options.UseBackColor = True
        ProgressPanel1.Appearance.Options.UseForeColor = True
        ProgressPanel1.BarAnimationElementLength = 60
        ProgressPanel1.BarAnimationElementThickness = 0
        ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Uniform
        ProgressPanel1.Caption = ""
        ProgressPanel1.Description = ""
        ProgressPanel1.Dock = DockStyle.Top
        ProgressPanel1.FrameCount = 15000
        ProgressPanel1.FrameInterval = 500
        ProgressPanel1.LineAnimationElementHeight = 7
        ProgressPanel1.Location = New Point(2, 2)
        ProgressPanel1.Name = "ProgressPanel1"
        ProgressPanel1.RingAnimationDiameter = 5
        ProgressPanel1.ShowCaption = False
        ProgressPanel1.ShowDescription = False
        ProgressPanel1.ShowToolTips = False
        ProgressPanel1.Size = New Size(1605, 5)
        ProgressPanel1.TabIndex = 1711
        ProgressPanel1.Visible = False
        ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Line
        ' 
        ' frmFacturasSinVtos
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1609, 681)
        Controls.Add(PanelControl2)
        Controls.Add(PanelControl1)
        Controls.Add(PanelControl4)
        Controls.Add(XtraScrollableControl1)
        MinimizeBox = False
        Name = "frmFacturasSinVtos"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Facturas Sin Vencimientos"
        WindowState = FormWindowState.Maximized
        CType(rgOptions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueformaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueformaPagoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        PanelControl1.PerformLayout()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents rgOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents slueformaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueformaPagoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents lblFechaDevol As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblFechaInicio As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdSeleccionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdGenerar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdComprobar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CtlDocumentosII1 As ctlDocumentosII
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
