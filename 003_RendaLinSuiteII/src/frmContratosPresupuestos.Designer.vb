<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmContratosPresupuestos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.slueContrato = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueContratoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.btnNuevo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.memGenerales = New DevExpress.XtraEditors.MemoEdit()
        Me.memEspeciales = New DevExpress.XtraEditors.MemoEdit()
        Me.memAdicionales = New DevExpress.XtraEditors.MemoEdit()
        Me.memExtraordiarias = New DevExpress.XtraEditors.MemoEdit()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.slueContrato.Properties.PopupView = Me.slueContratoView
        Me.slueContrato.Name = "slueContrato"
        Me.slueContrato.SetBounds(10, 30, 300, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Contrato", .Location = New System.Drawing.Point(10, 13)})
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.SetBounds(320, 30, 300, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Nombre", .Location = New System.Drawing.Point(320, 13)})
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.SetBounds(630, 29, 80, 24)
        Me.btnNuevo.Text = "Nuevo"
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.SetBounds(715, 29, 80, 24)
        Me.btnGuardar.Text = "Guardar"
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.SetBounds(800, 29, 80, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.memGenerales.Name = "memGenerales"
        Me.memGenerales.SetBounds(10, 80, 435, 230)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Condiciones Generales", .Location = New System.Drawing.Point(10, 63)})
        Me.memEspeciales.Name = "memEspeciales"
        Me.memEspeciales.SetBounds(455, 80, 435, 230)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Condiciones Especiales", .Location = New System.Drawing.Point(455, 63)})
        Me.memAdicionales.Name = "memAdicionales"
        Me.memAdicionales.SetBounds(10, 335, 435, 230)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Condiciones Adicionales", .Location = New System.Drawing.Point(10, 318)})
        Me.memExtraordiarias.Name = "memExtraordiarias"
        Me.memExtraordiarias.SetBounds(455, 335, 435, 230)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Condiciones Extraordinarias", .Location = New System.Drawing.Point(455, 318)})
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.SetBounds(760, 580, 130, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.slueContrato, Me.txtNombre, Me.btnNuevo, Me.btnGuardar, Me.btnEliminar, Me.memGenerales, Me.memEspeciales, Me.memAdicionales, Me.memExtraordiarias, Me.btnAceptar})
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Name = "frmContratosPresupuestos"
        Me.Text = "CONTRATOS DE PRESUPUESTOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents slueContratoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueContrato As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnNuevo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEliminar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents memGenerales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memEspeciales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memAdicionales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memExtraordiarias As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
End Class
