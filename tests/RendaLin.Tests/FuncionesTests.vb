Imports System.Data.SqlClient
Imports Funciones

' The rules of the library Funciones that the documents, banks and counters rest on.
Public Class FuncionesReglasTests
    Private ReadOnly f As New clsFunciones

    <Fact>
    Public Sub CuentaBancariaComprobadaPorSusDigitosDeControl()
        Assert.Equal("Correcto", f.BancoControlDigito("2100", "0418", "45", "0200051332"))
        Assert.Equal("45", f.BancoControlDigito("2100", "0418", "54", "0200051332"))
        Assert.Equal("Incorrecto", f.BancoControlDigito("21A0", "0418", "45", "0200051332"))
        Assert.Equal("ES91", f.IBAN_DigitoControl("21000418450200051332"))
    End Sub

    <Fact>
    Public Sub ImporteEnLetra()
        Assert.Equal("MIL DOSCIENTOS TREINTA Y CUATRO CON CINCUENTA Y SEIS", f.NumeroaLetra(1234.56))
        Assert.Equal("VEINTIÚN MIL CIEN", f.NumeroaLetra(21100))
        Assert.Equal("CIENTO UNO", f.NumeroaLetra(101))
        Assert.Equal("UN MILLÓN", f.NumeroaLetra(1000000))
    End Sub

    <Fact>
    Public Sub RedondeoComercialEImporteConDescuento()
        Assert.Equal(2.68, f.Redondear(2.675, 2))
        Assert.Equal(-1.01, f.Redondear(-1.005, 2))
        Assert.Equal(68.0, f.CalculaImporte(20, 4, 15))
        Assert.Equal(21.0, f.CalcuPorcentaje(21, 100))
        Assert.Equal("A2024000123", f.ComponerNumeroDoc("A", 2024, 123))
    End Sub
End Class

' Data access of Funciones on the SQL Server stand-in, as the program's windows use it.
<Collection("BD")>
Public Class FuncionesDatosTests
    Private ReadOnly f As New clsFunciones

    Public Sub New(srv As ServidorPruebas)
        clsFunciones.bNoMensaje = True
        f.Conexion(srv.Abrir(), srv.CadenaConexion())
    End Sub

    <Fact>
    Public Sub ContadorCreaLaFilaYSumaUnoPorSerie()
        Assert.Equal(1L, f.Contador("PRUEBACONT"))
        Assert.Equal(2L, f.Contador("PRUEBACONT"))
        Assert.Equal(3L, f.Contador("PRUEBACONT", "A"))
        Assert.Equal(CLng(f.ContadorPorMaximo("Almacenes", "numCdAlmacen")), 2L)
    End Sub

    <Fact>
    Public Sub VinculoDevuelveElValorConSuTipoOElVacio()
        Assert.True(f.ExecuteSql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (7, 'Central ' + 'Norte')"))
        Assert.Equal("Central Norte", f.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", "7", NumTipoDato.Numerico, NumTipoDato.Texto, ""))
        Assert.Equal("", f.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", "99", NumTipoDato.Numerico, NumTipoDato.Texto, ""))
        Assert.Equal("0.2.2.5", f.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Caracter, ""))
        Assert.False(f.ExecuteSql("UPDATE TablaQueNoExiste SET x=1"))
    End Sub
End Class
