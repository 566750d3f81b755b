Imports System.Globalization

' Tratamiento de valores: nulos, números para SQL, redondeos, importes, fechas, cuentas bancarias y números en letra.
Partial Public Class clsFunciones

    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private Shared Function EsNulo(ByVal v As Object) As Boolean
        Return v Is Nothing OrElse IsDBNull(v)
    End Function

    ' Los llamadores lo usan como texto y, en los campos sí/no, como lógico (If, Not): estos quedan Boolean.
    Public Function QuitarNulo(Optional ByVal v As Object = Nothing) As Object
        Return If(EsNulo(v), "", If(TypeOf v Is Boolean, v, CStr(v)))
    End Function

    Public Function QuitarNuloN(Optional ByVal v As Object = Nothing) As Double
        If EsNulo(v) Then Return 0
        If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
        Return If(IsNumeric(v), CDbl(v), 0)
    End Function

    Public Function QuitarNuloFecha(ByVal v As Object) As Date
        Return If(Not EsNulo(v) AndAlso IsDate(v), CDate(v), Nothing)
    End Function

    ' Número escrito con punto decimal, para SQL. Un valor vacío o no numérico da "0".
    Public Function PuntosXComas(Optional ByVal v As Object = Nothing, Optional ByVal bComa As Boolean = False) As String
        If EsNulo(v) Then Return "0"
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is String Then
            If Not IsNumeric(v) Then Return "0"
            v = CDec(v)
        End If
        If Not IsNumeric(v) Then Return "0"
        Return Convert.ToString(v, Inv)
    End Function

    ' Texto sin comillas simples para ponerlo entre comillas en SQL (o como nombre de carpeta).
    Public Function CaracterNoValido(Optional ByVal v As Object = Nothing) As String
        Return CStr(QuitarNulo(v)).Replace("'", "")
    End Function

    ' Campo de ancho fijo: se corta o se rellena con espacios a la derecha hasta nLongitud.
    ' bImporte da el número con 2 decimales y coma; bMayusculas lo pasa a mayúsculas.
    Public Function AsignarLongitudCadena(ByVal v As Object, ByVal nLongitud As Integer, Optional ByVal bImporte As Boolean = False,
                                          Optional ByVal bMayusculas As Boolean = False) As String
        Dim s As String = QuitarNulo(v)
        If bImporte Then s = Math.Round(LeerNumero(s), 2, MidpointRounding.AwayFromZero).ToString("0.00", Inv).Replace(".", ",")
        If bMayusculas Then s = s.ToUpper()
        Return If(s.Length > nLongitud, s.Substring(0, nLongitud), s.PadRight(nLongitud))
    End Function

    ' Redondeo comercial (la mitad se aleja del cero): Redondear(2.675, 2) = 2.68, Redondear(-1.005, 2) = -1.01.
    Public Function Redondear(ByVal n As Object, Optional ByVal nDecimales As Integer = 2) As Double
        ' Un cociente por cero (infinito o NaN) no cabe en Decimal: se devuelve tal cual.
        Dim nValor As Double = QuitarNuloN(n)
        If Double.IsNaN(nValor) OrElse Double.IsInfinity(nValor) Then Return nValor
        Return CDbl(RedondearDec(n, nDecimales))
    End Function

    Public Function RedondearDec(ByVal n As Object, ByVal nDecimales As Integer) As Decimal
        Return Math.Round(CDec(QuitarNuloN(n)), Math.Max(0, Math.Min(nDecimales, 28)), MidpointRounding.AwayFromZero)
    End Function

    ' Número redondeado y escrito con nDecimales y punto decimal: (12.5, 2) -> "12.50".
    Public Function CalculateDecimals(ByVal n As Object, ByVal nDecimales As Integer) As String
        Return RedondearDec(n, nDecimales).ToString("F" & nDecimales, Inv)
    End Function

    ' Importe de línea: precio por cantidad menos el descuento, a 2 decimales. (20, 4, 15) -> 68.
    Public Function CalculaImporte(ByVal nPrecio As Object, ByVal nCantidad As Object, Optional ByVal nPorDto As Object = 0) As Double
        Return Redondear(CDec(QuitarNuloN(nPrecio)) * CDec(QuitarNuloN(nCantidad)) * (1D - CDec(QuitarNuloN(nPorDto)) / 100D), 2)
    End Function

    ' Tanto por ciento de un importe, a 2 decimales: (21, 100) -> 21.
    Public Function CalcuPorcentaje(ByVal nPorcentaje As Object, ByVal nImporte As Object) As Double
        Return Redondear(CDec(QuitarNuloN(nImporte)) * CDec(QuitarNuloN(nPorcentaje)) / 100D, 2)
    End Function

    ' Valor menos su tanto por ciento, sin redondear: (20, 15) -> 17.
    Public Function RestaTantoporCiento(ByVal nValor As Object, Optional ByVal nPorcentaje As Object = 0) As Double
        Return CDbl(CDec(QuitarNuloN(nValor)) * (1D - CDec(QuitarNuloN(nPorcentaje)) / 100D))
    End Function

    ' "Cos": coste del importe tras el descuento del proveedor. "Por": % de descuento que lleva del importe al subtotal.
    Public Function CalculaPorcentajeOcoste(ByVal nImporte As Object, ByVal nPorDto As Object, ByVal nSubTotal As Object, ByVal sTipo As String) As Double
        Dim i As Decimal = CDec(QuitarNuloN(nImporte))
        If sTipo = "Por" Then Return If(i = 0, 0, Redondear((i - CDec(QuitarNuloN(nSubTotal))) / i * 100D, 2))
        Return Redondear(i * (1D - CDec(QuitarNuloN(nPorDto)) / 100D), 2)
    End Function

    ' Importe en céntimos, sin signo ni decimales, con ceros a la izquierda: ("1234,5", 15) -> "000000000123450".
    Public Function FormatearEntSinDecConCeros(ByVal sValor As Object, ByVal nLongitud As Integer) As String
        Return Math.Abs(Math.Round(LeerNumero(sValor) * 100D, 0, MidpointRounding.AwayFromZero)).ToString("0", Inv).PadLeft(nLongitud, "0"c)
    End Function

    ' Número escrito con coma o punto decimal.
    Private Shared Function LeerNumero(ByVal v As Object) As Decimal
        Dim n As Decimal
        If EsNulo(v) OrElse Not Decimal.TryParse(CStr(v).Trim().Replace(",", "."), NumberStyles.Number, Inv, n) Then Return 0
        Return n
    End Function

    Public Function Es_Bisiesto(ByVal nAño As Integer) As Boolean
        Return (nAño Mod 4 = 0 AndAlso nAño Mod 100 <> 0) OrElse nAño Mod 400 = 0
    End Function

    ' Fecha válida: un día mayor que los del mes pasa al último día del mes (31/02/2023 -> 28/02/2023).
    Public Function CompruebaFecha(ByVal nDia As Integer, ByVal nMes As Integer, ByVal nAño As Integer) As Date
        Dim d As New Date(nAño, 1, 1)
        d = d.AddMonths(Math.Max(1, Math.Min(12, nMes)) - 1)
        Return d.AddDays(Math.Max(1, Math.Min(nDia, Date.DaysInMonth(d.Year, d.Month))) - 1)
    End Function

    ' Hora "HH:mm" de un valor fecha/hora o texto; "" si no lo es.
    Public Function DevuelveHora(ByVal v As Object) As String
        Return If(Not EsNulo(v) AndAlso IsDate(v), CDate(v).ToString("HH:mm"), "")
    End Function

    ' Color guardado como entero ARGB con signo (-65536 es rojo) o como nombre de color.
    Public Function GetColorFromString(ByVal s As String) As Color
        Dim n As Integer
        If Integer.TryParse(s, n) Then Return Color.FromArgb(n)
        Return If(String.IsNullOrEmpty(s), Color.Empty, Color.FromName(s))
    End Function

    ' Dígito de control de una cuenta española (CCC). Pesos 1,2,4,8,5,10,9,7,3,6; 11 - (suma mod 11), 10 -> 1, 11 -> 0.
    Private Shared Function DigitoCCC(ByVal s As String) As Integer
        Dim pesos() As Integer = {1, 2, 4, 8, 5, 10, 9, 7, 3, 6}
        Dim nSuma As Integer
        For i As Integer = 0 To 9
            nSuma += CInt(Val(s(i))) * pesos(i)
        Next
        Dim d As Integer = 11 - nSuma Mod 11
        Return If(d = 10, 1, If(d = 11, 0, d))
    End Function

    ' Comprueba la cuenta: "Correcto" si el DC escrito coincide; si no, devuelve el DC que le corresponde.
    Public Function BancoControlDigito(ByVal sEntidad As String, ByVal sOficina As String, ByVal sDC As String, ByVal sCuenta As String) As String
        Dim sE As String = QuitarNulo(sEntidad).Trim().PadLeft(4, "0"c), sO As String = QuitarNulo(sOficina).Trim().PadLeft(4, "0"c)
        Dim sC As String = QuitarNulo(sCuenta).Trim().PadLeft(10, "0"c)
        If Not (sE & sO & sC).All(AddressOf Char.IsDigit) OrElse sE.Length <> 4 OrElse sO.Length <> 4 OrElse sC.Length <> 10 Then Return "Incorrecto"
        Dim sCalc As String = CStr(DigitoCCC("00" & sE & sO)) & CStr(DigitoCCC(sC))
        Return If(QuitarNulo(sDC).Trim() = sCalc, "Correcto", sCalc)
    End Function

    ' Prefijo IBAN (país y dígitos de control, mod 97) de la cuenta: "21000418450200051332" -> "ES91".
    Public Function IBAN_DigitoControl(ByVal sCuenta As String, Optional ByVal sPais As String = "") As String
        If sPais = "" Then sPais = "ES"
        sPais = sPais.ToUpper()
        Dim s As String = ""
        For Each c As Char In (QuitarNulo(sCuenta).Replace(" ", "").ToUpper() & sPais & "00")
            s &= If(Char.IsLetter(c), CStr(AscW(c) - 55), CStr(c))
        Next
        Dim nResto As Integer
        For Each c As Char In s
            If Char.IsDigit(c) Then nResto = (nResto * 10 + AscW(c) - 48) Mod 97
        Next
        Return sPais & (98 - nResto).ToString("00")
    End Function

    ' Importe en letra en castellano y mayúsculas: (1234.56, 2) -> "MIL DOSCIENTOS TREINTA Y CUATRO CON CINCUENTA Y SEIS".
    Public Function NumeroaLetra(ByVal nNumero As Object, Optional ByVal nDecimales As Integer = 2) As String
        Dim n As Decimal = Math.Abs(RedondearDec(nNumero, nDecimales))
        Dim nEntero As Decimal = Decimal.Truncate(n)
        Dim nDec As Decimal = Decimal.Round((n - nEntero) * CDec(10 ^ nDecimales))
        Dim s As String = If(RedondearDec(nNumero, nDecimales) < 0, "MENOS ", "") & EnLetra(nEntero)
        If nDec > 0 Then s &= " CON " & EnLetra(nDec)
        Return s
    End Function

    Private Shared Function EnLetra(ByVal n As Decimal) As String
        Dim unidades() As String = Split("CERO,UNO,DOS,TRES,CUATRO,CINCO,SEIS,SIETE,OCHO,NUEVE,DIEZ,ONCE,DOCE,TRECE,CATORCE,QUINCE,DIECISÉIS,DIECISIETE,DIECIOCHO,DIECINUEVE,VEINTE,VEINTIUNO,VEINTIDÓS,VEINTITRÉS,VEINTICUATRO,VEINTICINCO,VEINTISÉIS,VEINTISIETE,VEINTIOCHO,VEINTINUEVE", ",")
        Dim decenas() As String = Split(",,,TREINTA,CUARENTA,CINCUENTA,SESENTA,SETENTA,OCHENTA,NOVENTA", ",")
        Dim centenas() As String = Split(",CIENTO,DOSCIENTOS,TRESCIENTOS,CUATROCIENTOS,QUINIENTOS,SEISCIENTOS,SETECIENTOS,OCHOCIENTOS,NOVECIENTOS", ",")
        If n >= 1000000000000D Then
            Return Apocope(EnLetra(Decimal.Truncate(n / 1000000000000D))) & If(Decimal.Truncate(n / 1000000000000D) = 1, " BILLÓN", " BILLONES") & Resto(n Mod 1000000000000D)
        ElseIf n >= 1000000D Then
            Dim m As Decimal = Decimal.Truncate(n / 1000000D)
            Return If(m = 1, "UN MILLÓN", Apocope(EnLetra(m)) & " MILLONES") & Resto(n Mod 1000000D)
        ElseIf n >= 1000D Then
            Dim m As Decimal = Decimal.Truncate(n / 1000D)
            Return If(m = 1, "MIL", Apocope(EnLetra(m)) & " MIL") & Resto(n Mod 1000D)
        ElseIf n >= 100D Then
            If n = 100D Then Return "CIEN"
            Return centenas(CInt(Decimal.Truncate(n / 100D))) & Resto(n Mod 100D)
        ElseIf n >= 30D Then
            Return decenas(CInt(Decimal.Truncate(n / 10D))) & If(n Mod 10D > 0, " Y " & unidades(CInt(n Mod 10D)), "")
        End If
        Return unidades(CInt(n))
    End Function

    Private Shared Function Resto(ByVal n As Decimal) As String
        Return If(n > 0, " " & EnLetra(n), "")
    End Function

    ' Delante de MIL o MILLONES: UNO -> UN, VEINTIUNO -> VEINTIÚN.
    Private Shared Function Apocope(ByVal s As String) As String
        If s.EndsWith("VEINTIUNO") Then Return s.Substring(0, s.Length - 9) & "VEINTIÚN"
        Return If(s.EndsWith("UNO"), s.Substring(0, s.Length - 1), s)
    End Function

End Class
