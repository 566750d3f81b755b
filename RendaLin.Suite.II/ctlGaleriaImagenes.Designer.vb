<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlGaleriaImagenes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlGaleriaImagenes))
        Me.GalleryControl1 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient1 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.AccordionControlElement1 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAñadir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEliminar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GalleryControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GalleryControl1.SuspendLayout()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GalleryControl1
        '
        Me.GalleryControl1.Controls.Add(Me.GalleryControlClient1)
        Me.GalleryControl1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.GalleryControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GalleryControl1.Gallery.AllowHoverImages = True
        Me.GalleryControl1.Gallery.ColumnCount = 10
        Me.GalleryControl1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheck
        Me.GalleryControl1.Gallery.ShowGroupCaption = False
        Me.GalleryControl1.Location = New System.Drawing.Point(124, 8)
        Me.GalleryControl1.Name = "GalleryControl1"
        Me.GalleryControl1.Size = New System.Drawing.Size(830, 485)
        Me.GalleryControl1.TabIndex = 1587
        Me.GalleryControl1.Text = "GalleryControl1"
        Me.GalleryControl1.UseWaitCursor = True
        '
        'GalleryControlClient1
        '
        Me.GalleryControlClient1.GalleryControl = Me.GalleryControl1
        Me.GalleryControlClient1.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient1.Size = New System.Drawing.Size(809, 481)
        Me.GalleryControlClient1.UseWaitCursor = True
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElement1, Me.aceAñadir, Me.aceEliminar})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(116, 501)
        Me.AccordionControl1.TabIndex = 1722
        '
        'AccordionControlElement1
        '
        Me.AccordionControlElement1.Enabled = False
        Me.AccordionControlElement1.Name = "AccordionControlElement1"
        '
        'aceAñadir
        '
        Me.aceAñadir.ImageOptions.SvgImage = CType(resources.GetObject("aceAñadir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAñadir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAñadir.Name = "aceAñadir"
        Me.aceAñadir.Text = "Añadir Imagen"
        '
        'aceEliminar
        '
        Me.aceEliminar.ImageOptions.SvgImage = CType(resources.GetObject("aceEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEliminar.Name = "aceEliminar"
        Me.aceEliminar.Text = "Eliminar"
        '
        'LabelControl58
        '
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl58.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl58.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl58.Location = New System.Drawing.Point(954, 8)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(8, 485)
        Me.LabelControl58.TabIndex = 1824
        '
        'LabelControl35
        '
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl35.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl35.Location = New System.Drawing.Point(124, 493)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(838, 8)
        Me.LabelControl35.TabIndex = 1823
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl33.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl33.Location = New System.Drawing.Point(124, 0)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(838, 8)
        Me.LabelControl33.TabIndex = 1822
        '
        'LabelControl18
        '
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl18.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(116, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(8, 501)
        Me.LabelControl18.TabIndex = 1821
        '
        'ctlGaleriaImagenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GalleryControl1)
        Me.Controls.Add(Me.LabelControl58)
        Me.Controls.Add(Me.LabelControl35)
        Me.Controls.Add(Me.LabelControl33)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlGaleriaImagenes"
        Me.Size = New System.Drawing.Size(962, 501)
        CType(Me.GalleryControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GalleryControl1.ResumeLayout(False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GalleryControl1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient1 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceAñadir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceEliminar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement1 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
End Class
