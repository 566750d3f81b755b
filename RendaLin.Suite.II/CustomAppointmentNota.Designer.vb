<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CustomAppointmentNota
    Inherits CustomAppointmentForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "CustomAppointmentNota"
        Me.ResumeLayout(False)
    End Sub
End Class
