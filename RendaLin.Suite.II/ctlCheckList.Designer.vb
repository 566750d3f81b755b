<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCheckList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCheckList))
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelVisorSalir = New DevExpress.XtraEditors.PanelControl()
        Me.GaugeCheckList = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.cmdInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.circularGauge14 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
        Me.ImageIndicatorComponent1 = New DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent()
        Me.Porcentaje = New DevExpress.XtraGauges.Win.Base.LabelComponent()
        Me.arco = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent()
        Me.Esfera = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.chkEditar = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.hccTile = New DevExpress.XtraEditors.HtmlContentControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVisorSalir.SuspendLayout()
        Me.GaugeCheckList.SuspendLayout()
        CType(Me.circularGauge14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageIndicatorComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Porcentaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Esfera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccTile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.PanelVisorSalir)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(0, 17)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(112, 68)
        Me.PanelControl4.TabIndex = 1732
        '
        'PanelVisorSalir
        '
        Me.PanelVisorSalir.Controls.Add(Me.GaugeCheckList)
        Me.PanelVisorSalir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelVisorSalir.Location = New System.Drawing.Point(2, 2)
        Me.PanelVisorSalir.Name = "PanelVisorSalir"
        Me.PanelVisorSalir.Size = New System.Drawing.Size(108, 64)
        Me.PanelVisorSalir.TabIndex = 1735
        '
        'GaugeCheckList
        '
        Me.GaugeCheckList.AutoLayout = False
        Me.GaugeCheckList.BackColor = System.Drawing.Color.Transparent
        Me.GaugeCheckList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeCheckList.ColorScheme.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GaugeCheckList.ColorScheme.TargetElements = CType(((DevExpress.XtraGauges.Core.Base.TargetElement.Background Or DevExpress.XtraGauges.Core.Base.TargetElement.Brushes) _
            Or DevExpress.XtraGauges.Core.Base.TargetElement.Text), DevExpress.XtraGauges.Core.Base.TargetElement)
        Me.GaugeCheckList.Controls.Add(Me.cmdInfo)
        Me.GaugeCheckList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GaugeCheckList.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.circularGauge14})
        Me.GaugeCheckList.Location = New System.Drawing.Point(2, 2)
        Me.GaugeCheckList.Name = "GaugeCheckList"
        Me.GaugeCheckList.Size = New System.Drawing.Size(104, 60)
        Me.GaugeCheckList.TabIndex = 1726
        '
        'cmdInfo
        '
        Me.cmdInfo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdInfo.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdInfo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdInfo.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInfo.Location = New System.Drawing.Point(59, 48)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.Size = New System.Drawing.Size(20, 20)
        Me.cmdInfo.TabIndex = 1628
        '
        'circularGauge14
        '
        Me.circularGauge14.Bounds = New System.Drawing.Rectangle(0, 0, 80, 66)
        Me.circularGauge14.Images.AddRange(New DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent() {Me.ImageIndicatorComponent1})
        Me.circularGauge14.Labels.AddRange(New DevExpress.XtraGauges.Win.Base.LabelComponent() {Me.Porcentaje})
        Me.circularGauge14.Name = "circularGauge14"
        Me.circularGauge14.RangeBars.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent() {Me.arco})
        Me.circularGauge14.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.Esfera})
        '
        'ImageIndicatorComponent1
        '
        Me.ImageIndicatorComponent1.Image = CType(resources.GetObject("ImageIndicatorComponent1.Image"), System.Drawing.Image)
        Me.ImageIndicatorComponent1.Name = "circularGauge1_ImageIndicator1"
        Me.ImageIndicatorComponent1.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(123.0!, 125.0!)
        Me.ImageIndicatorComponent1.ZOrder = -1001
        '
        'Porcentaje
        '
        Me.Porcentaje.AppearanceText.Font = New System.Drawing.Font("Segoe UI", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Porcentaje.Name = "circularGauge3_Label1"
        Me.Porcentaje.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(205.0!, 93.0!)
        Me.Porcentaje.Size = New System.Drawing.SizeF(150.0!, 40.0!)
        Me.Porcentaje.Text = "0%"
        Me.Porcentaje.ZOrder = -1001
        '
        'arco
        '
        Me.arco.ArcScale = Me.Esfera
        Me.arco.Name = "circularGauge3_RangeBar2"
        Me.arco.RoundedCaps = True
        Me.arco.ShowBackground = True
        Me.arco.StartOffset = 79.0!
        Me.arco.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.arco.ZOrder = -10
        '
        'Esfera
        '
        Me.Esfera.AppearanceMajorTickmark.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.Esfera.AppearanceMajorTickmark.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.Esfera.AppearanceMinorTickmark.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.Esfera.AppearanceMinorTickmark.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.Esfera.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.Esfera.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#484E5A")
        Me.Esfera.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.Esfera.EndAngle = 0!
        Me.Esfera.MajorTickCount = 0
        Me.Esfera.MajorTickmark.FormatString = "{0:F0}"
        Me.Esfera.MajorTickmark.ShapeOffset = -14.0!
        Me.Esfera.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Circular7
        Me.Esfera.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.TangentInward
        Me.Esfera.MaxValue = 100.0!
        Me.Esfera.MinorTickCount = 0
        Me.Esfera.MinorTickmark.ShapeOffset = -7.0!
        Me.Esfera.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Circular8
        Me.Esfera.Name = "scale1"
        Me.Esfera.StartAngle = 270.0!
        Me.Esfera.Value = 50.0!
        '
        'chkEditar
        '
        Me.chkEditar.EnterMoveNextControl = True
        Me.chkEditar.Location = New System.Drawing.Point(6, 4)
        Me.chkEditar.Name = "chkEditar"
        Me.chkEditar.Properties.AutoWidth = True
        Me.chkEditar.Properties.Caption = "Habilitar Edición"
        Me.chkEditar.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkEditar.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkEditar.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkEditar.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkEditar.Size = New System.Drawing.Size(111, 20)
        Me.chkEditar.TabIndex = 1615
        Me.chkEditar.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.chkEditar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(112, 65)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1784, 26)
        Me.PanelControl1.TabIndex = 1733
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(112, 17)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1784, 48)
        Me.PanelCabecera.TabIndex = 1734
        '
        'hccTile
        '
        Me.hccTile.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccTile.HtmlTemplate.Styles = resources.GetString("hccTile.HtmlTemplate.Styles")
        Me.hccTile.HtmlTemplate.Template = resources.GetString("hccTile.HtmlTemplate.Template")
        Me.hccTile.Location = New System.Drawing.Point(251, 173)
        Me.hccTile.Name = "hccTile"
        Me.hccTile.Size = New System.Drawing.Size(160, 84)
        Me.hccTile.TabIndex = 2302
        Me.hccTile.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1896, 17)
        Me.LabelControl8.TabIndex = 2303
        '
        'ctlCheckList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.hccTile)
        Me.Controls.Add(Me.LabelControl8)
        Me.Name = "ctlCheckList"
        Me.Size = New System.Drawing.Size(1896, 85)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVisorSalir.ResumeLayout(False)
        Me.GaugeCheckList.ResumeLayout(False)
        CType(Me.circularGauge14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageIndicatorComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Porcentaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Esfera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEditar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccTile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelVisorSalir As DevExpress.XtraEditors.PanelControl
    Friend WithEvents circularGauge14 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents ImageIndicatorComponent1 As DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent
    Private WithEvents Porcentaje As DevExpress.XtraGauges.Win.Base.LabelComponent
    Private WithEvents arco As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents Esfera As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Friend WithEvents chkEditar As DevExpress.XtraEditors.CheckEdit
    Public WithEvents GaugeCheckList As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents cmdInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents hccTile As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
