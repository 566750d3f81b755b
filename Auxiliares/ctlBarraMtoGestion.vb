' Turns clicks on the accordion elements and on the two command buttons into one typed event per
' option, so a document form subscribes to events such as ClickGuardar instead of handling each
' element. Every click reaches one shared handler, which picks the event from the sender's Name.
' The three Boolean properties only show or hide single elements through their Visible flag and
' keep no state of their own.
Imports DevExpress.XtraBars.Navigation

Namespace Modulos_Auxiliares
    ' Barra de mantenimiento de los documentos (presupuestos, pedidos, albaranes, facturas): la de
    ' ficheros con las opciones de las líneas, utilidades del documento y disponibilidad.
    Public Class ctlBarraMtoGestion
        Public Event ClickGuardar()
        Public Event ClickDocDeDoc()
        Public Event ClickOrganizarLineas()
        Public Event ClickDuplicarLineas()
        Public Event ClickSuprimirReferencias()
        Public Event ClickImportarLineas()
        Public Event ClickMultiseleccion()
        Public Event ClickVinculos()
        Public Event ClickResumenIva()
        Public Event ClickVencimientos()
        Public Event ClickPreciosEspeciales()
        Public Event ClickActuCondPreDto()
        Public Event ClickAnularPendientes()
        Public Event ClickFactElect()
        Public Event ClickDisponibilidad()
        Public Event ClickComprobarDisponibilidad()
        Public Event ClickSubAlquilar()

        ''' <summary>
        ''' There is no backing field: the property reads and writes aceGuardar.Visible directly.
        ''' Hiding the element leaves its Click handler attached.
        ''' </summary>
        Public Property BotonGuardar As Boolean
            Get
                Return aceGuardar.Visible
            End Get
            Set(value As Boolean)
                aceGuardar.Visible = value
            End Set
        End Property

        Public Property BotonImprimir As Boolean
            Get
                Return aceImprimir.Visible
            End Get
            Set(value As Boolean)
                aceImprimir.Visible = value
            End Set
        End Property

        ' Crear un documento a partir de otro (pedido desde presupuesto...)
        Public Property BotonCrearDocDeDoc As Boolean
            Get
                Return aceDocDeDoc.Visible
            End Get
            Set(value As Boolean)
                aceDocDeDoc.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' A new option needs three changes together: an entry in this Handles list, a Case with
        ''' its exact Name, and an event. Renaming an element in the designer without updating its
        ''' Case makes the click raise nothing.
        ''' </summary>
        Private Sub OpcionGestion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles aceGuardar.Click, aceDocDeDoc.Click, aceMoverLineas.Click, aceCopiarLineas.Click, aceSuprimirReferencias.Click, aceImportarLineas.Click, aceMultiseleccion.Click, aceVinculos.Click, aceResumenIva.Click, aceVencimientos.Click, acePreciosEspeciales.Click, aceActuCondPreDto.Click, aceAnularPend.Click, aceFactElec.Click, aceDisponibilidad.Click, cmdComprobarDispo.Click, cmdSubAlquilar.Click
            ' cmdComprobarDispo and cmdSubAlquilar are Controls. The other senders are
            ' AccordionControlElements, so the name is read through whichever cast fits.
            Select Case If(TypeOf sender Is Control, DirectCast(sender, Control).Name, DirectCast(sender, AccordionControlElement).Name)
                Case "aceGuardar" : RaiseEvent ClickGuardar()
                Case "aceDocDeDoc" : RaiseEvent ClickDocDeDoc()
                ' The event names do not always follow the element names. For example,
                ' aceMoverLineas raises ClickOrganizarLineas and aceCopiarLineas raises
                ' ClickDuplicarLineas.
                Case "aceMoverLineas" : RaiseEvent ClickOrganizarLineas()
                Case "aceCopiarLineas" : RaiseEvent ClickDuplicarLineas()
                Case "aceSuprimirReferencias" : RaiseEvent ClickSuprimirReferencias()
                Case "aceImportarLineas" : RaiseEvent ClickImportarLineas()
                Case "aceMultiseleccion" : RaiseEvent ClickMultiseleccion()
                Case "aceVinculos" : RaiseEvent ClickVinculos()
                Case "aceResumenIva" : RaiseEvent ClickResumenIva()
                Case "aceVencimientos" : RaiseEvent ClickVencimientos()
                Case "acePreciosEspeciales" : RaiseEvent ClickPreciosEspeciales()
                Case "aceActuCondPreDto" : RaiseEvent ClickActuCondPreDto()
                Case "aceAnularPend" : RaiseEvent ClickAnularPendientes()
                Case "aceFactElec" : RaiseEvent ClickFactElect()
                Case "aceDisponibilidad" : RaiseEvent ClickDisponibilidad()
                Case "cmdComprobarDispo" : RaiseEvent ClickComprobarDisponibilidad()
                Case "cmdSubAlquilar" : RaiseEvent ClickSubAlquilar()
            End Select
        End Sub
    End Class
End Namespace
