<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFusionMov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFusionMov))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.nbFusionar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.slueAlAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueAlAlmacenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdReferencias = New DevExpress.XtraGrid.GridControl()
        Me.grdReferenciasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRefeView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.slueDelAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDelAlmacenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.slueAlAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlAlmacenView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDelAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDelAlmacenView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.nbFusionar)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.slueAlAlmacen)
        Me.PanelControl1.Controls.Add(Me.grdReferencias)
        Me.PanelControl1.Controls.Add(Me.slueDelAlmacen)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl34)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(612, 374)
        Me.PanelControl1.TabIndex = 1707
        '
        'nbFusionar
        '
        Me.nbFusionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFusionar.Appearance.Options.UseFont = True
        Me.nbFusionar.ImageOptions.Image = CType(resources.GetObject("nbFusionar.ImageOptions.Image"), System.Drawing.Image)
        Me.nbFusionar.Location = New System.Drawing.Point(439, 300)
        Me.nbFusionar.Name = "nbFusionar"
        Me.nbFusionar.Size = New System.Drawing.Size(108, 31)
        Me.nbFusionar.TabIndex = 1759
        Me.nbFusionar.Text = "Fusionar"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 354)
        Me.LabelControl5.TabIndex = 1757
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 354)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(592, 20)
        Me.LabelControl7.TabIndex = 1756
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(592, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 374)
        Me.LabelControl8.TabIndex = 1758
        '
        'slueAlAlmacen
        '
        Me.slueAlAlmacen.EditValue = ""
        Me.slueAlAlmacen.EnterMoveNextControl = True
        Me.slueAlAlmacen.Location = New System.Drawing.Point(124, 322)
        Me.slueAlAlmacen.Name = "slueAlAlmacen"
        Me.slueAlAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlAlmacen.Properties.AutoHeight = False
        Me.slueAlAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlAlmacen.Properties.NullText = ""
        Me.slueAlAlmacen.Properties.PopupView = Me.slueAlAlmacenView
        Me.slueAlAlmacen.Size = New System.Drawing.Size(273, 23)
        Me.slueAlAlmacen.TabIndex = 1709
        Me.slueAlAlmacen.Tag = ""
        '
        'slueAlAlmacenView
        '
        Me.slueAlAlmacenView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueAlAlmacenView.Name = "slueAlAlmacenView"
        Me.slueAlAlmacenView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueAlAlmacenView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueAlAlmacenView.OptionsView.ShowGroupPanel = False
        '
        'grdReferencias
        '
        Me.grdReferencias.Location = New System.Drawing.Point(31, 27)
        Me.grdReferencias.MainView = Me.grdReferenciasView
        Me.grdReferencias.Name = "grdReferencias"
        Me.grdReferencias.Size = New System.Drawing.Size(547, 247)
        Me.grdReferencias.TabIndex = 1711
        Me.grdReferencias.UseEmbeddedNavigator = True
        Me.grdReferencias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdReferenciasView, Me.GridRefeView})
        '
        'grdReferenciasView
        '
        Me.grdReferenciasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridLotesBand})
        Me.grdReferenciasView.GridControl = Me.grdReferencias
        Me.grdReferenciasView.Name = "grdReferenciasView"
        Me.grdReferenciasView.OptionsSelection.MultiSelect = True
        Me.grdReferenciasView.OptionsView.ShowGroupPanel = False
        '
        'GridLotesBand
        '
        Me.GridLotesBand.Name = "GridLotesBand"
        Me.GridLotesBand.VisibleIndex = 0
        '
        'GridRefeView
        '
        Me.GridRefeView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridRefeView.GridControl = Me.grdReferencias
        Me.GridRefeView.Name = "GridRefeView"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridRefeBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'slueDelAlmacen
        '
        Me.slueDelAlmacen.EditValue = ""
        Me.slueDelAlmacen.EnterMoveNextControl = True
        Me.slueDelAlmacen.Location = New System.Drawing.Point(124, 296)
        Me.slueDelAlmacen.Name = "slueDelAlmacen"
        Me.slueDelAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDelAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueDelAlmacen.Properties.AutoHeight = False
        Me.slueDelAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueDelAlmacen.Properties.NullText = ""
        Me.slueDelAlmacen.Properties.PopupView = Me.slueDelAlmacenView
        Me.slueDelAlmacen.Size = New System.Drawing.Size(273, 23)
        Me.slueDelAlmacen.TabIndex = 1708
        Me.slueDelAlmacen.Tag = ""
        '
        'slueDelAlmacenView
        '
        Me.slueDelAlmacenView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueDelAlmacenView.Name = "slueDelAlmacenView"
        Me.slueDelAlmacenView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueDelAlmacenView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueDelAlmacenView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(33, 326)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl18.TabIndex = 1707
        Me.LabelControl18.Text = "Al Almacen"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(33, 300)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl17.TabIndex = 1706
        Me.LabelControl17.Text = "Del Almacen"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(31, 8)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(137, 15)
        Me.LabelControl34.TabIndex = 1710
        Me.LabelControl34.Text = "Seleccione una Referencia"
        '
        'frmFusionMov
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 374)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmFusionMov.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFusionMov"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.slueAlAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlAlmacenView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDelAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDelAlmacenView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueAlAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueAlAlmacenView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdReferencias As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdReferenciasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridLotesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridRefeView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents slueDelAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueDelAlmacenView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbFusionar As DevExpress.XtraEditors.SimpleButton
End Class
