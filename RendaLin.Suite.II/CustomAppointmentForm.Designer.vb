<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CustomAppointmentForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_txtNombre = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_slueCliente = New DevExpress.XtraEditors.LabelControl()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueClienteView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lbl_slueEvento = New DevExpress.XtraEditors.LabelControl()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lbl_slueGrupos = New DevExpress.XtraEditors.LabelControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lbl_slueUsuario = New DevExpress.XtraEditors.LabelControl()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lbl_slueEspacio = New DevExpress.XtraEditors.LabelControl()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lbl_txtLugar = New DevExpress.XtraEditors.LabelControl()
        Me.txtLugar = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_dtFecha = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.lbl_dtFechaFin = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.lbl_txtContacto = New DevExpress.XtraEditors.LabelControl()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_txtTelefono1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefono1 = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_txtEmail = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_memObservaciones = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGuardarEditar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNuevoCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'txtNombre
        '
        Me.lbl_txtNombre.Location = New System.Drawing.Point(12, 15)
        Me.lbl_txtNombre.Name = "lbl_txtNombre"
        Me.lbl_txtNombre.Text = "Nombre"
        Me.txtNombre.Location = New System.Drawing.Point(110, 12)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(400, 22)
        '
        'slueCliente
        '
        Me.lbl_slueCliente.Location = New System.Drawing.Point(12, 45)
        Me.lbl_slueCliente.Name = "lbl_slueCliente"
        Me.lbl_slueCliente.Text = "Cliente"
        Me.slueCliente.Location = New System.Drawing.Point(110, 42)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Size = New System.Drawing.Size(400, 22)
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.Properties.NullText = ""
        '
        'slueEvento
        '
        Me.lbl_slueEvento.Location = New System.Drawing.Point(12, 75)
        Me.lbl_slueEvento.Name = "lbl_slueEvento"
        Me.lbl_slueEvento.Text = "Tipo Evento"
        Me.slueEvento.Location = New System.Drawing.Point(110, 72)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Size = New System.Drawing.Size(400, 22)
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.NullText = ""
        '
        'slueGrupos
        '
        Me.lbl_slueGrupos.Location = New System.Drawing.Point(12, 105)
        Me.lbl_slueGrupos.Name = "lbl_slueGrupos"
        Me.lbl_slueGrupos.Text = "Etapa"
        Me.slueGrupos.Location = New System.Drawing.Point(110, 102)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Size = New System.Drawing.Size(400, 22)
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.NullText = ""
        '
        'slueUsuario
        '
        Me.lbl_slueUsuario.Location = New System.Drawing.Point(12, 135)
        Me.lbl_slueUsuario.Name = "lbl_slueUsuario"
        Me.lbl_slueUsuario.Text = "Usuario"
        Me.slueUsuario.Location = New System.Drawing.Point(110, 132)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Size = New System.Drawing.Size(400, 22)
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.NullText = ""
        '
        'slueEspacio
        '
        Me.lbl_slueEspacio.Location = New System.Drawing.Point(12, 165)
        Me.lbl_slueEspacio.Name = "lbl_slueEspacio"
        Me.lbl_slueEspacio.Text = "Espacio"
        Me.slueEspacio.Location = New System.Drawing.Point(110, 162)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Size = New System.Drawing.Size(400, 22)
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.NullText = ""
        '
        'txtLugar
        '
        Me.lbl_txtLugar.Location = New System.Drawing.Point(12, 195)
        Me.lbl_txtLugar.Name = "lbl_txtLugar"
        Me.lbl_txtLugar.Text = "Lugar"
        Me.txtLugar.Location = New System.Drawing.Point(110, 192)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Size = New System.Drawing.Size(400, 22)
        '
        'dtFecha
        '
        Me.lbl_dtFecha.Location = New System.Drawing.Point(12, 225)
        Me.lbl_dtFecha.Name = "lbl_dtFecha"
        Me.lbl_dtFecha.Text = "Desde"
        Me.dtFecha.Location = New System.Drawing.Point(110, 222)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(400, 22)
        '
        'dtFechaFin
        '
        Me.lbl_dtFechaFin.Location = New System.Drawing.Point(12, 255)
        Me.lbl_dtFechaFin.Name = "lbl_dtFechaFin"
        Me.lbl_dtFechaFin.Text = "Hasta"
        Me.dtFechaFin.Location = New System.Drawing.Point(110, 252)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(400, 22)
        '
        'txtContacto
        '
        Me.lbl_txtContacto.Location = New System.Drawing.Point(12, 285)
        Me.lbl_txtContacto.Name = "lbl_txtContacto"
        Me.lbl_txtContacto.Text = "Contacto"
        Me.txtContacto.Location = New System.Drawing.Point(110, 282)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Size = New System.Drawing.Size(400, 22)
        '
        'txtTelefono1
        '
        Me.lbl_txtTelefono1.Location = New System.Drawing.Point(12, 315)
        Me.lbl_txtTelefono1.Name = "lbl_txtTelefono1"
        Me.lbl_txtTelefono1.Text = "Teléfono"
        Me.txtTelefono1.Location = New System.Drawing.Point(110, 312)
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(400, 22)
        '
        'txtEmail
        '
        Me.lbl_txtEmail.Location = New System.Drawing.Point(12, 345)
        Me.lbl_txtEmail.Name = "lbl_txtEmail"
        Me.lbl_txtEmail.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(110, 342)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(400, 22)
        '
        'memObservaciones
        '
        Me.lbl_memObservaciones.Location = New System.Drawing.Point(12, 375)
        Me.lbl_memObservaciones.Name = "lbl_memObservaciones"
        Me.lbl_memObservaciones.Text = "Observaciones"
        Me.memObservaciones.Location = New System.Drawing.Point(110, 372)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Size = New System.Drawing.Size(400, 80)
        '
        'cmdGuardar
        '
        Me.cmdGuardar.Location = New System.Drawing.Point(12, 462)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Size = New System.Drawing.Size(118, 28)
        Me.cmdGuardar.Text = "Guardar"
        '
        'cmdGuardarEditar
        '
        Me.cmdGuardarEditar.Location = New System.Drawing.Point(138, 462)
        Me.cmdGuardarEditar.Name = "cmdGuardarEditar"
        Me.cmdGuardarEditar.Size = New System.Drawing.Size(118, 28)
        Me.cmdGuardarEditar.Text = "Guardar y Continuar"
        Me.cmdGuardarEditar.Visible = False
        '
        'cmdNuevoCliente
        '
        Me.cmdNuevoCliente.Location = New System.Drawing.Point(264, 462)
        Me.cmdNuevoCliente.Name = "cmdNuevoCliente"
        Me.cmdNuevoCliente.Size = New System.Drawing.Size(118, 28)
        Me.cmdNuevoCliente.Text = "Nuevo Cliente"
        Me.cmdNuevoCliente.Visible = False
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Location = New System.Drawing.Point(390, 462)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(118, 28)
        Me.cmdCancelar.Text = "Cancelar"
        '
        'CustomAppointmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 502)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_txtNombre, Me.txtNombre, Me.lbl_slueCliente, Me.slueCliente, Me.lbl_slueEvento, Me.slueEvento, Me.lbl_slueGrupos, Me.slueGrupos, Me.lbl_slueUsuario, Me.slueUsuario, Me.lbl_slueEspacio, Me.slueEspacio, Me.lbl_txtLugar, Me.txtLugar, Me.lbl_dtFecha, Me.dtFecha, Me.lbl_dtFechaFin, Me.dtFechaFin, Me.lbl_txtContacto, Me.txtContacto, Me.lbl_txtTelefono1, Me.txtTelefono1, Me.lbl_txtEmail, Me.txtEmail, Me.lbl_memObservaciones, Me.memObservaciones, Me.cmdGuardar, Me.cmdGuardarEditar, Me.cmdNuevoCliente, Me.cmdCancelar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CustomAppointmentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Evento"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbl_txtNombre As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_slueCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueClienteView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_slueEvento As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_slueGrupos As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_slueUsuario As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_slueEspacio As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_txtLugar As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtLugar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_dtFecha As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lbl_dtFechaFin As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lbl_txtContacto As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtContacto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_txtTelefono1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtTelefono1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_txtEmail As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_memObservaciones As DevExpress.XtraEditors.LabelControl
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdGuardar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdGuardarEditar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents cmdNuevoCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
End Class
