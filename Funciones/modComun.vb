' Objetos comunes de las clases de la librería: los iguala clsSuite.IgualaObj al arrancar el programa.
Friend Module modComun

    Friend objConfig As New Configuraciones
    Friend objFun As New clsFunciones
    Friend frmPrin As Form
    Friend objMsg As New clsMsgBoxVoz

    ' Usuario conectado (número) para las tablas de trabajo de cada usuario.
    Friend Function nUsuario() As Long
        Return clsFunciones.UsuarioNum
    End Function

    ' Abre frm como hija del formulario principal (o suelta si no hay principal).
    Friend Sub MostrarVentana(ByVal frm As Form, Optional ByVal frmPadre As Form = Nothing)
        If frmPadre Is Nothing Then frmPadre = frmPrin
        If frmPadre IsNot Nothing AndAlso frmPadre.IsMdiContainer Then frm.MdiParent = frmPadre
        frm.Show()
    End Sub

    ' Formulario con un único control que lo ocupa entero.
    Friend Function Ventana(ByVal sTitulo As String, ByVal ctl As Control) As Form
        Dim frm As New Form With {.Text = sTitulo, .Width = 1000, .Height = 700}
        ctl.Dock = DockStyle.Fill
        frm.Controls.Add(ctl)
        Return frm
    End Function

End Module
