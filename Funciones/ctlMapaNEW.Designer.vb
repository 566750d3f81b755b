<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlMapaNEW
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub InitializeComponent()
        Me.MapControl = New DevExpress.XtraMap.MapControl()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.SuspendLayout()
        Me.MapControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MapControl.Name = "MapControl"
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.Width = 250
        Me.Controls.Add(Me.MapControl)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlMapaNEW"
        Me.Size = New System.Drawing.Size(800, 500)
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WithEvents MapControl As DevExpress.XtraMap.MapControl
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
End Class
