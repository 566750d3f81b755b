<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCalendarioGeneral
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
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnVer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridCitas = New DevExpress.XtraGrid.GridControl()
        Me.GridCitasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlNueva = New DevExpress.XtraEditors.PanelControl()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.chkTodoDia = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.memDescripcion = New DevExpress.XtraEditors.MemoEdit()
        Me.btnAñadir = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "De Fecha", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.SetBounds(130, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "A Fecha", .Location = New System.Drawing.Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.SetBounds(250, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.SetBounds(360, 29, 100, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.pnlFiltro.Controls.Add(Me.btnEliminar)
        Me.GridCitas.MainView = Me.GridCitasView
        Me.GridCitasView.GridControl = Me.GridCitas
        Me.GridCitas.Name = "GridCitas"
        Me.GridCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNueva.Name = "pnlNueva"
        Me.pnlNueva.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNueva.Height = 110
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.SetBounds(10, 24, 150, 22)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Inicio", .Location = New System.Drawing.Point(10, 7)})
        Me.pnlNueva.Controls.Add(Me.dtInicio)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.SetBounds(170, 24, 150, 22)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fin", .Location = New System.Drawing.Point(170, 7)})
        Me.pnlNueva.Controls.Add(Me.dtFin)
        Me.chkTodoDia.Name = "chkTodoDia"
        Me.chkTodoDia.SetBounds(330, 25, 110, 22)
        Me.chkTodoDia.Text = "Todo el día"
        Me.pnlNueva.Controls.Add(Me.chkTodoDia)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.SetBounds(450, 24, 250, 22)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Título", .Location = New System.Drawing.Point(450, 7)})
        Me.pnlNueva.Controls.Add(Me.txtTitulo)
        Me.memDescripcion.Name = "memDescripcion"
        Me.memDescripcion.SetBounds(10, 68, 690, 34)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Descripción", .Location = New System.Drawing.Point(10, 51)})
        Me.pnlNueva.Controls.Add(Me.memDescripcion)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.SetBounds(710, 24, 110, 24)
        Me.btnAñadir.Text = "Añadir Cita"
        Me.pnlNueva.Controls.Add(Me.btnAñadir)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridCitas, Me.pnlFiltro, Me.pnlNueva})
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmCalendarioGeneral"
        Me.Text = "CALENDARIO GENERAL"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnVer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridCitasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridCitas As DevExpress.XtraGrid.GridControl
    Friend WithEvents pnlNueva As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkTodoDia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents memDescripcion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAñadir As DevExpress.XtraEditors.SimpleButton
End Class
