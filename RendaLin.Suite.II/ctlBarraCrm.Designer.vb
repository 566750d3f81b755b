<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlBarraCrm
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBarraCrm))
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.hccTile = New DevExpress.XtraEditors.HtmlContentControl()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccTile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1367, 88)
        Me.PanelCabecera.TabIndex = 1714
        '
        'hccTile
        '
        Me.hccTile.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccTile.HtmlTemplate.Styles = resources.GetString("hccTile.HtmlTemplate.Styles")
        Me.hccTile.HtmlTemplate.Template = resources.GetString("hccTile.HtmlTemplate.Template")
        Me.hccTile.Location = New System.Drawing.Point(586, 139)
        Me.hccTile.Name = "hccTile"
        Me.hccTile.Size = New System.Drawing.Size(160, 84)
        Me.hccTile.TabIndex = 2303
        Me.hccTile.TabStop = False
        '
        'ctlBarraCrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.hccTile)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Name = "ctlBarraCrm"
        Me.Size = New System.Drawing.Size(1367, 101)
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccTile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents hccTile As DevExpress.XtraEditors.HtmlContentControl
End Class
