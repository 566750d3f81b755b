Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AppointmentGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtId = New TextEdit()
        Me.txtNombre = New TextEdit()
        Me.slueOperarios = New SearchLookUpEdit()
        Me.slueViewOperarios = New GridView()
        Me.dtFecha = New DateEdit()
        Me.dtFechaFin = New DateEdit()
        Me.chkTodoElDia = New CheckEdit()
        Me.txtTitulo = New TextEdit()
        Me.txtDescripcion = New MemoEdit()
        Me.slueAsistencias = New SearchLookUpEdit()
        Me.slueAsistenciasView = New GridView()
        Me.cmdAceptar = New SimpleButton()
        Me.cmdEliminar = New SimpleButton()
        Me.SuspendLayout()
        Me.txtId.Visible = False
        Me.txtNombre.SetBounds(110, 12, 400, 22)
        Me.txtNombre.Properties.ReadOnly = True
        Me.slueOperarios.SetBounds(110, 42, 400, 22)
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Properties.NullText = ""
        Me.dtFecha.SetBounds(110, 72, 150, 22)
        Me.dtFechaFin.SetBounds(360, 72, 150, 22)
        Me.chkTodoElDia.SetBounds(110, 100, 150, 22)
        Me.chkTodoElDia.Text = "Todo el día"
        Me.txtTitulo.SetBounds(110, 128, 400, 22)
        Me.txtDescripcion.SetBounds(110, 158, 400, 90)
        Me.slueAsistencias.SetBounds(110, 256, 400, 22)
        Me.slueAsistencias.Properties.PopupView = Me.slueAsistenciasView
        Me.slueAsistencias.Properties.NullText = ""
        Me.cmdAceptar.SetBounds(300, 292, 100, 26)
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdEliminar.SetBounds(410, 292, 100, 26)
        Me.cmdEliminar.Text = "Eliminar"
        For Each t In {("Operario", 15), ("Asignado a", 45), ("Desde", 75), ("Título", 131), ("Descripción", 161), ("Asistencia", 259)}
            Me.Controls.Add(New LabelControl With {.Text = t.Item1, .Location = New Point(12, t.Item2)})
        Next
        Me.Controls.Add(New LabelControl With {.Text = "Hasta", .Location = New Point(300, 75)})
        Me.Controls.AddRange(New Control() {Me.txtId, Me.txtNombre, Me.slueOperarios, Me.dtFecha, Me.dtFechaFin, Me.chkTodoElDia, Me.txtTitulo,
                                            Me.txtDescripcion, Me.slueAsistencias, Me.cmdAceptar, Me.cmdEliminar})
        Me.ClientSize = New Size(530, 330)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Name = "AppointmentGeneral"
        Me.Text = "CITA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtId As TextEdit
    Friend WithEvents txtNombre As TextEdit
    Friend WithEvents slueOperarios As SearchLookUpEdit
    Friend WithEvents slueViewOperarios As GridView
    Friend WithEvents dtFecha As DateEdit
    Friend WithEvents dtFechaFin As DateEdit
    Friend WithEvents chkTodoElDia As CheckEdit
    Friend WithEvents txtTitulo As TextEdit
    Friend WithEvents txtDescripcion As MemoEdit
    Friend WithEvents slueAsistencias As SearchLookUpEdit
    Friend WithEvents slueAsistenciasView As GridView
    Friend WithEvents cmdAceptar As SimpleButton
    Friend WithEvents cmdEliminar As SimpleButton
End Class
