<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambiarCodCliPro
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCambiarCodCliPro))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl2 = New DevExpress.XtraEditors.LabelControl()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueNombreEliminar = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombreEliminar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbCliente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbProveedor = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.nbFusionar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombreEliminar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombreEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lbl1)
        Me.PanelControl1.Controls.Add(Me.lbl2)
        Me.PanelControl1.Controls.Add(Me.slueNombre)
        Me.PanelControl1.Controls.Add(Me.slueNombreEliminar)
        Me.PanelControl1.Location = New System.Drawing.Point(35, 66)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(383, 143)
        Me.PanelControl1.TabIndex = 1762
        Me.PanelControl1.Visible = False
        '
        'lbl1
        '
        Me.lbl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Appearance.Options.UseFont = True
        Me.lbl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl1.Location = New System.Drawing.Point(5, 5)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(315, 15)
        Me.lbl1.TabIndex = 1753
        Me.lbl1.Text = "Seleccione un CLIENTE para Fusionar  (La ficha se eliminará)"
        '
        'lbl2
        '
        Me.lbl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Appearance.Options.UseFont = True
        Me.lbl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl2.Location = New System.Drawing.Point(5, 89)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(203, 15)
        Me.lbl2.TabIndex = 1754
        Me.lbl2.Text = "Seleccione el Cliente que Permanecerá"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = " "
        Me.slueNombre.Location = New System.Drawing.Point(5, 108)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Size = New System.Drawing.Size(367, 23)
        Me.slueNombre.TabIndex = 1755
        Me.slueNombre.ToolTip = "Nombre"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'slueNombreEliminar
        '
        Me.slueNombreEliminar.EditValue = " "
        Me.slueNombreEliminar.Location = New System.Drawing.Point(5, 24)
        Me.slueNombreEliminar.Name = "slueNombreEliminar"
        Me.slueNombreEliminar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombreEliminar.Properties.Appearance.Options.UseFont = True
        Me.slueNombreEliminar.Properties.AutoHeight = False
        Me.slueNombreEliminar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombreEliminar.Properties.NullText = ""
        Me.slueNombreEliminar.Properties.PopupView = Me.slueViewNombreEliminar
        Me.slueNombreEliminar.Size = New System.Drawing.Size(367, 23)
        Me.slueNombreEliminar.TabIndex = 1751
        Me.slueNombreEliminar.ToolTip = "Nombre"
        '
        'slueViewNombreEliminar
        '
        Me.slueViewNombreEliminar.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombreEliminar.Name = "slueViewNombreEliminar"
        Me.slueViewNombreEliminar.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombreEliminar.OptionsView.ShowGroupPanel = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbCliente)
        Me.tnpBarra.Buttons.Add(Me.nbProveedor)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(35, 24)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(227, 36)
        Me.tnpBarra.TabIndex = 1761
        '
        'nbCliente
        '
        Me.nbCliente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCliente.Appearance.Options.UseFont = True
        Me.nbCliente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCliente.AppearanceDisabled.Options.UseFont = True
        Me.nbCliente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCliente.AppearanceHovered.Options.UseFont = True
        Me.nbCliente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCliente.AppearanceSelected.Options.UseFont = True
        Me.nbCliente.Caption = "Clientes"
        Me.nbCliente.Name = "nbCliente"
        '
        'nbProveedor
        '
        Me.nbProveedor.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbProveedor.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbProveedor.Appearance.Options.UseFont = True
        Me.nbProveedor.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbProveedor.AppearanceDisabled.Options.UseFont = True
        Me.nbProveedor.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbProveedor.AppearanceHovered.Options.UseFont = True
        Me.nbProveedor.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbProveedor.AppearanceSelected.Options.UseFont = True
        Me.nbProveedor.Caption = "Proveedores"
        Me.nbProveedor.Name = "nbProveedor"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 254)
        Me.LabelControl5.TabIndex = 1807
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 254)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(432, 20)
        Me.LabelControl7.TabIndex = 1806
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(432, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 274)
        Me.LabelControl8.TabIndex = 1808
        '
        'nbFusionar
        '
        Me.nbFusionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFusionar.Appearance.Options.UseFont = True
        Me.nbFusionar.ImageOptions.Image = CType(resources.GetObject("nbFusionar.ImageOptions.Image"), System.Drawing.Image)
        Me.nbFusionar.Location = New System.Drawing.Point(154, 215)
        Me.nbFusionar.Name = "nbFusionar"
        Me.nbFusionar.Size = New System.Drawing.Size(108, 31)
        Me.nbFusionar.TabIndex = 1809
        Me.nbFusionar.Text = "Fusionar"
        '
        'frmCambiarCodCliPro
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 274)
        Me.Controls.Add(Me.nbFusionar)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.tnpBarra)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmCambiarCodCliPro.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCambiarCodCliPro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombreEliminar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombreEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueNombreEliminar As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombreEliminar As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCliente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbProveedor As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbFusionar As DevExpress.XtraEditors.SimpleButton
End Class
