<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRenomRef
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRenomRef))
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.gc2 = New DevExpress.XtraEditors.PanelControl()
        Me.nbRenombrar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMensaje = New DevExpress.XtraEditors.TextEdit()
        Me.txtNuevaRef = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdComprobarCod = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.gc1 = New DevExpress.XtraEditors.PanelControl()
        Me.slueReferencia = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewReferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefProv = New DevExpress.XtraEditors.TextEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc2.SuspendLayout()
        CType(Me.txtMensaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuevaRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc1.SuspendLayout()
        CType(Me.slueReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.gc2)
        Me.PanelControl1.Controls.Add(Me.gc1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(551, 322)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 298)
        Me.LabelControl5.TabIndex = 1760
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(2, 300)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(527, 20)
        Me.LabelControl7.TabIndex = 1759
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(529, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 318)
        Me.LabelControl8.TabIndex = 1761
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(28, 140)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(492, 18)
        Me.LabelControl2.TabIndex = 1718
        '
        'gc2
        '
        Me.gc2.Controls.Add(Me.nbRenombrar)
        Me.gc2.Controls.Add(Me.txtMensaje)
        Me.gc2.Controls.Add(Me.txtNuevaRef)
        Me.gc2.Controls.Add(Me.LabelControl36)
        Me.gc2.Controls.Add(Me.cmdComprobarCod)
        Me.gc2.Controls.Add(Me.LabelControl6)
        Me.gc2.Location = New System.Drawing.Point(28, 164)
        Me.gc2.Name = "gc2"
        Me.gc2.Size = New System.Drawing.Size(492, 131)
        Me.gc2.TabIndex = 1717
        '
        'nbRenombrar
        '
        Me.nbRenombrar.ImageOptions.SvgImage = CType(resources.GetObject("nbRenombrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRenombrar.Location = New System.Drawing.Point(378, 33)
        Me.nbRenombrar.Name = "nbRenombrar"
        Me.nbRenombrar.Size = New System.Drawing.Size(109, 59)
        Me.nbRenombrar.TabIndex = 1709
        Me.nbRenombrar.Text = "Renombrar"
        '
        'txtMensaje
        '
        Me.txtMensaje.EditValue = ""
        Me.txtMensaje.Enabled = False
        Me.txtMensaje.EnterMoveNextControl = True
        Me.txtMensaje.Location = New System.Drawing.Point(17, 74)
        Me.txtMensaje.Name = "txtMensaje"
        Me.txtMensaje.Properties.AutoHeight = False
        Me.txtMensaje.Size = New System.Drawing.Size(340, 23)
        Me.txtMensaje.TabIndex = 1580
        Me.txtMensaje.Tag = ""
        '
        'txtNuevaRef
        '
        Me.txtNuevaRef.Location = New System.Drawing.Point(17, 34)
        Me.txtNuevaRef.Name = "txtNuevaRef"
        Me.txtNuevaRef.Properties.AutoHeight = False
        Me.txtNuevaRef.Size = New System.Drawing.Size(179, 23)
        Me.txtNuevaRef.TabIndex = 68
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(17, 15)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl36.TabIndex = 70
        Me.LabelControl36.Text = "Referencia Propia"
        '
        'cmdComprobarCod
        '
        Me.cmdComprobarCod.ImageOptions.Image = CType(resources.GetObject("cmdComprobarCod.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdComprobarCod.Location = New System.Drawing.Point(202, 33)
        Me.cmdComprobarCod.Name = "cmdComprobarCod"
        Me.cmdComprobarCod.Size = New System.Drawing.Size(142, 23)
        Me.cmdComprobarCod.TabIndex = 73
        Me.cmdComprobarCod.Text = "Comprobar Código"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl6.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(488, 127)
        Me.LabelControl6.TabIndex = 1708
        '
        'gc1
        '
        Me.gc1.Controls.Add(Me.slueReferencia)
        Me.gc1.Controls.Add(Me.LabelControl34)
        Me.gc1.Controls.Add(Me.LabelControl35)
        Me.gc1.Controls.Add(Me.txtDescripcion)
        Me.gc1.Controls.Add(Me.LabelControl1)
        Me.gc1.Controls.Add(Me.txtRefProv)
        Me.gc1.Location = New System.Drawing.Point(28, 22)
        Me.gc1.Name = "gc1"
        Me.gc1.Size = New System.Drawing.Size(492, 112)
        Me.gc1.TabIndex = 1716
        '
        'slueReferencia
        '
        Me.slueReferencia.EditValue = " "
        Me.slueReferencia.Location = New System.Drawing.Point(5, 24)
        Me.slueReferencia.Name = "slueReferencia"
        Me.slueReferencia.Properties.AutoHeight = False
        Me.slueReferencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueReferencia.Properties.NullText = ""
        Me.slueReferencia.Properties.PopupView = Me.slueViewReferencia
        Me.slueReferencia.Size = New System.Drawing.Size(220, 23)
        Me.slueReferencia.TabIndex = 1711
        Me.slueReferencia.ToolTip = "Nombre"
        '
        'slueViewReferencia
        '
        Me.slueViewReferencia.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewReferencia.Name = "slueViewReferencia"
        Me.slueViewReferencia.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewReferencia.OptionsView.ShowGroupPanel = False
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(191, 13)
        Me.LabelControl34.TabIndex = 60
        Me.LabelControl34.Text = "Seleccione la Referencia a RENOMBRAR"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(231, 5)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(105, 13)
        Me.LabelControl35.TabIndex = 71
        Me.LabelControl35.Text = "Referencia Proveedor"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Location = New System.Drawing.Point(5, 69)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(449, 23)
        Me.txtDescripcion.TabIndex = 67
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 50)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(449, 13)
        Me.LabelControl1.TabIndex = 1710
        Me.LabelControl1.Text = "Descripción        (Puede Variar la Descripción para que se renombre en Todos" & 
    " los Documentos)"
        '
        'txtRefProv
        '
        Me.txtRefProv.EditValue = ""
        Me.txtRefProv.Enabled = False
        Me.txtRefProv.EnterMoveNextControl = True
        Me.txtRefProv.Location = New System.Drawing.Point(231, 24)
        Me.txtRefProv.Name = "txtRefProv"
        Me.txtRefProv.Properties.AutoHeight = False
        Me.txtRefProv.Size = New System.Drawing.Size(171, 23)
        Me.txtRefProv.TabIndex = 1579
        Me.txtRefProv.Tag = ""
        '
        'frmRenomRef
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 322)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmRenomRef.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRenomRef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gc2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc2.ResumeLayout(False)
        Me.gc2.PerformLayout()
        CType(Me.txtMensaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuevaRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc1.ResumeLayout(False)
        Me.gc1.PerformLayout()
        CType(Me.slueReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gc2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMensaje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNuevaRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdComprobarCod As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gc1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueReferencia As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueViewReferencia As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefProv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbRenombrar As DevExpress.XtraEditors.SimpleButton
End Class
