Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCalendarioGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.dtDeFecha = New DateEdit()
        Me.dtAFecha = New DateEdit()
        Me.btnVer = New SimpleButton()
        Me.btnEliminar = New SimpleButton()
        Me.GridCitas = New GridControl()
        Me.GridCitasView = New GridView()
        Me.pnlNueva = New PanelControl()
        Me.dtInicio = New DateEdit()
        Me.dtFin = New DateEdit()
        Me.chkTodoDia = New CheckEdit()
        Me.txtTitulo = New TextEdit()
        Me.memDescripcion = New MemoEdit()
        Me.btnAñadir = New SimpleButton()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDeFecha.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "De Fecha", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.SetBounds(130, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "A Fecha", .Location = New Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnVer.SetBounds(250, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.btnEliminar.SetBounds(360, 29, 100, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.pnlFiltro.Controls.Add(Me.btnEliminar)
        Me.GridCitas.MainView = Me.GridCitasView
        Me.GridCitasView.GridControl = Me.GridCitas
        Me.GridCitas.Dock = DockStyle.Fill
        Me.pnlNueva.Dock = DockStyle.Bottom
        Me.pnlNueva.Height = 110
        Me.dtInicio.SetBounds(10, 24, 150, 22)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Inicio", .Location = New Point(10, 7)})
        Me.pnlNueva.Controls.Add(Me.dtInicio)
        Me.dtFin.SetBounds(170, 24, 150, 22)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Fin", .Location = New Point(170, 7)})
        Me.pnlNueva.Controls.Add(Me.dtFin)
        Me.chkTodoDia.SetBounds(330, 25, 110, 22)
        Me.chkTodoDia.Text = "Todo el día"
        Me.pnlNueva.Controls.Add(Me.chkTodoDia)
        Me.txtTitulo.SetBounds(450, 24, 250, 22)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Título", .Location = New Point(450, 7)})
        Me.pnlNueva.Controls.Add(Me.txtTitulo)
        Me.memDescripcion.SetBounds(10, 68, 690, 34)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Descripción", .Location = New Point(10, 51)})
        Me.pnlNueva.Controls.Add(Me.memDescripcion)
        Me.btnAñadir.SetBounds(710, 24, 110, 24)
        Me.btnAñadir.Text = "Añadir Cita"
        Me.pnlNueva.Controls.Add(Me.btnAñadir)
        Me.Controls.AddRange(New Control() {Me.GridCitas, Me.pnlFiltro, Me.pnlNueva})
        Me.ClientSize = New Size(1000, 600)
        Me.Name = "frmCalendarioGeneral"
        Me.Text = "CALENDARIO GENERAL"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents dtDeFecha As DateEdit
    Friend WithEvents dtAFecha As DateEdit
    Friend WithEvents btnVer As SimpleButton
    Friend WithEvents btnEliminar As SimpleButton
    Friend WithEvents GridCitasView As GridView
    Friend WithEvents GridCitas As GridControl
    Friend WithEvents pnlNueva As PanelControl
    Friend WithEvents dtInicio As DateEdit
    Friend WithEvents dtFin As DateEdit
    Friend WithEvents chkTodoDia As CheckEdit
    Friend WithEvents txtTitulo As TextEdit
    Friend WithEvents memDescripcion As MemoEdit
    Friend WithEvents btnAñadir As SimpleButton
End Class
