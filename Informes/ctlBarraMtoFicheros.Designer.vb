<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlBarraMtoFicheros
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceOpciones = Opcion("aceOpciones", "Opciones", True)
        Me.aceAltas = Opcion("aceAltas", "Nuevo")
        Me.aceEditar = Opcion("aceEditar", "Editar")
        Me.aceEliminar = Opcion("aceEliminar", "Eliminar")
        Me.aceValidar = Opcion("aceValidar", "Validar")
        Me.aceCancelar = Opcion("aceCancelar", "Cancelar")
        Me.aceDuplicar = Opcion("aceDuplicar", "Duplicar")
        Me.aceBuscar = Opcion("aceBuscar", "Buscar (F7)")
        Me.aceImpresion = Opcion("aceImpresion", "Impresión", True)
        Me.aceImprimir = Opcion("aceImprimir", "Imprimir")
        Me.aceInformes = Opcion("aceInformes", "Informes")
        Me.aceInformacion = Opcion("aceInformacion", "Información", True)
        Me.aceIncidencias = Opcion("aceIncidencias", "Incidencias")
        Me.aceAdjuntos = Opcion("aceAdjuntos", "Adjuntos")
        Me.aceConversaciones = Opcion("aceConversaciones", "Seguimiento")
        Me.aceUtilidades = Opcion("aceUtilidades", "Utilidades", True)
        Me.aceRentabilidad = Opcion("aceRentabilidad", "Rentabilidad")
        Me.aceMovimientos = Opcion("aceMovimientos", "Movimientos")
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceOpciones, Me.aceImpresion, Me.aceInformacion, Me.aceUtilidades})
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.TabIndex = 0
        Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceAltas, Me.aceEditar, Me.aceEliminar, Me.aceValidar, Me.aceCancelar, Me.aceDuplicar, Me.aceBuscar})
        Me.aceImpresion.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceImprimir, Me.aceInformes})
        Me.aceInformacion.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceIncidencias, Me.aceAdjuntos, Me.aceConversaciones})
        Me.aceUtilidades.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceRentabilidad, Me.aceMovimientos})
        Me.aceEditar.Visible = False
        Me.aceEliminar.Visible = False
        Me.aceValidar.Visible = False
        '
        'ctlBarraMtoFicheros
        '
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlBarraMtoFicheros"
        Me.Size = New System.Drawing.Size(156, 700)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Public WithEvents aceOpciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceAltas As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEditar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEliminar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceValidar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceCancelar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceDuplicar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceBuscar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceImpresion As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceImprimir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceInformes As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceInformacion As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceIncidencias As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceAdjuntos As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceConversaciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceUtilidades As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceRentabilidad As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceMovimientos As DevExpress.XtraBars.Navigation.AccordionControlElement
End Class
