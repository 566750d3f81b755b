<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrearLote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearLote))
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNombreVentana = New DevExpress.XtraEditors.LabelControl()
        Me.btnCrearLote = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(123, 121)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(362, 23)
        Me.txtDescripcion.TabIndex = 1324
        Me.txtDescripcion.Tag = "strDescripcion"
        Me.txtDescripcion.ToolTipTitle = "Descripción"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(31, 125)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl43.TabIndex = 1328
        Me.LabelControl43.Text = "Descripción"
        '
        'txtReferencia
        '
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(123, 95)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Size = New System.Drawing.Size(362, 23)
        Me.txtReferencia.TabIndex = 1323
        Me.txtReferencia.Tag = "strReferencia"
        '
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(123, 147)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Size = New System.Drawing.Size(362, 23)
        Me.slueFamilias.TabIndex = 1326
        Me.slueFamilias.Tag = "strCodFamilia"
        Me.slueFamilias.ToolTipTitle = "Código Familia"
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl42.Location = New System.Drawing.Point(31, 99)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl42.TabIndex = 1325
        Me.LabelControl42.Text = " Referencia"
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(123, 173)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Size = New System.Drawing.Size(362, 23)
        Me.slueSubFamilias.TabIndex = 1327
        Me.slueSubFamilias.Tag = "strCodSubFamilia"
        Me.slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(31, 151)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl1.TabIndex = 1329
        Me.LabelControl1.Text = "Familia"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(31, 177)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl2.TabIndex = 1330
        Me.LabelControl2.Text = "Sub Familia"
        '
        'lblNombreVentana
        '
        Me.lblNombreVentana.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lblNombreVentana.Appearance.Options.UseFont = True
        Me.lblNombreVentana.Appearance.Options.UseTextOptions = True
        Me.lblNombreVentana.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblNombreVentana.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNombreVentana.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreVentana.Location = New System.Drawing.Point(0, 0)
        Me.lblNombreVentana.Name = "lblNombreVentana"
        Me.lblNombreVentana.Size = New System.Drawing.Size(519, 290)
        Me.lblNombreVentana.TabIndex = 1701
        Me.lblNombreVentana.Text = "    Datos necesarios para crear el lote"
        '
        'btnCrearLote
        '
        Me.btnCrearLote.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrearLote.Appearance.Options.UseFont = True
        Me.btnCrearLote.ImageOptions.Image = CType(resources.GetObject("btnCrearLote.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCrearLote.Location = New System.Drawing.Point(325, 226)
        Me.btnCrearLote.Name = "btnCrearLote"
        Me.btnCrearLote.Size = New System.Drawing.Size(130, 37)
        Me.btnCrearLote.TabIndex = 1702
        Me.btnCrearLote.TabStop = False
        Me.btnCrearLote.Text = "Crear Lote"
        '
        'frmCrearLote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 290)
        Me.Controls.Add(Me.btnCrearLote)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDescripcion)
        Me.Controls.Add(Me.LabelControl43)
        Me.Controls.Add(Me.txtReferencia)
        Me.Controls.Add(Me.slueFamilias)
        Me.Controls.Add(Me.LabelControl42)
        Me.Controls.Add(Me.slueSubFamilias)
        Me.Controls.Add(Me.lblNombreVentana)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCrearLote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lote Nuevo"
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSubFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNombreVentana As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCrearLote As DevExpress.XtraEditors.SimpleButton
End Class
