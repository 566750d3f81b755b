Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlCabecera = New PanelControl()
        Me.txtIdEvento = New TextEdit()
        Me.txtNombre = New TextEdit()
        Me.txtEvento = New TextEdit()
        Me.txtDescriEvento = New TextEdit()
        Me.txtDomicilio = New TextEdit()
        Me.txtTel1 = New TextEdit()
        Me.txtTel2 = New TextEdit()
        Me.txtContacto1 = New TextEdit()
        Me.txtObservacionesEvento = New MemoEdit()
        Me.btnGuardar = New SimpleButton()
        Me.btnOperarios = New SimpleButton()
        Me.lblInfo = New LabelControl()
        Me.GridHojas = New GridControl()
        Me.GridHojasView = New GridView()
        Me.SuspendLayout()
        Me.pnlCabecera.Dock = DockStyle.Top
        Me.pnlCabecera.Height = 150
        Me.txtIdEvento.SetBounds(10, 30, 70, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Id Evento", .Location = New Point(10, 13)})
        Me.txtIdEvento.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtIdEvento)
        Me.txtNombre.SetBounds(90, 30, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Cliente", .Location = New Point(90, 13)})
        Me.pnlCabecera.Controls.Add(Me.txtNombre)
        Me.txtEvento.SetBounds(320, 30, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Evento", .Location = New Point(320, 13)})
        Me.pnlCabecera.Controls.Add(Me.txtEvento)
        Me.txtDescriEvento.SetBounds(550, 30, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Descripción", .Location = New Point(550, 13)})
        Me.pnlCabecera.Controls.Add(Me.txtDescriEvento)
        Me.txtDomicilio.SetBounds(780, 30, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Dirección", .Location = New Point(780, 13)})
        Me.pnlCabecera.Controls.Add(Me.txtDomicilio)
        Me.txtTel1.SetBounds(10, 80, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Teléfono 1", .Location = New Point(10, 63)})
        Me.pnlCabecera.Controls.Add(Me.txtTel1)
        Me.txtTel2.SetBounds(240, 80, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Teléfono 2", .Location = New Point(240, 63)})
        Me.pnlCabecera.Controls.Add(Me.txtTel2)
        Me.txtContacto1.SetBounds(470, 80, 220, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Contacto", .Location = New Point(470, 63)})
        Me.pnlCabecera.Controls.Add(Me.txtContacto1)
        Me.txtObservacionesEvento.SetBounds(700, 80, 320, 60)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Observaciones", .Location = New Point(700, 63)})
        Me.pnlCabecera.Controls.Add(Me.txtObservacionesEvento)
        Me.btnGuardar.SetBounds(10, 115, 200, 24)
        Me.btnGuardar.Text = "Guardar en todas las Hojas"
        Me.pnlCabecera.Controls.Add(Me.btnGuardar)
        Me.btnOperarios.SetBounds(220, 115, 150, 24)
        Me.btnOperarios.Text = "Ir a Operarios"
        Me.pnlCabecera.Controls.Add(Me.btnOperarios)
        Me.lblInfo.SetBounds(380, 119, 310, 22)
        Me.lblInfo.ForeColor = Color.Red
        Me.pnlCabecera.Controls.Add(Me.lblInfo)
        Me.GridHojas.MainView = Me.GridHojasView
        Me.GridHojasView.GridControl = Me.GridHojas
        Me.GridHojas.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridHojas, Me.pnlCabecera})
        Me.Size = New Size(1040, 560)
        Me.Name = "ctlHojaRutaConResumen"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As PanelControl
    Public WithEvents txtIdEvento As TextEdit
    Public WithEvents txtNombre As TextEdit
    Public WithEvents txtEvento As TextEdit
    Public WithEvents txtDescriEvento As TextEdit
    Public WithEvents txtDomicilio As TextEdit
    Public WithEvents txtTel1 As TextEdit
    Public WithEvents txtTel2 As TextEdit
    Public WithEvents txtContacto1 As TextEdit
    Public WithEvents txtObservacionesEvento As MemoEdit
    Friend WithEvents btnGuardar As SimpleButton
    Friend WithEvents btnOperarios As SimpleButton
    Friend WithEvents lblInfo As LabelControl
    Friend WithEvents GridHojasView As GridView
    Friend WithEvents GridHojas As GridControl
End Class
