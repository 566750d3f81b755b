<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBloquearDoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBloquearDoc))
        Me.chkPreCom = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPreVen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedCom = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedVen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAlbCom = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAlbVen = New DevExpress.XtraEditors.CheckEdit()
        Me.fecDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.fecAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.chkPreCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlbCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlbVen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkPreCom
        '
        Me.chkPreCom.EditValue = True
        Me.chkPreCom.Location = New System.Drawing.Point(30, 290)
        Me.chkPreCom.Name = "chkPreCom"
        Me.chkPreCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreCom.Properties.Appearance.Options.UseFont = True
        Me.chkPreCom.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPreCom.Properties.Caption = "Presupuestos de Compra"
        Me.chkPreCom.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkPreCom.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPreCom.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.chkPreCom.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkPreCom.Size = New System.Drawing.Size(151, 20)
        Me.chkPreCom.TabIndex = 1629
        '
        'chkPreVen
        '
        Me.chkPreVen.EditValue = True
        Me.chkPreVen.Location = New System.Drawing.Point(30, 175)
        Me.chkPreVen.Name = "chkPreVen"
        Me.chkPreVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreVen.Properties.Appearance.Options.UseFont = True
        Me.chkPreVen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPreVen.Properties.Caption = "Presupuestos de Venta"
        Me.chkPreVen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkPreVen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPreVen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.chkPreVen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkPreVen.Size = New System.Drawing.Size(151, 20)
        Me.chkPreVen.TabIndex = 1630
        '
        'chkPedCom
        '
        Me.chkPedCom.EditValue = True
        Me.chkPedCom.Location = New System.Drawing.Point(30, 315)
        Me.chkPedCom.Name = "chkPedCom"
        Me.chkPedCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedCom.Properties.Appearance.Options.UseFont = True
        Me.chkPedCom.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPedCom.Properties.Caption = "Pedidos de Compra"
        Me.chkPedCom.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkPedCom.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPedCom.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.chkPedCom.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkPedCom.Size = New System.Drawing.Size(151, 20)
        Me.chkPedCom.TabIndex = 1631
        '
        'chkPedVen
        '
        Me.chkPedVen.EditValue = True
        Me.chkPedVen.Location = New System.Drawing.Point(30, 200)
        Me.chkPedVen.Name = "chkPedVen"
        Me.chkPedVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedVen.Properties.Appearance.Options.UseFont = True
        Me.chkPedVen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPedVen.Properties.Caption = "Pedidos de Venta"
        Me.chkPedVen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkPedVen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPedVen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.chkPedVen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkPedVen.Size = New System.Drawing.Size(151, 20)
        Me.chkPedVen.TabIndex = 1632
        '
        'chkAlbCom
        '
        Me.chkAlbCom.EditValue = True
        Me.chkAlbCom.Location = New System.Drawing.Point(30, 340)
        Me.chkAlbCom.Name = "chkAlbCom"
        Me.chkAlbCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlbCom.Properties.Appearance.Options.UseFont = True
        Me.chkAlbCom.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAlbCom.Properties.Caption = "Albaranes de Compra"
        Me.chkAlbCom.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkAlbCom.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAlbCom.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.chkAlbCom.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkAlbCom.Size = New System.Drawing.Size(151, 20)
        Me.chkAlbCom.TabIndex = 1633
        '
        'chkAlbVen
        '
        Me.chkAlbVen.EditValue = True
        Me.chkAlbVen.Location = New System.Drawing.Point(30, 225)
        Me.chkAlbVen.Name = "chkAlbVen"
        Me.chkAlbVen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlbVen.Properties.Appearance.Options.UseFont = True
        Me.chkAlbVen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAlbVen.Properties.Caption = "Albaranes de Venta"
        Me.chkAlbVen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkAlbVen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAlbVen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.chkAlbVen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkAlbVen.Size = New System.Drawing.Size(151, 20)
        Me.chkAlbVen.TabIndex = 1634
        '
        'fecDeFecha
        '
        Me.fecDeFecha.EditValue = Nothing
        Me.fecDeFecha.Location = New System.Drawing.Point(288, 203)
        Me.fecDeFecha.Name = "fecDeFecha"
        Me.fecDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecDeFecha.Properties.Appearance.Options.UseFont = True
        Me.fecDeFecha.Properties.AutoHeight = False
        Me.fecDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecDeFecha.Size = New System.Drawing.Size(84, 23)
        Me.fecDeFecha.TabIndex = 1636
        '
        'fecAFecha
        '
        Me.fecAFecha.EditValue = Nothing
        Me.fecAFecha.Location = New System.Drawing.Point(288, 256)
        Me.fecAFecha.Name = "fecAFecha"
        Me.fecAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecAFecha.Properties.Appearance.Options.UseFont = True
        Me.fecAFecha.Properties.AutoHeight = False
        Me.fecAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecAFecha.Size = New System.Drawing.Size(84, 23)
        Me.fecAFecha.TabIndex = 1637
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(288, 184)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl1.TabIndex = 1638
        Me.LabelControl1.Text = "De Fecha"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(288, 237)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl2.TabIndex = 1639
        Me.LabelControl2.Text = "A Fecha"
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Appearance.Options.UseFont = True
        Me.btnAceptar.Appearance.Options.UseTextOptions = True
        Me.btnAceptar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAceptar.ImageOptions.Image = CType(resources.GetObject("btnAceptar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAceptar.Location = New System.Drawing.Point(274, 310)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(128, 49)
        Me.btnAceptar.TabIndex = 1640
        Me.btnAceptar.Text = "Cerrar Documentos"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(30, 144)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(231, 15)
        Me.LabelControl3.TabIndex = 1641
        Me.LabelControl3.Text = "Marque los Documentos que desea Analizar"
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxControl1.Appearance.Options.UseFont = True
        Me.ListBoxControl1.Location = New System.Drawing.Point(516, 145)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.Size = New System.Drawing.Size(341, 213)
        Me.ListBoxControl1.TabIndex = 1644
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(516, 126)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(121, 15)
        Me.LabelControl4.TabIndex = 1645
        Me.LabelControl4.Text = "Documentos Cerrados:"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(904, 63)
        Me.PanelControl3.TabIndex = 1705
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblInfoDoc2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfoDoc2.Location = New System.Drawing.Point(2, 2)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(900, 59)
        Me.lblInfoDoc2.TabIndex = 1700
        Me.lblInfoDoc2.Text = "    BLOQUEAR DOCUMENTOS DE FACTURACIÓN"
        '
        'frmBloquearDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 425)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.ListBoxControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.fecAFecha)
        Me.Controls.Add(Me.fecDeFecha)
        Me.Controls.Add(Me.chkAlbVen)
        Me.Controls.Add(Me.chkAlbCom)
        Me.Controls.Add(Me.chkPedVen)
        Me.Controls.Add(Me.chkPedCom)
        Me.Controls.Add(Me.chkPreVen)
        Me.Controls.Add(Me.chkPreCom)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmBloquearDoc.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBloquearDoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cerrar Documentos"
        CType(Me.chkPreCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlbCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlbVen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkPreCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPreVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPedCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPedVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAlbCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAlbVen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents fecDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents fecAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoDoc2 As DevExpress.XtraEditors.LabelControl
End Class
