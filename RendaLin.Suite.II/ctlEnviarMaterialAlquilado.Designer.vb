<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlEnviarMaterialAlquilado
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlSup = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.cmdExistente = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNuevo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptaEvento = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEVE = New DevExpress.XtraEditors.LabelControl()
        Me.lblPED = New DevExpress.XtraEditors.LabelControl()
        Me.lblDEV = New DevExpress.XtraEditors.LabelControl()
        Me.lblOC = New DevExpress.XtraEditors.LabelControl()
        Me.lblALB = New DevExpress.XtraEditors.LabelControl()
        Me.lblCAL = New DevExpress.XtraEditors.LabelControl()
        Me.GridAlquilado = New DevExpress.XtraGrid.GridControl()
        Me.GridAlquiladoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPageExistente = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPageNuevo = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lblEventoSelec = New DevExpress.XtraEditors.LabelControl()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CtlResumenIva1 = New ctlResumenIva()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueClienteView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtEspacio = New DevExpress.XtraEditors.TextEdit()
        Me.ccDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.ccAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.SuspendLayout()
        '
        'pnlSup: título, botones y pasos del envío
        '
        Me.pnlSup.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSup.Height = 50
        Me.pnlSup.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInfo, Me.cmdExistente, Me.cmdNuevo, Me.cmdAceptaEvento, Me.cmdSalir, Me.lblEVE, Me.lblPED, Me.lblDEV, Me.lblOC, Me.lblALB, Me.lblCAL})
        Me.lblInfo.Location = New System.Drawing.Point(10, 17)
        Me.cmdExistente.Location = New System.Drawing.Point(560, 10)
        Me.cmdExistente.Size = New System.Drawing.Size(130, 30)
        Me.cmdExistente.Text = "Evento Existente"
        Me.cmdNuevo.Location = New System.Drawing.Point(700, 10)
        Me.cmdNuevo.Size = New System.Drawing.Size(130, 30)
        Me.cmdNuevo.Text = "Evento Nuevo"
        Me.cmdAceptaEvento.Location = New System.Drawing.Point(840, 10)
        Me.cmdAceptaEvento.Size = New System.Drawing.Size(130, 30)
        Me.cmdAceptaEvento.Text = "Aceptar"
        Me.cmdSalir.Location = New System.Drawing.Point(980, 10)
        Me.cmdSalir.Size = New System.Drawing.Size(130, 30)
        Me.cmdSalir.Text = "Salir"
        Me.lblEVE.Location = New System.Drawing.Point(1120, 17)
        Me.lblEVE.Text = "Evento"
        Me.lblEVE.Visible = False
        Me.lblPED.Location = New System.Drawing.Point(1195, 17)
        Me.lblPED.Text = "Pedido"
        Me.lblPED.Visible = False
        Me.lblDEV.Location = New System.Drawing.Point(1270, 17)
        Me.lblDEV.Text = "Devolución"
        Me.lblDEV.Visible = False
        Me.lblOC.Location = New System.Drawing.Point(1345, 17)
        Me.lblOC.Text = "Ord. Carga"
        Me.lblOC.Visible = False
        Me.lblALB.Location = New System.Drawing.Point(1420, 17)
        Me.lblALB.Text = "Albarán"
        Me.lblALB.Visible = False
        Me.lblCAL.Location = New System.Drawing.Point(1495, 17)
        Me.lblCAL.Text = "Calendario"
        Me.lblCAL.Visible = False
        '
        'GridAlquilado: material que sigue fuera con el pedido de origen
        '
        Me.GridAlquilado.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridAlquilado.Width = 900
        Me.GridAlquilado.MainView = Me.GridAlquiladoView
        Me.GridAlquiladoView.GridControl = Me.GridAlquilado
        Me.GridAlquiladoView.OptionsView.ShowGroupPanel = False
        '
        'NavigationFrame1: página 0 evento existente, página 1 evento nuevo
        '
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPageExistente, Me.NavigationPageNuevo})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPageExistente
        Me.NavigationPageExistente.Controls.Add(Me.grdEventos)
        Me.NavigationPageExistente.Controls.Add(Me.lblEventoSelec)
        Me.lblEventoSelec.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.OptionsBehavior.Editable = False
        Me.grdEventosView.OptionsView.ShowGroupPanel = False
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cliente", .Location = New System.Drawing.Point(10, 13)})
        Me.NavigationPageNuevo.Controls.Add(Me.slueCliente)
        Me.slueCliente.Location = New System.Drawing.Point(120, 10)
        Me.slueCliente.Size = New System.Drawing.Size(420, 22)
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.Properties.NullText = ""
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Nombre", .Location = New System.Drawing.Point(10, 43)})
        Me.NavigationPageNuevo.Controls.Add(Me.txtNombre)
        Me.txtNombre.Location = New System.Drawing.Point(120, 40)
        Me.txtNombre.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Tipo Evento", .Location = New System.Drawing.Point(10, 73)})
        Me.NavigationPageNuevo.Controls.Add(Me.slueEvento)
        Me.slueEvento.Location = New System.Drawing.Point(120, 70)
        Me.slueEvento.Size = New System.Drawing.Size(420, 22)
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.NullText = ""
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Etapa", .Location = New System.Drawing.Point(10, 103)})
        Me.NavigationPageNuevo.Controls.Add(Me.slueGrupos)
        Me.slueGrupos.Location = New System.Drawing.Point(120, 100)
        Me.slueGrupos.Size = New System.Drawing.Size(420, 22)
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.NullText = ""
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Usuario", .Location = New System.Drawing.Point(10, 133)})
        Me.NavigationPageNuevo.Controls.Add(Me.slueUsuario)
        Me.slueUsuario.Location = New System.Drawing.Point(120, 130)
        Me.slueUsuario.Size = New System.Drawing.Size(420, 22)
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.NullText = ""
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Espacio", .Location = New System.Drawing.Point(10, 163)})
        Me.NavigationPageNuevo.Controls.Add(Me.slueEspacio)
        Me.slueEspacio.Location = New System.Drawing.Point(120, 160)
        Me.slueEspacio.Size = New System.Drawing.Size(420, 22)
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.NullText = ""
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Lugar", .Location = New System.Drawing.Point(10, 193)})
        Me.NavigationPageNuevo.Controls.Add(Me.txtEspacio)
        Me.txtEspacio.Location = New System.Drawing.Point(120, 190)
        Me.txtEspacio.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Desde", .Location = New System.Drawing.Point(10, 223)})
        Me.NavigationPageNuevo.Controls.Add(Me.ccDeFecha)
        Me.ccDeFecha.Location = New System.Drawing.Point(120, 220)
        Me.ccDeFecha.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Hasta", .Location = New System.Drawing.Point(10, 253)})
        Me.NavigationPageNuevo.Controls.Add(Me.ccAFecha)
        Me.ccAFecha.Location = New System.Drawing.Point(120, 250)
        Me.ccAFecha.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Contacto", .Location = New System.Drawing.Point(10, 283)})
        Me.NavigationPageNuevo.Controls.Add(Me.txtContacto)
        Me.txtContacto.Location = New System.Drawing.Point(120, 280)
        Me.txtContacto.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Teléfono", .Location = New System.Drawing.Point(10, 313)})
        Me.NavigationPageNuevo.Controls.Add(Me.txtTelfono1)
        Me.txtTelfono1.Location = New System.Drawing.Point(120, 310)
        Me.txtTelfono1.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Email", .Location = New System.Drawing.Point(10, 343)})
        Me.NavigationPageNuevo.Controls.Add(Me.txtEmail)
        Me.txtEmail.Location = New System.Drawing.Point(120, 340)
        Me.txtEmail.Size = New System.Drawing.Size(420, 22)
        Me.NavigationPageNuevo.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Observaciones", .Location = New System.Drawing.Point(10, 373)})
        Me.NavigationPageNuevo.Controls.Add(Me.memObservaciones)
        Me.memObservaciones.Location = New System.Drawing.Point(120, 370)
        Me.memObservaciones.Size = New System.Drawing.Size(420, 80)
        Me.CtlResumenIva1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlResumenIva1.Height = 120
        '
        'ctlEnviarMaterialAlquilado
        '
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.GridAlquilado)
        Me.Controls.Add(Me.CtlResumenIva1)
        Me.Controls.Add(Me.pnlSup)
        Me.Name = "ctlEnviarMaterialAlquilado"
        Me.Size = New System.Drawing.Size(1600, 800)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlSup As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdExistente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNuevo As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdAceptaEvento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSalir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents lblEVE As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblPED As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblDEV As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblOC As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblALB As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCAL As DevExpress.XtraEditors.LabelControl
    Public WithEvents GridAlquilado As DevExpress.XtraGrid.GridControl
    Public WithEvents GridAlquiladoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPageExistente As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPageNuevo As DevExpress.XtraBars.Navigation.NavigationPage
    Public WithEvents lblEventoSelec As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdEventos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEventosView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents CtlResumenIva1 As ctlResumenIva
    Public WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueClienteView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtEspacio As DevExpress.XtraEditors.TextEdit
    Public WithEvents ccDeFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents ccAFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtContacto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTelfono1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
End Class
