<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHojaRutaActuaciones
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
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        Me.txtCliente = New DevExpress.XtraEditors.TextEdit()
        Me.txtEventoPresupuesto = New DevExpress.XtraEditors.TextEdit()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.GridActuaciones = New DevExpress.XtraGrid.GridControl()
        Me.GridActuacionesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlCabecera.Name = "pnlCabecera"
        Me.pnlCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCabecera.Height = 64
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.SetBounds(10, 30, 120, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Presupuesto", .Location = New System.Drawing.Point(10, 13)})
        Me.txtNumeroDoc.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtNumeroDoc)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.SetBounds(140, 30, 260, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cliente", .Location = New System.Drawing.Point(140, 13)})
        Me.txtCliente.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtCliente)
        Me.txtEventoPresupuesto.Name = "txtEventoPresupuesto"
        Me.txtEventoPresupuesto.SetBounds(410, 30, 300, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Evento", .Location = New System.Drawing.Point(410, 13)})
        Me.txtEventoPresupuesto.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtEventoPresupuesto)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.SetBounds(720, 30, 110, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Inicio", .Location = New System.Drawing.Point(720, 13)})
        Me.dtInicio.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.dtInicio)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.SetBounds(840, 30, 110, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fin", .Location = New System.Drawing.Point(840, 13)})
        Me.dtFin.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.dtFin)
        Me.GridActuaciones.MainView = Me.GridActuacionesView
        Me.GridActuacionesView.GridControl = Me.GridActuaciones
        Me.GridActuaciones.Name = "GridActuaciones"
        Me.GridActuaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridActuaciones, Me.pnlCabecera})
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Name = "frmHojaRutaActuaciones"
        Me.Text = "HOJA DE RUTA DE LAS ACTUACIONES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCliente As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtEventoPresupuesto As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridActuacionesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridActuaciones As DevExpress.XtraGrid.GridControl
End Class
