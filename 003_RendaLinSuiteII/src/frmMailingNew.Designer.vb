<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMailingNew
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.cboDestinatarios = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnMarcarTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.GridDestinatarios = New DevExpress.XtraGrid.GridControl()
        Me.GridDestinatariosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlMensaje = New DevExpress.XtraEditors.PanelControl()
        Me.txtAsunto = New DevExpress.XtraEditors.TextEdit()
        Me.memCuerpo = New DevExpress.XtraEditors.MemoEdit()
        Me.btnAdjuntar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAdjunto = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.lstProcesos = New DevExpress.XtraEditors.ListBoxControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboDestinatarios.Name = "cboDestinatarios"
        Me.cboDestinatarios.SetBounds(10, 30, 150, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Destinatarios", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboDestinatarios)
        Me.btnMarcarTodos.Name = "btnMarcarTodos"
        Me.btnMarcarTodos.SetBounds(170, 29, 120, 24)
        Me.btnMarcarTodos.Text = "Marcar Todos"
        Me.pnlFiltro.Controls.Add(Me.btnMarcarTodos)
        Me.GridDestinatarios.MainView = Me.GridDestinatariosView
        Me.GridDestinatariosView.GridControl = Me.GridDestinatarios
        Me.GridDestinatarios.Name = "GridDestinatarios"
        Me.GridDestinatarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMensaje.Name = "pnlMensaje"
        Me.pnlMensaje.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlMensaje.Width = 420
        Me.txtAsunto.Name = "txtAsunto"
        Me.txtAsunto.SetBounds(10, 30, 400, 22)
        Me.pnlMensaje.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Asunto", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlMensaje.Controls.Add(Me.txtAsunto)
        Me.memCuerpo.Name = "memCuerpo"
        Me.memCuerpo.SetBounds(10, 80, 400, 300)
        Me.pnlMensaje.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Mensaje", .Location = New System.Drawing.Point(10, 63)})
        Me.pnlMensaje.Controls.Add(Me.memCuerpo)
        Me.btnAdjuntar.Name = "btnAdjuntar"
        Me.btnAdjuntar.SetBounds(10, 390, 120, 24)
        Me.btnAdjuntar.Text = "Adjuntar..."
        Me.pnlMensaje.Controls.Add(Me.btnAdjuntar)
        Me.lblAdjunto.Name = "lblAdjunto"
        Me.lblAdjunto.SetBounds(140, 394, 270, 22)
        Me.pnlMensaje.Controls.Add(Me.lblAdjunto)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.SetBounds(10, 424, 120, 24)
        Me.btnEnviar.Text = "Enviar"
        Me.pnlMensaje.Controls.Add(Me.btnEnviar)
        Me.lstProcesos.Name = "lstProcesos"
        Me.lstProcesos.SetBounds(10, 460, 400, 150)
        Me.pnlMensaje.Controls.Add(Me.lstProcesos)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridDestinatarios, Me.pnlFiltro, Me.pnlMensaje})
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Name = "frmMailingNew"
        Me.Text = "MAILING"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboDestinatarios As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnMarcarTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridDestinatariosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridDestinatarios As DevExpress.XtraGrid.GridControl
    Friend WithEvents pnlMensaje As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAsunto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents memCuerpo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAdjuntar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAdjunto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnviar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstProcesos As DevExpress.XtraEditors.ListBoxControl
End Class
