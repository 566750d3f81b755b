<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalidaArtVentas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalidaArtVentas))
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRef = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRefeView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdReferencias = New DevExpress.XtraGrid.GridControl()
        Me.grdReferenciasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblSinStock = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodBarras = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 363)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(475, 20)
        Me.LabelControl4.TabIndex = 2267
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(495, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 383)
        Me.LabelControl6.TabIndex = 2266
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 383)
        Me.LabelControl5.TabIndex = 2265
        '
        'lblRef
        '
        Me.lblRef.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblRef.Appearance.Options.UseBackColor = True
        Me.lblRef.Appearance.Options.UseFont = True
        Me.lblRef.Location = New System.Drawing.Point(592, 158)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(55, 15)
        Me.lblRef.TabIndex = 2260
        Me.lblRef.Text = "Referencia"
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl89.Appearance.Options.UseBackColor = True
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.Location = New System.Drawing.Point(36, 23)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl89.TabIndex = 2259
        Me.LabelControl89.Text = "Cantidad"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridRefeBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'GridRefeView
        '
        Me.GridRefeView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridRefeView.GridControl = Me.grdReferencias
        Me.GridRefeView.Name = "GridRefeView"
        '
        'grdReferencias
        '
        Me.grdReferencias.Location = New System.Drawing.Point(21, 95)
        Me.grdReferencias.MainView = Me.grdReferenciasView
        Me.grdReferencias.Name = "grdReferencias"
        Me.grdReferencias.Size = New System.Drawing.Size(475, 267)
        Me.grdReferencias.TabIndex = 2255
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
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(592, 211)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl2.TabIndex = 2256
        Me.LabelControl2.Text = "Almacén"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.Enabled = False
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(27, 39)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Entero"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(57, 26)
        Me.txtCantidad.TabIndex = 2258
        Me.txtCantidad.Tag = ""
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = " "
        Me.slueAlmacen.Enabled = False
        Me.slueAlmacen.Location = New System.Drawing.Point(592, 228)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(156, 23)
        Me.slueAlmacen.TabIndex = 2257
        Me.slueAlmacen.ToolTip = "Nombre"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'lblSinStock
        '
        Me.lblSinStock.AccessibleName = "NOCAMBIAR"
        Me.lblSinStock.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblSinStock.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinStock.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSinStock.Appearance.Options.UseBackColor = True
        Me.lblSinStock.Appearance.Options.UseFont = True
        Me.lblSinStock.Appearance.Options.UseForeColor = True
        Me.lblSinStock.Location = New System.Drawing.Point(149, 43)
        Me.lblSinStock.Name = "lblSinStock"
        Me.lblSinStock.Size = New System.Drawing.Size(209, 21)
        Me.lblSinStock.TabIndex = 2268
        Me.lblSinStock.Text = "NO HAY STOCK SUFICIENTE"
        Me.lblSinStock.Visible = False
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(411, 26)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(78, 38)
        Me.cmdCancelar.TabIndex = 2269
        Me.cmdCancelar.Text = "Cancelar"
        '
        'lblCodBarras
        '
        Me.lblCodBarras.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodBarras.Appearance.Options.UseFont = True
        Me.lblCodBarras.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodBarras.Location = New System.Drawing.Point(149, 23)
        Me.lblCodBarras.Name = "lblCodBarras"
        Me.lblCodBarras.Size = New System.Drawing.Size(107, 15)
        Me.lblCodBarras.TabIndex = 2271
        Me.lblCodBarras.Text = "Código de Barras:"
        '
        'txtCodBarras
        '
        Me.txtCodBarras.EditValue = ""
        Me.txtCodBarras.Location = New System.Drawing.Point(149, 39)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodBarras.Properties.AutoHeight = False
        Me.txtCodBarras.Properties.UseReadOnlyAppearance = False
        Me.txtCodBarras.Size = New System.Drawing.Size(158, 26)
        Me.txtCodBarras.TabIndex = 2270
        Me.txtCodBarras.Tag = ""
        '
        'frmSalidaArtVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 383)
        Me.Controls.Add(Me.lblCodBarras)
        Me.Controls.Add(Me.txtCodBarras)
        Me.Controls.Add(Me.cmdCancelar)
        Me.Controls.Add(Me.lblSinStock)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.lblRef)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.LabelControl89)
        Me.Controls.Add(Me.slueAlmacen)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.grdReferencias)
        Me.IconOptions.Icon = CType(resources.GetObject("frmSalidaArtVentas.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSalidaArtVentas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Números de Serie"
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl89 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridRefeView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdReferencias As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdReferenciasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridLotesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSinStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCodBarras As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
End Class
