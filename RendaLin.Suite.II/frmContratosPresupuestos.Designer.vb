Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmContratosPresupuestos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.slueContrato = New SearchLookUpEdit()
        Me.slueContratoView = New GridView()
        Me.txtNombre = New TextEdit()
        Me.btnNuevo = New SimpleButton()
        Me.btnGuardar = New SimpleButton()
        Me.btnEliminar = New SimpleButton()
        Me.memGenerales = New MemoEdit()
        Me.memEspeciales = New MemoEdit()
        Me.memAdicionales = New MemoEdit()
        Me.memExtraordiarias = New MemoEdit()
        Me.btnAceptar = New SimpleButton()
        Me.SuspendLayout()
        Me.slueContrato.Properties.PopupView = Me.slueContratoView
        Me.slueContrato.SetBounds(10, 30, 300, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Contrato", .Location = New Point(10, 13)})
        Me.txtNombre.SetBounds(320, 30, 300, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Nombre", .Location = New Point(320, 13)})
        Me.btnNuevo.SetBounds(630, 29, 80, 24)
        Me.btnNuevo.Text = "Nuevo"
        Me.btnGuardar.SetBounds(715, 29, 80, 24)
        Me.btnGuardar.Text = "Guardar"
        Me.btnEliminar.SetBounds(800, 29, 80, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.memGenerales.SetBounds(10, 80, 435, 230)
        Me.Controls.Add(New LabelControl With {.Text = "Condiciones Generales", .Location = New Point(10, 63)})
        Me.memEspeciales.SetBounds(455, 80, 435, 230)
        Me.Controls.Add(New LabelControl With {.Text = "Condiciones Especiales", .Location = New Point(455, 63)})
        Me.memAdicionales.SetBounds(10, 335, 435, 230)
        Me.Controls.Add(New LabelControl With {.Text = "Condiciones Adicionales", .Location = New Point(10, 318)})
        Me.memExtraordiarias.SetBounds(455, 335, 435, 230)
        Me.Controls.Add(New LabelControl With {.Text = "Condiciones Extraordinarias", .Location = New Point(455, 318)})
        Me.btnAceptar.SetBounds(760, 580, 130, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.Controls.AddRange(New Control() {Me.slueContrato, Me.txtNombre, Me.btnNuevo, Me.btnGuardar, Me.btnEliminar, Me.memGenerales, Me.memEspeciales, Me.memAdicionales, Me.memExtraordiarias, Me.btnAceptar})
        Me.ClientSize = New Size(900, 640)
        Me.Name = "frmContratosPresupuestos"
        Me.Text = "CONTRATOS DE PRESUPUESTOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents slueContratoView As GridView
    Friend WithEvents slueContrato As SearchLookUpEdit
    Friend WithEvents txtNombre As TextEdit
    Friend WithEvents btnNuevo As SimpleButton
    Friend WithEvents btnGuardar As SimpleButton
    Friend WithEvents btnEliminar As SimpleButton
    Public WithEvents memGenerales As MemoEdit
    Public WithEvents memEspeciales As MemoEdit
    Public WithEvents memAdicionales As MemoEdit
    Public WithEvents memExtraordiarias As MemoEdit
    Friend WithEvents btnAceptar As SimpleButton
End Class
