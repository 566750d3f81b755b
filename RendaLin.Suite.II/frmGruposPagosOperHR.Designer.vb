Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGruposPagosOperHR
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlCabecera = New PanelControl()
        Me.txtEvento = New TextEdit()
        Me.txtIdEvento = New TextEdit()
        Me.txtNumHojaRuta = New TextEdit()
        Me.txtIdHojaRuta = New TextEdit()
        Me.txtCdOperario = New TextEdit()
        Me.txtOperario = New TextEdit()
        Me.dtDia = New DateEdit()
        Me.slueGrupo = New SearchLookUpEdit()
        Me.slueGrupoView = New GridView()
        Me.txtImporte = New TextEdit()
        Me.txtNotas = New TextEdit()
        Me.btnAñadir = New SimpleButton()
        Me.btnEliminar = New SimpleButton()
        Me.GridPagos = New GridControl()
        Me.GridPagosView = New GridView()
        Me.lblTotal = New LabelControl()
        Me.SuspendLayout()
        Me.pnlCabecera.Dock = DockStyle.Top
        Me.pnlCabecera.Height = 120
        Me.txtEvento.SetBounds(10, 30, 300, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Evento", .Location = New Point(10, 13)})
        Me.txtEvento.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtEvento)
        Me.txtIdEvento.SetBounds(320, 30, 70, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Id Evento", .Location = New Point(320, 13)})
        Me.txtIdEvento.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtIdEvento)
        Me.txtNumHojaRuta.SetBounds(400, 30, 120, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Hoja de Ruta", .Location = New Point(400, 13)})
        Me.txtNumHojaRuta.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtNumHojaRuta)
        Me.txtIdHojaRuta.SetBounds(530, 30, 70, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Id HR", .Location = New Point(530, 13)})
        Me.txtIdHojaRuta.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtIdHojaRuta)
        Me.txtCdOperario.SetBounds(610, 30, 60, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Operario", .Location = New Point(610, 13)})
        Me.txtCdOperario.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtCdOperario)
        Me.txtOperario.SetBounds(680, 30, 200, 22)
        Me.txtOperario.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtOperario)
        Me.dtDia.SetBounds(10, 85, 110, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Día", .Location = New Point(10, 68)})
        Me.pnlCabecera.Controls.Add(Me.dtDia)
        Me.slueGrupo.Properties.PopupView = Me.slueGrupoView
        Me.slueGrupo.SetBounds(130, 85, 200, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Grupo de Pago", .Location = New Point(130, 68)})
        Me.pnlCabecera.Controls.Add(Me.slueGrupo)
        Me.txtImporte.SetBounds(340, 85, 90, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Importe", .Location = New Point(340, 68)})
        Me.pnlCabecera.Controls.Add(Me.txtImporte)
        Me.txtNotas.SetBounds(440, 85, 230, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Notas", .Location = New Point(440, 68)})
        Me.pnlCabecera.Controls.Add(Me.txtNotas)
        Me.btnAñadir.SetBounds(680, 84, 95, 24)
        Me.btnAñadir.Text = "Añadir"
        Me.pnlCabecera.Controls.Add(Me.btnAñadir)
        Me.btnEliminar.SetBounds(785, 84, 95, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.pnlCabecera.Controls.Add(Me.btnEliminar)
        Me.GridPagos.MainView = Me.GridPagosView
        Me.GridPagosView.GridControl = Me.GridPagos
        Me.GridPagos.Dock = DockStyle.Fill
        Me.lblTotal.Dock = DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = LabelAutoSizeMode.None
        Me.Controls.AddRange(New Control() {Me.GridPagos, Me.pnlCabecera, Me.lblTotal})
        Me.ClientSize = New Size(900, 520)
        Me.Name = "frmGruposPagosOperHR"
        Me.Text = "OTROS PAGOS DEL OPERARIO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As PanelControl
    Public WithEvents txtEvento As TextEdit
    Public WithEvents txtIdEvento As TextEdit
    Public WithEvents txtNumHojaRuta As TextEdit
    Public WithEvents txtIdHojaRuta As TextEdit
    Public WithEvents txtCdOperario As TextEdit
    Public WithEvents txtOperario As TextEdit
    Public WithEvents dtDia As DateEdit
    Friend WithEvents slueGrupoView As GridView
    Friend WithEvents slueGrupo As SearchLookUpEdit
    Friend WithEvents txtImporte As TextEdit
    Friend WithEvents txtNotas As TextEdit
    Friend WithEvents btnAñadir As SimpleButton
    Friend WithEvents btnEliminar As SimpleButton
    Friend WithEvents GridPagosView As GridView
    Friend WithEvents GridPagos As GridControl
    Friend WithEvents lblTotal As LabelControl
End Class
