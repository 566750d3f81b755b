' Usuario de la lista de acceso de frmConexionNew: un elemento por fila de ConfiguracionUsuarios.
Public Class cUser
    Public Property idUsuario As Integer
    Public Property Usuario As String
    Public Property sClave As String
    Public Property Departamento As String
    Public Property Photo As Image
    Public Property bConectado As Boolean
    Public Property Email As String
    Public Property Ordenador As String

    ' La lista muestra el nombre del usuario y su departamento.
    Public Overrides Function ToString() As String
        Return If(Departamento = "", Usuario, Usuario & " (" & Departamento & ")")
    End Function
End Class
