<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmComparativaPresu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComparativaPresu))
        Me.sluePresupuesto1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.sluePresupuestosView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.sluePresupuesto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePresupuestosView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sluePresupuesto1
        '
        Me.sluePresupuesto1.EditValue = ""
        Me.sluePresupuesto1.Location = New System.Drawing.Point(26, 51)
        Me.sluePresupuesto1.Name = "sluePresupuesto1"
        Me.sluePresupuesto1.Properties.AccessibleName = "TEXTO"
        Me.sluePresupuesto1.Properties.AutoHeight = False
        Me.sluePresupuesto1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePresupuesto1.Properties.NullText = ""
        Me.sluePresupuesto1.Properties.PopupView = Me.sluePresupuestosView1
        Me.sluePresupuesto1.Size = New System.Drawing.Size(195, 23)
        Me.sluePresupuesto1.TabIndex = 11
        Me.sluePresupuesto1.Tag = ""
        Me.sluePresupuesto1.ToolTip = "Nombre"
        '
        'sluePresupuestosView1
        '
        Me.sluePresupuestosView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePresupuestosView1.Name = "sluePresupuestosView1"
        Me.sluePresupuestosView1.OptionsFind.FindDelay = 100
        Me.sluePresupuestosView1.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.sluePresupuestosView1.OptionsFind.ShowClearButton = False
        Me.sluePresupuestosView1.OptionsFind.ShowCloseButton = False
        Me.sluePresupuestosView1.OptionsFind.ShowFindButton = False
        Me.sluePresupuestosView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePresupuestosView1.OptionsView.ShowGroupPanel = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SimpleButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SimpleButton1.Location = New System.Drawing.Point(82, 121)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(139, 41)
        Me.SimpleButton1.TabIndex = 13
        Me.SimpleButton1.Text = "Abrir Presupuesto"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(26, 32)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(144, 15)
        Me.LabelControl18.TabIndex = 1617
        Me.LabelControl18.Text = "Seleccione un Presupuesto:"
        '
        'frmComparativaPresu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 209)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.sluePresupuesto1)
        Me.IconOptions.Icon = CType(resources.GetObject("frmComparativaPresu.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComparativaPresu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comparativa de Presupuestos"
        CType(Me.sluePresupuesto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePresupuestosView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents sluePresupuesto1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents sluePresupuestosView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
End Class
