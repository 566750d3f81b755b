<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDisponibilidad
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.grdDisponibilidad = New DevExpress.XtraGrid.GridControl()
        Me.grdDisponibilidadView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoCanti = New DevExpress.XtraEditors.LabelControl()
        Me.lblRef = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDisponibilidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDisponibilidad
        '
        Me.grdDisponibilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDisponibilidad.Location = New System.Drawing.Point(2, 42)
        Me.grdDisponibilidad.MainView = Me.grdDisponibilidadView
        Me.grdDisponibilidad.Name = "grdDisponibilidad"
        Me.grdDisponibilidad.Size = New System.Drawing.Size(1022, 252)
        Me.grdDisponibilidad.TabIndex = 1632
        Me.grdDisponibilidad.UseEmbeddedNavigator = True
        Me.grdDisponibilidad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDisponibilidadView})
        '
        'grdDisponibilidadView
        '
        Me.grdDisponibilidadView.GridControl = Me.grdDisponibilidad
        Me.grdDisponibilidadView.Name = "grdDisponibilidadView"
        Me.grdDisponibilidadView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdDisponibilidadView.OptionsFind.FindDelay = 100
        Me.grdDisponibilidadView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(73, 9)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 23)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        '
        'LabelControl83
        '
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl83.Location = New System.Drawing.Point(6, 14)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl83.TabIndex = 1727
        Me.LabelControl83.Text = "Fecha Inicio"
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(218, 9)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(84, 23)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        '
        'LabelControl77
        '
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl77.Location = New System.Drawing.Point(163, 14)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl77.TabIndex = 1728
        Me.LabelControl77.Text = "Fecha Fin"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.grdDisponibilidad)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1026, 296)
        Me.GroupControl1.TabIndex = 1646
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblInfoCanti)
        Me.PanelControl1.Controls.Add(Me.LabelControl83)
        Me.PanelControl1.Controls.Add(Me.LabelControl77)
        Me.PanelControl1.Controls.Add(Me.lblRef)
        Me.PanelControl1.Controls.Add(Me.dtInicio)
        Me.PanelControl1.Controls.Add(Me.dtFin)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1022, 40)
        Me.PanelControl1.TabIndex = 1735
        '
        'lblInfoCanti
        '
        Me.lblInfoCanti.AccessibleName = "NOCAMBIAR"
        Me.lblInfoCanti.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCanti.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoCanti.Appearance.Options.UseFont = True
        Me.lblInfoCanti.Appearance.Options.UseForeColor = True
        Me.lblInfoCanti.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoCanti.Location = New System.Drawing.Point(639, 9)
        Me.lblInfoCanti.Name = "lblInfoCanti"
        Me.lblInfoCanti.Size = New System.Drawing.Size(108, 23)
        Me.lblInfoCanti.TabIndex = 1735
        '
        'lblRef
        '
        Me.lblRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRef.Appearance.Options.UseFont = True
        Me.lblRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRef.Location = New System.Drawing.Point(318, 9)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(315, 23)
        Me.lblRef.TabIndex = 1734
        '
        'ctlDisponibilidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "ctlDisponibilidad"
        Me.Size = New System.Drawing.Size(1026, 296)
        CType(Me.grdDisponibilidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdDisponibilidad As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents LabelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Public WithEvents lblRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblInfoCanti As DevExpress.XtraEditors.LabelControl

End Class
