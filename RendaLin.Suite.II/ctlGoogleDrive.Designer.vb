<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlGoogleDrive
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAtras = New System.Windows.Forms.Button()
        Me.btnSubir = New System.Windows.Forms.Button()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.FilesListBox = New System.Windows.Forms.ListBox()
        Me.UploadsListBox = New System.Windows.Forms.ListBox()
        Me.pnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBotones
        '
        Me.pnlBotones.Controls.Add(Me.btnAtras)
        Me.pnlBotones.Controls.Add(Me.btnSubir)
        Me.pnlBotones.Controls.Add(Me.btnEliminar)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotones.Name = "pnlBotones"
        Me.pnlBotones.Size = New System.Drawing.Size(400, 32)
        '
        'btnAtras
        '
        Me.btnAtras.Enabled = False
        Me.btnAtras.Name = "btnAtras"
        Me.btnAtras.Text = "Atrás"
        '
        'btnSubir
        '
        Me.btnSubir.Name = "btnSubir"
        Me.btnSubir.Text = "Subir..."
        '
        'btnEliminar
        '
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Text = "Eliminar"
        '
        'FilesListBox
        '
        Me.FilesListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesListBox.Name = "FilesListBox"
        Me.FilesListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.FilesListBox.TabIndex = 1
        '
        'UploadsListBox
        '
        Me.UploadsListBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UploadsListBox.Name = "UploadsListBox"
        Me.UploadsListBox.Size = New System.Drawing.Size(400, 56)
        Me.UploadsListBox.TabIndex = 2
        '
        'ctlGoogleDrive
        '
        Me.Controls.Add(Me.FilesListBox)
        Me.Controls.Add(Me.UploadsListBox)
        Me.Controls.Add(Me.pnlBotones)
        Me.Name = "ctlGoogleDrive"
        Me.Size = New System.Drawing.Size(400, 300)
        Me.pnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlBotones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAtras As System.Windows.Forms.Button
    Friend WithEvents btnSubir As System.Windows.Forms.Button
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Public WithEvents FilesListBox As System.Windows.Forms.ListBox
    Public WithEvents UploadsListBox As System.Windows.Forms.ListBox

End Class
