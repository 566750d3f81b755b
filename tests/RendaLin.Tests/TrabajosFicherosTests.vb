Imports System.Data.SqlClient

' Jobs of the files items (customers, suppliers, articles, the Auxiliares tables), checked on the database:
' a record made with the window's own bar lands in its table.
<Collection("Programa")>
Public Class TrabajosFicherosTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' The visible bar option (a button) with that text.
    Private Shared Function Opcion(raiz As Control, sTexto As String) As Button
        For Each c As Control In raiz.Controls
            If TypeOf c Is Button AndAlso c.Visible AndAlso c.Text = sTexto Then Return CType(c, Button)
            Dim b = Opcion(c, sTexto)
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    ' Clicks the ribbon item; in its window, one step each: Nuevo, the fields (once the window is in its
    ' new-record mode), Validar, close.
    Private Function Alta(sBoton As String, sVentana As String, sBarra As String, rellenar As Action(Of Form)) As String
        Dim enAlta = Function(f As Form) If(sBarra = "", Opcion(f, "Validar") IsNot Nothing, CallByName(Programa.Buscar(Of Control)(f, sBarra), "ModoBarra", CallType.Get) = "ALTAS")
        Dim pasos As New List(Of Func(Of Form, Boolean)) From {
            Function(f) Pulsar(f, sBarra, "Nuevo"),
            Function(f) enAlta(f) AndAlso Rellenado(f, rellenar),
            Function(f) Pulsar(f, sBarra, "Validar"),
            Function(f) Cerrar(f)}
        For Each paso In pasos
            p.Cuando(Function(f) f.GetType().Name = sVentana AndAlso paso(f))
        Next
        Try
            p.Ejecutar(Sub() p.Principal.RibbonControl1.Items(sBoton).PerformClick())
            Dim bHechos As Boolean = p.EsperarPasos()
            Dim sInfo As String = String.Join(" | ", p.Mensajes) & vbLf & String.Join(vbLf, p.Errores)
            Assert.True(bHechos, sVentana & " no terminó. " & sInfo)
            Return sInfo
        Finally
            p.Recoger()
        End Try
    End Function

    Private Shared Function Pulsar(f As Form, sBarra As String, sTexto As String) As Boolean
        ' In a maintenance bar the option itself (its element aceAltas/aceValidar), else the button with that text.
        If sBarra <> "" Then
            Dim el As Object = CallByName(Programa.Buscar(Of Control)(f, sBarra), If(sTexto = "Nuevo", "aceAltas", "ace" & sTexto), CallType.Get)
            f.BeginInvoke(Sub() el.PerformClick())
        Else
            f.BeginInvoke(Sub() Opcion(f, sTexto).PerformClick())
        End If
        Return True
    End Function

    Private Shared Function Rellenado(f As Form, rellenar As Action(Of Form)) As Boolean
        rellenar(f)
        Return True
    End Function

    Private Shared Function Cerrar(f As Form) As Boolean
        f.Close()
        Return True
    End Function

    Private Shared Sub Poner(f As Form, sCampo As String, valor As Object)
        CType(Programa.Buscar(Of Control)(f, sCampo), DevExpress.XtraEditors.BaseEdit).EditValue = valor
    End Sub

    <Fact>
    Public Sub UnAlmacenNuevoSeGrabaEnAlmacenes()
        Alta("btnAlmacenes", "frmAuxiliar", "", Sub(f) Poner(f, "txtNombreAlma", "Almacén de pruebas"))
        Assert.Equal(1, CInt(p.Sql("SELECT COUNT(*) FROM Almacenes WHERE strNomAlmacen=@p0", "Almacén de pruebas")))
    End Sub

    <Fact>
    Public Sub UnClienteNuevoSeGrabaEnClientes()
        ' The fields that the window requires (its validation rules), the lookups with code 1.
        Dim sInfo = Alta("btnClientes", "frmClientes", "CtlBarraMto",
             Sub(f)
                 For Each c In {"txtNombre", "txtCif", "txtDomicilio", "txtCodPos", "txtPoblacion", "txtProvincia"}.Zip(
                               {"Cliente de pruebas", "B12345678", "Calle Mayor 1", "28001", "Madrid", "Madrid"}, Function(a, b) {a, b})
                     Poner(f, c(0), c(1))
                 Next
                 For Each sCampo In {"slueTipoIva", "slueFormaPago", "slueTransportista", "slueRepresentante", "slueAlmacen", "txtTarifa"}
                     Poner(f, sCampo, 1)
                 Next
             End Sub)
        Assert.True(1 = CInt(p.Sql("SELECT COUNT(*) FROM Clientes WHERE strNombre=@p0", "Cliente de pruebas")), sInfo & " n=" & CStr(p.Sql("SELECT COUNT(*) FROM Clientes")) & " " & Convert.ToString(p.Sql("SELECT MAX(strNombre) FROM Clientes")))
    End Sub
End Class
