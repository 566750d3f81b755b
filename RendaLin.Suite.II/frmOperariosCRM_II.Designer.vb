<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOperariosCRM_II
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
        Me.CtlOperariosCRM1 = New ctlOperariosCRM()
        Me.SuspendLayout()
        '
        'CtlOperariosCRM1
        '
        Me.CtlOperariosCRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOperariosCRM1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOperariosCRM1.Name = "CtlOperariosCRM1"
        Me.CtlOperariosCRM1.Size = New System.Drawing.Size(1241, 619)
        Me.CtlOperariosCRM1.TabIndex = 1588
        '
        'frmOperariosCRM_II
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1241, 619)
        Me.Controls.Add(Me.CtlOperariosCRM1)
        Me.Name = "frmOperariosCRM_II"
        Me.Text = "Operarios C.R.M."
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlOperariosCRM1 As ctlOperariosCRM
End Class
