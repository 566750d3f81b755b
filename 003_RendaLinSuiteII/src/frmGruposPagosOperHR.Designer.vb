<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGruposPagosOperHR
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.txtEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumHojaRuta = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdHojaRuta = New DevExpress.XtraEditors.TextEdit()
        Me.txtCdOperario = New DevExpress.XtraEditors.TextEdit()
        Me.txtOperario = New DevExpress.XtraEditors.TextEdit()
        Me.dtDia = New DevExpress.XtraEditors.DateEdit()
        Me.slueGrupo = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGrupoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtNotas = New DevExpress.XtraEditors.TextEdit()
        Me.btnAñadir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridPagos = New DevExpress.XtraGrid.GridControl()
        Me.GridPagosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlCabecera.Name = "pnlCabecera"
        Me.pnlCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCabecera.Height = 120
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.SetBounds(10, 30, 300, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Evento", .Location = New System.Drawing.Point(10, 13)})
        Me.txtEvento.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtEvento)
        Me.txtIdEvento.Name = "txtIdEvento"
        Me.txtIdEvento.SetBounds(320, 30, 70, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Id Evento", .Location = New System.Drawing.Point(320, 13)})
        Me.txtIdEvento.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtIdEvento)
        Me.txtNumHojaRuta.Name = "txtNumHojaRuta"
        Me.txtNumHojaRuta.SetBounds(400, 30, 120, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Hoja de Ruta", .Location = New System.Drawing.Point(400, 13)})
        Me.txtNumHojaRuta.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtNumHojaRuta)
        Me.txtIdHojaRuta.Name = "txtIdHojaRuta"
        Me.txtIdHojaRuta.SetBounds(530, 30, 70, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Id HR", .Location = New System.Drawing.Point(530, 13)})
        Me.txtIdHojaRuta.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtIdHojaRuta)
        Me.txtCdOperario.Name = "txtCdOperario"
        Me.txtCdOperario.SetBounds(610, 30, 60, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Operario", .Location = New System.Drawing.Point(610, 13)})
        Me.txtCdOperario.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtCdOperario)
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.SetBounds(680, 30, 200, 22)
        Me.txtOperario.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtOperario)
        Me.dtDia.Name = "dtDia"
        Me.dtDia.SetBounds(10, 85, 110, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Día", .Location = New System.Drawing.Point(10, 68)})
        Me.pnlCabecera.Controls.Add(Me.dtDia)
        Me.slueGrupo.Properties.PopupView = Me.slueGrupoView
        Me.slueGrupo.Name = "slueGrupo"
        Me.slueGrupo.SetBounds(130, 85, 200, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Grupo de Pago", .Location = New System.Drawing.Point(130, 68)})
        Me.pnlCabecera.Controls.Add(Me.slueGrupo)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.SetBounds(340, 85, 90, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Importe", .Location = New System.Drawing.Point(340, 68)})
        Me.pnlCabecera.Controls.Add(Me.txtImporte)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.SetBounds(440, 85, 230, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Notas", .Location = New System.Drawing.Point(440, 68)})
        Me.pnlCabecera.Controls.Add(Me.txtNotas)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.SetBounds(680, 84, 95, 24)
        Me.btnAñadir.Text = "Añadir"
        Me.pnlCabecera.Controls.Add(Me.btnAñadir)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.SetBounds(785, 84, 95, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.pnlCabecera.Controls.Add(Me.btnEliminar)
        Me.GridPagos.MainView = Me.GridPagosView
        Me.GridPagosView.GridControl = Me.GridPagos
        Me.GridPagos.Name = "GridPagos"
        Me.GridPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridPagos, Me.pnlCabecera, Me.lblTotal})
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Name = "frmGruposPagosOperHR"
        Me.Text = "OTROS PAGOS DEL OPERARIO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtEvento As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumHojaRuta As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdHojaRuta As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCdOperario As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtOperario As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtDia As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueGrupoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueGrupo As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAñadir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridPagosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
End Class
