Imports System.Reflection

' The windows' HTML templates: their elements' clicks do what the windows' handlers say.
<Collection("Programa")>
Public Class TrabajosPlantillasTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' Clicks the template element (a control named after its id or onclick) once the current step returns.
    Friend Shared Sub PulsarElemento(raiz As Control, sElemento As String)
        Dim c = Programa.Buscar(Of Control)(raiz, sElemento)
        c.BeginInvoke(Sub() GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)}))
    End Sub

    ' The login's step: the first user's password.
    Private Sub Entrar()
        p.Cuando(Function(f)
                     If f.Text <> "Control de Acceso a usuarios" OrElse Programa.Buscar(Of DevExpress.XtraEditors.ListBoxControl)(f, "listBoxControl").ItemCount = 0 Then Return False
                     Programa.Teclear(Programa.Buscar(Of Control)(f, "txtClave"), "1")
                     Return True
                 End Function)
    End Sub

    ' The backup notice at login: its close element marks the backups seen, so the next login shows it no more.
    <Fact>
    Public Sub ElAvisoDeCopiaCerradoNoVuelve()
        p.Sql("UPDATE ConfiguracionGeneral SET bolAvisarCopiaSegFTP=1 WHERE Id=1")
        p.Sql("INSERT INTO InfoCopiaFTP (numID, fecFecha, Hora, bolVisto) VALUES (15001, '2027-01-15', '03:00', 0)")
        Try
            Entrar()
            p.Cuando(Function(f)
                         If Programa.Buscar(Of Control)(f, "memInfoCopia") Is Nothing Then Return False
                         PulsarElemento(f, "closebutton")
                         Return True
                     End Function)
            p.Pulsar("bbiCambioConexion")
            Assert.True(CBool(p.Sql("SELECT bolVisto FROM InfoCopiaFTP WHERE numID=15001")))
            ' A notice shown again would keep the login waiting.
            Entrar()
            p.Pulsar("bbiCambioConexion")
        Finally
            p.Sql("UPDATE ConfiguracionGeneral SET bolAvisarCopiaSegFTP=0 WHERE Id=1")
        End Try
    End Sub
End Class
