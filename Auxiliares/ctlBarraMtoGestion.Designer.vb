Namespace Modulos_Auxiliares
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class ctlBarraMtoGestion
        Inherits Informes.ctlBarraMtoFicheros

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.aceGuardar = Opcion("aceGuardar", "Guardar")
            Me.aceDocDeDoc = Opcion("aceDocDeDoc", "Crear Documento")
            Me.aceDetalles = Opcion("aceDetalles", "Líneas", True)
            Me.aceMoverLineas = Opcion("aceMoverLineas", "Organizar Líneas")
            Me.aceCopiarLineas = Opcion("aceCopiarLineas", "Duplicar Líneas")
            Me.aceSuprimirReferencias = Opcion("aceSuprimirReferencias", "Suprimir Referencias")
            Me.aceImportarLineas = Opcion("aceImportarLineas", "Importar Líneas")
            Me.aceMultiseleccion = Opcion("aceMultiseleccion", "Multiselección")
            Me.aceVinculos = Opcion("aceVinculos", "Vínculos")
            Me.aceResumenIva = Opcion("aceResumenIva", "Resumen Iva")
            Me.aceVencimientos = Opcion("aceVencimientos", "Vencimientos")
            Me.acePreciosEspeciales = Opcion("acePreciosEspeciales", "Precios Especiales")
            Me.aceActuCondPreDto = Opcion("aceActuCondPreDto", "Actualizar Precios y Dtos")
            Me.aceAnularPend = Opcion("aceAnularPend", "Anular Pendientes")
            Me.aceFactElec = Opcion("aceFactElec", "Factura Electrónica")
            Me.aceDisponibilidad = Opcion("aceDisponibilidad", "Disponibilidad")
            Me.AccordionContentContainer1 = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
            Me.cmdComprobarDispo = New DevExpress.XtraEditors.SimpleButton()
            Me.cmdSubAlquilar = New DevExpress.XtraEditors.SimpleButton()
            Me.SuspendLayout()
            Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceGuardar})
            Me.aceDetalles.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceMoverLineas, Me.aceCopiarLineas, Me.aceSuprimirReferencias, Me.aceImportarLineas, Me.aceMultiseleccion})
            Me.aceUtilidades.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceDocDeDoc, Me.aceVinculos, Me.aceResumenIva, Me.aceVencimientos, Me.acePreciosEspeciales, Me.aceActuCondPreDto, Me.aceAnularPend, Me.aceFactElec, Me.aceDisponibilidad})
            Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceDetalles})
            Me.AccordionControl1.Controls.Add(Me.AccordionContentContainer1)
            Me.aceDisponibilidad.ContentContainer = Me.AccordionContentContainer1
            Me.aceDisponibilidad.Expanded = False
            Me.aceDuplicar.Visible = False
            Me.aceRentabilidad.Visible = False
            Me.aceMovimientos.Visible = False
            Me.aceGuardar.Visible = False
            Me.aceDocDeDoc.Visible = False
            Me.aceMultiseleccion.Visible = False
            '
            'AccordionContentContainer1
            '
            Me.AccordionContentContainer1.Controls.Add(Me.cmdSubAlquilar)
            Me.AccordionContentContainer1.Controls.Add(Me.cmdComprobarDispo)
            Me.AccordionContentContainer1.Name = "AccordionContentContainer1"
            Me.AccordionContentContainer1.Size = New System.Drawing.Size(140, 64)
            Me.cmdComprobarDispo.Dock = System.Windows.Forms.DockStyle.Top
            Me.cmdComprobarDispo.Name = "cmdComprobarDispo"
            Me.cmdComprobarDispo.Text = "Comprobar"
            Me.cmdComprobarDispo.Visible = False
            Me.cmdSubAlquilar.Dock = System.Windows.Forms.DockStyle.Top
            Me.cmdSubAlquilar.Name = "cmdSubAlquilar"
            Me.cmdSubAlquilar.Text = "Subalquilar"
            Me.cmdSubAlquilar.Visible = False
            Me.Name = "ctlBarraMtoGestion"
            Me.ResumeLayout(False)
        End Sub

        Public WithEvents aceGuardar As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceDocDeDoc As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceDetalles As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceMoverLineas As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceCopiarLineas As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceSuprimirReferencias As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceImportarLineas As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceMultiseleccion As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceVinculos As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceResumenIva As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceVencimientos As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents acePreciosEspeciales As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceActuCondPreDto As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceAnularPend As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceFactElec As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents aceDisponibilidad As DevExpress.XtraBars.Navigation.AccordionControlElement
        Public WithEvents AccordionContentContainer1 As DevExpress.XtraBars.Navigation.AccordionContentContainer
        Public WithEvents cmdComprobarDispo As DevExpress.XtraEditors.SimpleButton
        Public WithEvents cmdSubAlquilar As DevExpress.XtraEditors.SimpleButton
    End Class
End Namespace
