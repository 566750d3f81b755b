<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CtlBarraMtoGestion1 = New Auxiliares.Modulos_Auxiliares.ctlBarraMtoGestion()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.txtSerie = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtSolicitadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTotales = New DevExpress.XtraEditors.LabelControl()
        Me.PanelCabecera.SuspendLayout()
        Me.SuspendLayout()
        '
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Width = 190
        '
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Height = 176
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtSerie, Me.txtNumeroDoc, Me.dtFecha, Me.slueNombre, Me.txtSolicitadoPor, Me.dtFechaInicio, Me.dtFechaDevol, Me.slueEvento, Me.txtIdEvento, Me.memObservaciones, Me.memNotas})
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.txtNumeroDoc.Properties.ReadOnly = True
        Me.txtIdEvento.Properties.ReadOnly = True
        ' Cada editor con su rótulo encima: Serie, Nº, Fecha, Proveedor, Solicitado por, F. Inicio, F. Fin, Evento, Id Evento, Observaciones, Notas
        Dim aEditores() As System.Windows.Forms.Control = {Me.txtSerie, Me.txtNumeroDoc, Me.dtFecha, Me.slueNombre, Me.txtSolicitadoPor, Me.dtFechaInicio, Me.dtFechaDevol, Me.slueEvento, Me.txtIdEvento, Me.memObservaciones, Me.memNotas}
        Dim aRotulos() As String = {"Serie", "Nº Presupuesto", "Fecha", "Proveedor", "Solicitado por", "F. Inicio", "F. Fin", "Evento", "Id Evento", "Observaciones", "Notas"}
        Dim aSitios(,) As Integer = {{10, 20, 50}, {70, 20, 110}, {190, 20, 100}, {300, 20, 320}, {630, 20, 200}, {10, 70, 100}, {120, 70, 100}, {230, 70, 250}, {490, 70, 80}, {10, 120, 400}, {420, 120, 410}}
        For i As Integer = 0 To aEditores.Length - 1
            aEditores(i).SetBounds(aSitios(i, 0), aSitios(i, 1), aSitios(i, 2), If(i >= 9, 48, 22))
            Dim lbl As New DevExpress.XtraEditors.LabelControl With {.Text = aRotulos(i), .Location = New System.Drawing.Point(aSitios(i, 0), aSitios(i, 1) - 16), .AutoSize = True}
            Me.PanelCabecera.Controls.Add(lbl)
        Next
        '
        Me.GridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        '
        Me.lblTotales.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotales.Name = "lblTotales"
        Me.lblTotales.Height = 24
        '
        Me.ClientSize = New System.Drawing.Size(1040, 600)
        Me.Controls.Add(Me.GridDetalles)
        Me.Controls.Add(Me.lblTotales)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.Name = "frmPresupuestosProve"
        Me.Text = "PRESUPUESTOS PROVEEDORES"
        Me.PanelCabecera.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents CtlBarraMtoGestion1 As Auxiliares.Modulos_Auxiliares.ctlBarraMtoGestion
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSerie As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GridDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridDetallesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblTotales As DevExpress.XtraEditors.LabelControl
End Class
