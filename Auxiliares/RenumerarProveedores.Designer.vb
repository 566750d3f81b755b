<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenumerarProveedores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenumerarProveedores))
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.Tab1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoMasAlto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.lblInfo1 = New DevExpress.XtraEditors.LabelControl()
        Me.Tab2 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.slueDeProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDeProveedorView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoNuevo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.nbRenumerar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.Tab1.SuspendLayout()
        CType(Me.txtCodigoMasAlto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab2.SuspendLayout()
        CType(Me.slueDeProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDeProveedorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoNuevo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.Tab1)
        Me.TabPane.Controls.Add(Me.Tab2)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(20, 0)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.Tab1, Me.Tab2})
        Me.TabPane.RegularSize = New System.Drawing.Size(385, 199)
        Me.TabPane.SelectedPage = Me.Tab1
        Me.TabPane.Size = New System.Drawing.Size(385, 199)
        Me.TabPane.TabIndex = 1737
        Me.TabPane.Text = "TabPane2"
        '
        'Tab1
        '
        Me.Tab1.Caption = "Renumerar Fichero Proveedores"
        Me.Tab1.Controls.Add(Me.LabelControl1)
        Me.Tab1.Controls.Add(Me.LabelControl21)
        Me.Tab1.Controls.Add(Me.txtCodigoMasAlto)
        Me.Tab1.Controls.Add(Me.txtCodigo)
        Me.Tab1.Controls.Add(Me.lblInfo1)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(385, 166)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(122, 48)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl1.TabIndex = 1740
        Me.LabelControl1.Text = "Código Más Alto"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(122, 102)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl21.TabIndex = 1738
        Me.LabelControl21.Text = "Código Inicial"
        '
        'txtCodigoMasAlto
        '
        Me.txtCodigoMasAlto.EditValue = 0
        Me.txtCodigoMasAlto.Enabled = False
        Me.txtCodigoMasAlto.EnterMoveNextControl = True
        Me.txtCodigoMasAlto.Location = New System.Drawing.Point(122, 67)
        Me.txtCodigoMasAlto.Name = "txtCodigoMasAlto"
        Me.txtCodigoMasAlto.Properties.AccessibleName = "Entero"
        Me.txtCodigoMasAlto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoMasAlto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoMasAlto.Properties.AutoHeight = False
        Me.txtCodigoMasAlto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigoMasAlto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigoMasAlto.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigoMasAlto.Size = New System.Drawing.Size(69, 20)
        Me.txtCodigoMasAlto.TabIndex = 1739
        Me.txtCodigoMasAlto.Tag = "numCdCliente"
        Me.txtCodigoMasAlto.ToolTipTitle = "Código"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(122, 119)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Size = New System.Drawing.Size(69, 23)
        Me.txtCodigo.TabIndex = 1737
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'lblInfo1
        '
        Me.lblInfo1.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfo1.Appearance.Options.UseFont = True
        Me.lblInfo1.Appearance.Options.UseForeColor = True
        Me.lblInfo1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfo1.Location = New System.Drawing.Point(122, 255)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(9, 13)
        Me.lblInfo1.TabIndex = 1736
        Me.lblInfo1.Text = "..."
        '
        'Tab2
        '
        Me.Tab2.Caption = "Renumerar un Proveedor"
        Me.Tab2.Controls.Add(Me.slueDeProveedor)
        Me.Tab2.Controls.Add(Me.LabelControl6)
        Me.Tab2.Controls.Add(Me.LabelControl3)
        Me.Tab2.Controls.Add(Me.txtCodigoNuevo)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(385, 166)
        '
        'slueDeProveedor
        '
        Me.slueDeProveedor.EditValue = " "
        Me.slueDeProveedor.Location = New System.Drawing.Point(12, 66)
        Me.slueDeProveedor.Name = "slueDeProveedor"
        Me.slueDeProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDeProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueDeProveedor.Properties.AutoHeight = False
        Me.slueDeProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueDeProveedor.Properties.NullText = ""
        Me.slueDeProveedor.Properties.PopupView = Me.slueDeProveedorView
        Me.slueDeProveedor.Size = New System.Drawing.Size(350, 23)
        Me.slueDeProveedor.TabIndex = 1743
        Me.slueDeProveedor.ToolTip = "Nombre"
        '
        'slueDeProveedorView
        '
        Me.slueDeProveedorView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueDeProveedorView.Name = "slueDeProveedorView"
        Me.slueDeProveedorView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueDeProveedorView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(198, 15)
        Me.LabelControl6.TabIndex = 1742
        Me.LabelControl6.Text = "Seleccione el Proveedor a Renumerar:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(12, 105)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(123, 15)
        Me.LabelControl3.TabIndex = 1737
        Me.LabelControl3.Text = "Cambiar el Código por:"
        '
        'txtCodigoNuevo
        '
        Me.txtCodigoNuevo.EditValue = 0
        Me.txtCodigoNuevo.EnterMoveNextControl = True
        Me.txtCodigoNuevo.Location = New System.Drawing.Point(12, 124)
        Me.txtCodigoNuevo.Name = "txtCodigoNuevo"
        Me.txtCodigoNuevo.Properties.AccessibleName = "Entero"
        Me.txtCodigoNuevo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoNuevo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoNuevo.Properties.AutoHeight = False
        Me.txtCodigoNuevo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigoNuevo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigoNuevo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigoNuevo.Size = New System.Drawing.Size(69, 23)
        Me.txtCodigoNuevo.TabIndex = 1736
        Me.txtCodigoNuevo.Tag = "numCdCliente"
        Me.txtCodigoNuevo.ToolTipTitle = "Código"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 199)
        Me.LabelControl5.TabIndex = 1816
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 199)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(405, 20)
        Me.LabelControl7.TabIndex = 1815
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(405, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 219)
        Me.LabelControl8.TabIndex = 1817
        '
        'nbRenumerar
        '
        Me.nbRenumerar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbRenumerar.Appearance.Options.UseFont = True
        Me.nbRenumerar.ImageOptions.Image = CType(resources.GetObject("nbRenumerar.ImageOptions.Image"), System.Drawing.Image)
        Me.nbRenumerar.Location = New System.Drawing.Point(269, 148)
        Me.nbRenumerar.Name = "nbRenumerar"
        Me.nbRenumerar.Size = New System.Drawing.Size(108, 27)
        Me.nbRenumerar.TabIndex = 1818
        Me.nbRenumerar.Text = "Renumerar"
        '
        'RenumerarProveedores
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 219)
        Me.Controls.Add(Me.nbRenumerar)
        Me.Controls.Add(Me.TabPane)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("RenumerarProveedores.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RenumerarProveedores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        CType(Me.txtCodigoMasAlto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        CType(Me.slueDeProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDeProveedorView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoNuevo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents Tab1 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtCodigoMasAlto As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblInfo1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Tab2 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents slueDeProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueDeProveedorView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtCodigoNuevo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbRenumerar As DevExpress.XtraEditors.SimpleButton
End Class
