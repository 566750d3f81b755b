' Turns clicks on the options of an accordion bar, and the F7 key, into events that the hosting
' form handles, so the control does no data work itself. The form calls ControlModo with its
' current mode; the mode is stored in ModoBarra and the options are shown or hidden to match. One
' shared click handler maps each element to its event by name, and Opcion creates new elements in
' item or group style.
Imports DevExpress.XtraBars.Navigation

' Barra de mantenimiento de los ficheros (clientes, proveedores, artículos...): cada opción lanza
' su evento al formulario, que hace el trabajo; ControlModo muestra las opciones de cada modo.
Public Class ctlBarraMtoFicheros
    Public Event ClickAltas()
    Public Event ClickEditar()
    Public Event ClickEliminar()
    Public Event ClickValidar()
    Public Event ClickCancelar()
    Public Event ClickDuplicarReg()
    Public Event ClickF7()
    Public Event ClickImprimir()
    Public Event ClickInformes()
    Public Event ClickIncidencias()
    Public Event ClickAdjuntos()
    Public Event ClickSeguimiento()
    Public Event ClickRentabilidad()
    Public Event ClickMovimientos()

    ' CONSULTAS, ALTAS, EDITAR, ELIMINAR, DUPLICAR, CAMBIO SERIE, CAMBIO CODIGO...
    Public Property ModoBarra As String

    ' CANCELAR vuelve a consultas sin registro en pantalla
    Public Overridable Sub ControlModo(ByVal sModo As String)
        ' CANCELAR is stored as CONSULTAS, but the original argument is still checked below to
        ' tell a cancel apart from a plain consultation.
        ModoBarra = If(sModo = "CANCELAR", "CONSULTAS", sModo)
        ' ELIMINAR counts as a consultation mode. Example: ALTAS gives bConsulta False, so only
        ' Validar is shown; CONSULTAS shows Altas, Buscar, Informes, Editar and Eliminar and hides
        ' Validar.
        Dim bConsulta As Boolean = ModoBarra = "CONSULTAS" OrElse ModoBarra = "ELIMINAR"
        aceAltas.Visible = bConsulta
        aceBuscar.Visible = bConsulta
        aceInformes.Visible = bConsulta
        ' After a cancel there is no record on screen, so Editar and Eliminar stay hidden even
        ' though the bar is back in consultations.
        aceEditar.Visible = bConsulta AndAlso sModo <> "CANCELAR"
        aceEliminar.Visible = aceEditar.Visible
        aceValidar.Visible = Not bConsulta
    End Sub

    ''' <summary>
    ''' One handler serves every option and dispatches on the element's Name, so a renamed element
    ''' stops raising its event unless its Case is changed as well.
    ''' </summary>
    Private Sub Opcion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles aceAltas.Click, aceEditar.Click, aceEliminar.Click, aceValidar.Click, aceCancelar.Click, aceDuplicar.Click, aceBuscar.Click, aceImprimir.Click, aceInformes.Click, aceIncidencias.Click, aceAdjuntos.Click, aceConversaciones.Click, aceRentabilidad.Click, aceMovimientos.Click
        Select Case CType(sender, AccordionControlElement).Name
            Case "aceAltas" : RaiseEvent ClickAltas()
            Case "aceEditar" : RaiseEvent ClickEditar()
            Case "aceEliminar" : RaiseEvent ClickEliminar()
            Case "aceValidar" : RaiseEvent ClickValidar()
            Case "aceCancelar" : RaiseEvent ClickCancelar()
            Case "aceDuplicar" : RaiseEvent ClickDuplicarReg()
            ' Buscar raises ClickF7, the same event as the F7 key, so the form handles both in one
            ' place.
            Case "aceBuscar" : RaiseEvent ClickF7()
            Case "aceImprimir" : RaiseEvent ClickImprimir()
            Case "aceInformes" : RaiseEvent ClickInformes()
            Case "aceIncidencias" : RaiseEvent ClickIncidencias()
            Case "aceAdjuntos" : RaiseEvent ClickAdjuntos()
            Case "aceConversaciones" : RaiseEvent ClickSeguimiento()
            Case "aceRentabilidad" : RaiseEvent ClickRentabilidad()
            Case "aceMovimientos" : RaiseEvent ClickMovimientos()
        End Select
    End Sub

    ' F7 busca, igual que la opción Buscar
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F7 is handled only while Buscar is shown; returning True stops the key there, and any
        ' other key takes the normal path.
        If keyData = Keys.F7 AndAlso aceBuscar.Visible Then RaiseEvent ClickF7() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ' Crea una opción de la barra
    Protected Shared Function Opcion(ByVal sNombre As String, ByVal sTexto As String, Optional ByVal bGrupo As Boolean = False) As AccordionControlElement
        ' Group elements get group style and start expanded; all others get item style.
        Return New AccordionControlElement With {.Name = sNombre, .Text = sTexto, .Style = If(bGrupo, ElementStyle.Group, ElementStyle.Item), .Expanded = bGrupo}
    End Function
End Class
