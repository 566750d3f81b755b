<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDocVinculados
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocVinculados))
        Me.CtlDocumentosVinculos = New ctlDocumentosII()
        Me.SuspendLayout()
        '
        'CtlDocumentosVinculos
        '
        Me.CtlDocumentosVinculos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosVinculos.Location = New System.Drawing.Point(0, 0)
        Me.CtlDocumentosVinculos.Name = "CtlDocumentosVinculos"
        Me.CtlDocumentosVinculos.Size = New System.Drawing.Size(1896, 988)
        Me.CtlDocumentosVinculos.TabIndex = 1
        '
        'frmDocVinculados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.CtlDocumentosVinculos)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmDocVinculados.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDocVinculados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documentos Vinculados"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlDocumentosVinculos As ctlDocumentosII
End Class
