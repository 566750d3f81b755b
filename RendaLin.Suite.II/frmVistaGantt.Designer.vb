<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVistaGantt
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVistaGantt))
        Me.GanttControl1 = New DevExpress.XtraGantt.GanttControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFinicioGantt = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.nbVistaGantt = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GanttControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.dtFinicioGantt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinicioGantt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GanttControl1
        '
        Me.GanttControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GanttControl1.Location = New System.Drawing.Point(20, 47)
        Me.GanttControl1.MinWidth = 40
        Me.GanttControl1.Name = "GanttControl1"
        Me.GanttControl1.ShowButtonMode = DevExpress.XtraTreeList.ShowButtonModeEnum.ShowAlways
        Me.GanttControl1.Size = New System.Drawing.Size(1856, 921)
        Me.GanttControl1.TabIndex = 1712
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.nbVistaGantt)
        Me.PanelControl5.Controls.Add(Me.LabelControl51)
        Me.PanelControl5.Controls.Add(Me.dtFinicioGantt)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1896, 47)
        Me.PanelControl5.TabIndex = 1713
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(24, 22)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl51.TabIndex = 1713
        Me.LabelControl51.Text = "Desde el"
        '
        'dtFinicioGantt
        '
        Me.dtFinicioGantt.EditValue = ""
        Me.dtFinicioGantt.EnterMoveNextControl = True
        Me.dtFinicioGantt.Location = New System.Drawing.Point(74, 17)
        Me.dtFinicioGantt.Name = "dtFinicioGantt"
        Me.dtFinicioGantt.Properties.AutoHeight = False
        Me.dtFinicioGantt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinicioGantt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinicioGantt.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFinicioGantt.Properties.DisplayFormat.FormatString = ""
        Me.dtFinicioGantt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFinicioGantt.Properties.EditFormat.FormatString = ""
        Me.dtFinicioGantt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFinicioGantt.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFinicioGantt.Properties.UseReadOnlyAppearance = False
        Me.dtFinicioGantt.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFinicioGantt.Size = New System.Drawing.Size(84, 23)
        Me.dtFinicioGantt.TabIndex = 1711
        Me.dtFinicioGantt.Tag = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 47)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 921)
        Me.LabelControl5.TabIndex = 1753
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 968)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1876, 20)
        Me.LabelControl4.TabIndex = 1755
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1876, 47)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 941)
        Me.LabelControl6.TabIndex = 1754
        '
        'nbVistaGantt
        '
        Me.nbVistaGantt.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVistaGantt.Appearance.Options.UseFont = True
        Me.nbVistaGantt.ImageOptions.SvgImage = CType(resources.GetObject("nbVistaGantt.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVistaGantt.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVistaGantt.Location = New System.Drawing.Point(176, 17)
        Me.nbVistaGantt.Name = "nbVistaGantt"
        Me.nbVistaGantt.Size = New System.Drawing.Size(150, 23)
        Me.nbVistaGantt.TabIndex = 1714
        Me.nbVistaGantt.Text = "Actualizar Vista Gantt"
        '
        'frmVistaGantt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.GanttControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanelControl5)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmVistaGantt.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVistaGantt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vista Gantt"
        CType(Me.GanttControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.dtFinicioGantt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinicioGantt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GanttControl1 As DevExpress.XtraGantt.GanttControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFinicioGantt As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbVistaGantt As DevExpress.XtraEditors.SimpleButton
End Class
