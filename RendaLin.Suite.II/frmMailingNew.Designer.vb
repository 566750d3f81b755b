Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMailingNew
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.cboDestinatarios = New ComboBoxEdit()
        Me.btnMarcarTodos = New SimpleButton()
        Me.GridDestinatarios = New GridControl()
        Me.GridDestinatariosView = New GridView()
        Me.pnlMensaje = New PanelControl()
        Me.txtAsunto = New TextEdit()
        Me.memCuerpo = New MemoEdit()
        Me.btnAdjuntar = New SimpleButton()
        Me.lblAdjunto = New LabelControl()
        Me.btnEnviar = New SimpleButton()
        Me.lstProcesos = New ListBoxControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboDestinatarios.SetBounds(10, 30, 150, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Destinatarios", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboDestinatarios)
        Me.btnMarcarTodos.SetBounds(170, 29, 120, 24)
        Me.btnMarcarTodos.Text = "Marcar Todos"
        Me.pnlFiltro.Controls.Add(Me.btnMarcarTodos)
        Me.GridDestinatarios.MainView = Me.GridDestinatariosView
        Me.GridDestinatariosView.GridControl = Me.GridDestinatarios
        Me.GridDestinatarios.Dock = DockStyle.Fill
        Me.pnlMensaje.Dock = DockStyle.Right
        Me.pnlMensaje.Width = 420
        Me.txtAsunto.SetBounds(10, 30, 400, 22)
        Me.pnlMensaje.Controls.Add(New LabelControl With {.Text = "Asunto", .Location = New Point(10, 13)})
        Me.pnlMensaje.Controls.Add(Me.txtAsunto)
        Me.memCuerpo.SetBounds(10, 80, 400, 300)
        Me.pnlMensaje.Controls.Add(New LabelControl With {.Text = "Mensaje", .Location = New Point(10, 63)})
        Me.pnlMensaje.Controls.Add(Me.memCuerpo)
        Me.btnAdjuntar.SetBounds(10, 390, 120, 24)
        Me.btnAdjuntar.Text = "Adjuntar..."
        Me.pnlMensaje.Controls.Add(Me.btnAdjuntar)
        Me.lblAdjunto.SetBounds(140, 394, 270, 22)
        Me.pnlMensaje.Controls.Add(Me.lblAdjunto)
        Me.btnEnviar.SetBounds(10, 424, 120, 24)
        Me.btnEnviar.Text = "Enviar"
        Me.pnlMensaje.Controls.Add(Me.btnEnviar)
        Me.lstProcesos.SetBounds(10, 460, 400, 150)
        Me.pnlMensaje.Controls.Add(Me.lstProcesos)
        Me.Controls.AddRange(New Control() {Me.GridDestinatarios, Me.pnlFiltro, Me.pnlMensaje})
        Me.ClientSize = New Size(1000, 640)
        Me.Name = "frmMailingNew"
        Me.Text = "MAILING"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents cboDestinatarios As ComboBoxEdit
    Friend WithEvents btnMarcarTodos As SimpleButton
    Friend WithEvents GridDestinatariosView As GridView
    Friend WithEvents GridDestinatarios As GridControl
    Friend WithEvents pnlMensaje As PanelControl
    Friend WithEvents txtAsunto As TextEdit
    Friend WithEvents memCuerpo As MemoEdit
    Friend WithEvents btnAdjuntar As SimpleButton
    Friend WithEvents lblAdjunto As LabelControl
    Friend WithEvents btnEnviar As SimpleButton
    Friend WithEvents lstProcesos As ListBoxControl
End Class
