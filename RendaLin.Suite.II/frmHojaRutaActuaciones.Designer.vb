Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHojaRutaActuaciones
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlCabecera = New PanelControl()
        Me.txtNumeroDoc = New TextEdit()
        Me.txtCliente = New TextEdit()
        Me.txtEventoPresupuesto = New TextEdit()
        Me.dtInicio = New DateEdit()
        Me.dtFin = New DateEdit()
        Me.GridActuaciones = New GridControl()
        Me.GridActuacionesView = New GridView()
        Me.SuspendLayout()
        Me.pnlCabecera.Dock = DockStyle.Top
        Me.pnlCabecera.Height = 64
        Me.txtNumeroDoc.SetBounds(10, 30, 120, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Presupuesto", .Location = New Point(10, 13)})
        Me.txtNumeroDoc.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtNumeroDoc)
        Me.txtCliente.SetBounds(140, 30, 260, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Cliente", .Location = New Point(140, 13)})
        Me.txtCliente.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtCliente)
        Me.txtEventoPresupuesto.SetBounds(410, 30, 300, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Evento", .Location = New Point(410, 13)})
        Me.txtEventoPresupuesto.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtEventoPresupuesto)
        Me.dtInicio.SetBounds(720, 30, 110, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Inicio", .Location = New Point(720, 13)})
        Me.dtInicio.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.dtInicio)
        Me.dtFin.SetBounds(840, 30, 110, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Fin", .Location = New Point(840, 13)})
        Me.dtFin.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.dtFin)
        Me.GridActuaciones.MainView = Me.GridActuacionesView
        Me.GridActuacionesView.GridControl = Me.GridActuaciones
        Me.GridActuaciones.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridActuaciones, Me.pnlCabecera})
        Me.ClientSize = New Size(1200, 600)
        Me.Name = "frmHojaRutaActuaciones"
        Me.Text = "HOJA DE RUTA DE LAS ACTUACIONES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As PanelControl
    Public WithEvents txtNumeroDoc As TextEdit
    Public WithEvents txtCliente As TextEdit
    Public WithEvents txtEventoPresupuesto As TextEdit
    Public WithEvents dtInicio As DateEdit
    Public WithEvents dtFin As DateEdit
    Friend WithEvents GridActuacionesView As GridView
    Friend WithEvents GridActuaciones As GridControl
End Class
