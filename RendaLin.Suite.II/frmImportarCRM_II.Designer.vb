<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmImportarCRM_II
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
        Me.CtlImportarExelCRM1 = New Auxiliares.ctlImportarExelCRM()
        Me.SuspendLayout()
        '
        'CtlImportarExelCRM1
        '
        Me.CtlImportarExelCRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlImportarExelCRM1.Location = New System.Drawing.Point(0, 0)
        Me.CtlImportarExelCRM1.Name = "CtlImportarExelCRM1"
        Me.CtlImportarExelCRM1.Size = New System.Drawing.Size(1632, 812)
        Me.CtlImportarExelCRM1.TabIndex = 0
        '
        'frmImportarCRM_II
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1632, 812)
        Me.Controls.Add(Me.CtlImportarExelCRM1)
        Me.Name = "frmImportarCRM_II"
        Me.Text = "Importar Eventos C.R.M."
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlImportarExelCRM1 As Auxiliares.ctlImportarExelCRM
End Class
