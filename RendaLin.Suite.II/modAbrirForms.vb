' Apertura de los formularios de fichas y documentos desde otras pantallas. El código a cargar
' llega en clsFunciones.sItemBuscarKeyDown, que el llamador deja puesto antes de la llamada.
Module modAbrirForms

    ' True si hay abierta una ventana con ese título.
    Public Function GetOpenFormTitles(ByVal sTitulo As String) As Boolean
        For Each frm As Form In Application.OpenForms
            If frm.Text = sTitulo Then Return True
        Next
        Return False
    End Function

    ' Un formulario que está dando de alta o modificando no se toca: se avisa, se le da el foco y
    ' devuelve False. Las fichas cargan el código al activarse; los documentos, con CargarDocumento.
    Private Function AbrirForm(ByVal frm As Form, ByVal sModo As String) As Boolean
        If sModo <> "" AndAlso sModo <> "CONSULTAS" Then
            objMsgBoxVoz.Show("No se puede Consultar el Documento", False, False, False, "Hay uno en MODO " & sModo, "")
            frm.Focus()
            Return False
        End If
        Dim sItem As String = Funciones.clsFunciones.sItemBuscarKeyDown
        frm.MdiParent = frmPrincipal
        frm.Show()
        frm.Focus()
        Funciones.clsFunciones.sItemBuscarKeyDown = sItem
        Return True
    End Function

    Public Sub AbrirClientes(ByVal frm As frmClientes, ByVal bCargar As Boolean)
        AbrirForm(frm, frm.CtlBarraMto.ModoBarra)
    End Sub

    Public Sub AbrirProveedores(ByVal frm As frmProveedores, ByVal bCargar As Boolean)
        AbrirForm(frm, frm.CtlBarraMto.ModoBarra)
    End Sub

    Public Sub AbrirOperarios(ByVal frm As frmOperarios, ByVal bCargar As Boolean)
        AbrirForm(frm, frm.CtlBarraMto.ModoBarra)
    End Sub

    ' El artículo se carga aquí: quien llama (el doble clic de una rejilla) vacía el código al volver.
    Public Sub AbrirArticulos(ByVal frm As frmArticulos, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoArticulos1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirPresupuestoVenta(ByVal frm As frmPresupuestosClientes, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirPedidoVenta(ByVal frm As frmPedidosClientes, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirAlbaranVenta(ByVal frm As frmAlbaranesClientes, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirFacturaVenta(ByVal frm As frmFacturasClientes, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirPresupuestoCompra(ByVal frm As frmPresupuestosProve, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirPedidoCompra(ByVal frm As frmPedidosProve, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirAlbaranCompra(ByVal frm As frmAlbaranesProve, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

    Public Sub AbrirFacturaCompra(ByVal frm As frmFacturasProve, ByVal bCargar As Boolean)
        If AbrirForm(frm, frm.CtlBarraMtoGestion1.ModoBarra) AndAlso bCargar Then frm.CargarDocumento()
    End Sub

End Module
