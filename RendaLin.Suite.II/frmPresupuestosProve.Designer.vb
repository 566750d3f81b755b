Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CtlBarraMtoGestion1 = New Auxiliares.Modulos_Auxiliares.ctlBarraMtoGestion()
        Me.PanelCabecera = New PanelControl()
        Me.txtSerie = New TextEdit()
        Me.txtNumeroDoc = New TextEdit()
        Me.dtFecha = New DateEdit()
        Me.slueNombre = New SearchLookUpEdit()
        Me.slueViewNombre = New GridView()
        Me.txtSolicitadoPor = New TextEdit()
        Me.dtFechaInicio = New DateEdit()
        Me.dtFechaDevol = New DateEdit()
        Me.slueEvento = New SearchLookUpEdit()
        Me.slueEventoView = New GridView()
        Me.txtIdEvento = New TextEdit()
        Me.memObservaciones = New MemoEdit()
        Me.memNotas = New MemoEdit()
        Me.GridDetalles = New GridControl()
        Me.GridDetallesView = New GridView()
        Me.lblTotales = New LabelControl()
        Me.SuspendLayout()
        Me.CtlBarraMtoGestion1.Dock = DockStyle.Left
        Me.CtlBarraMtoGestion1.Width = 190
        Me.PanelCabecera.Dock = DockStyle.Top
        Me.PanelCabecera.Height = 176
        Me.txtSerie.SetBounds(10, 24, 50, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Serie", .Location = New Point(10, 7)})
        Me.PanelCabecera.Controls.Add(Me.txtSerie)
        Me.txtNumeroDoc.SetBounds(70, 24, 110, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Nº Presupuesto", .Location = New Point(70, 7)})
        Me.txtNumeroDoc.Properties.ReadOnly = True
        Me.PanelCabecera.Controls.Add(Me.txtNumeroDoc)
        Me.dtFecha.SetBounds(190, 24, 100, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Fecha", .Location = New Point(190, 7)})
        Me.PanelCabecera.Controls.Add(Me.dtFecha)
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.SetBounds(300, 24, 320, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Proveedor", .Location = New Point(300, 7)})
        Me.PanelCabecera.Controls.Add(Me.slueNombre)
        Me.txtSolicitadoPor.SetBounds(630, 24, 200, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Solicitado por", .Location = New Point(630, 7)})
        Me.PanelCabecera.Controls.Add(Me.txtSolicitadoPor)
        Me.dtFechaInicio.SetBounds(10, 74, 100, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "F. Inicio", .Location = New Point(10, 57)})
        Me.PanelCabecera.Controls.Add(Me.dtFechaInicio)
        Me.dtFechaDevol.SetBounds(120, 74, 100, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "F. Fin", .Location = New Point(120, 57)})
        Me.PanelCabecera.Controls.Add(Me.dtFechaDevol)
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.SetBounds(230, 74, 250, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Evento", .Location = New Point(230, 57)})
        Me.PanelCabecera.Controls.Add(Me.slueEvento)
        Me.txtIdEvento.SetBounds(490, 74, 80, 22)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Id Evento", .Location = New Point(490, 57)})
        Me.txtIdEvento.Properties.ReadOnly = True
        Me.PanelCabecera.Controls.Add(Me.txtIdEvento)
        Me.memObservaciones.SetBounds(10, 124, 400, 44)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Observaciones", .Location = New Point(10, 107)})
        Me.PanelCabecera.Controls.Add(Me.memObservaciones)
        Me.memNotas.SetBounds(420, 124, 410, 44)
        Me.PanelCabecera.Controls.Add(New LabelControl With {.Text = "Notas", .Location = New Point(420, 107)})
        Me.PanelCabecera.Controls.Add(Me.memNotas)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetalles.Dock = DockStyle.Fill
        Me.lblTotales.Dock = DockStyle.Bottom
        Me.lblTotales.Height = 24
        Me.lblTotales.AutoSizeMode = LabelAutoSizeMode.None
        Me.GridDetallesView.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
        Me.Controls.AddRange(New Control() {Me.GridDetalles, Me.CtlBarraMtoGestion1, Me.PanelCabecera, Me.lblTotales})
        Me.ClientSize = New Size(1040, 600)
        Me.Name = "frmPresupuestosProve"
        Me.Text = "PRESUPUESTOS PROVEEDORES"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents CtlBarraMtoGestion1 As Auxiliares.Modulos_Auxiliares.ctlBarraMtoGestion
    Friend WithEvents PanelCabecera As PanelControl
    Friend WithEvents txtSerie As TextEdit
    Public WithEvents txtNumeroDoc As TextEdit
    Public WithEvents dtFecha As DateEdit
    Friend WithEvents slueViewNombre As GridView
    Public WithEvents slueNombre As SearchLookUpEdit
    Public WithEvents txtSolicitadoPor As TextEdit
    Public WithEvents dtFechaInicio As DateEdit
    Public WithEvents dtFechaDevol As DateEdit
    Friend WithEvents slueEventoView As GridView
    Public WithEvents slueEvento As SearchLookUpEdit
    Public WithEvents txtIdEvento As TextEdit
    Public WithEvents memObservaciones As MemoEdit
    Public WithEvents memNotas As MemoEdit
    Friend WithEvents GridDetallesView As GridView
    Friend WithEvents GridDetalles As GridControl
    Friend WithEvents lblTotales As LabelControl
End Class
