' Stand-in for SQL Server: turns the T-SQL that the program sends into SQLite SQL (tokens, statement
' split, functions, TOP, '+' on strings, dd/MM/yyyy literals, CREATE TABLE and column definitions).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' A ']' inside brackets ends the name here, so ']]' is not read as one literal ']' as SQL Server
''' reads it, and a missing closing bracket or quote takes the rest of the text as the name instead
''' of raising an error.
''' </summary>
Public Class Tok
    Public chTipo As Char   ' i identifier, q quoted identifier, s string, n number, p @param, v @@var, o operator
    Public strTexto As String
    Public Sub New(c As Char, s As String)
        chTipo = c : strTexto = s
    End Sub
    Public Function Es(ParamArray palabras As String()) As Boolean
        Return (chTipo = "i"c OrElse chTipo = "o"c) AndAlso palabras.Any(Function(p) String.Equals(p, strTexto, StringComparison.OrdinalIgnoreCase))
    End Function
    Public ReadOnly Property EsNombre As Boolean
        Get
            Return chTipo = "i"c OrElse chTipo = "q"c
        End Get
    End Property
End Class

Public Class Traductor
    Public Shared ReadOnly FormatosFecha As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
        "d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm", "d/M/yyyy H:mm:ss.FFF", "d/M/yy", "yyyyMMdd", "yyyyMMdd H:mm:ss", "H:mm:ss", "H:mm", "d-M-yyyy", "d.M.yyyy"}
    Private Shared ReadOnly rxFechaLiteral As New Regex("^\d{1,2}/\d{1,2}/\d{4}( \d{1,2}:\d{2}(:\d{2}(\.\d{1,3})?)?)?$")
    Private Shared ReadOnly sPalabrasFin As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "AS", "FROM", "WHERE", "AND", "OR", "SELECT", "SET", "THEN", "ELSE", "WHEN", "END", "ON", "ORDER", "GROUP", "BY", "HAVING", "LIKE", "IS", "NOT", "IN", "BETWEEN", "INTO", "VALUES", "UNION", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "ASC", "DESC", "CASE", "NULL"}
    Private Shared ReadOnly sFuncTexto As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "TS_LEFT", "TS_RIGHT", "SUBSTRING", "SUBSTR", "REPLACE", "LTRIM", "RTRIM", "UPPER", "LOWER", "TS_DATENAME", "TRIM"}

    Public Shared Function FormatoFecha(f As DateTime) As String
        Return f.ToString(If(f.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
    End Function

    Public Shared Function LeerFecha(o As Object) As DateTime?
        If TypeOf o Is DateTime Then Return CDate(o)
        If TypeOf o Is Double OrElse TypeOf o Is Long Then Return New DateTime(1900, 1, 1).AddDays(CDbl(o))
        If TypeOf o IsNot String Then Return Nothing
        Dim f As DateTime
        If DateTime.TryParseExact(CStr(o).Trim(), FormatosFecha, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, f) Then
            Return If(f.Year = 1, New DateTime(1900, 1, 1).Add(f.TimeOfDay), f)
        End If
        Return Nothing
    End Function

    Public Shared Function Tokens(strSql As String) As List(Of Tok)
        Dim l As New List(Of Tok), i = 0, n = strSql.Length
        While i < n
            Dim c = strSql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso strSql(i + 1) = "-"c Then
                While i < n AndAlso strSql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso strSql(i + 1) = "*"c Then
                Dim j = strSql.IndexOf("*/", i + 2) : i = If(j < 0, n, j + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso strSql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder : i += 1
                While i < n
                    If strSql(i) = "'"c Then
                        If i + 1 < n AndAlso strSql(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(strSql(i)) : i += 1
                End While
                ' An unclosed string runs to the end of the text and still becomes a token here,
                ' where SQL Server rejects the batch with an unclosed quotation mark error.
                i += 1 : l.Add(New Tok("s"c, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim j = strSql.IndexOf(If(c = "["c, "]"c, """"c), i + 1) : If j < 0 Then j = n
                l.Add(New Tok("q"c, strSql.Substring(i + 1, j - i - 1))) : i = j + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(strSql(i + 1))) Then
                Dim j = i
                While j < n AndAlso (Char.IsLetterOrDigit(strSql(j)) OrElse strSql(j) = "."c) : j += 1 : End While
                l.Add(New Tok("n"c, strSql.Substring(i, j - i))) : i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(strSql(j)) OrElse "_@#$".Contains(strSql(j))) : j += 1 : End While
                Dim s = strSql.Substring(i, j - i)
                l.Add(New Tok(If(s.StartsWith("@@"), "v"c, If(c = "@"c, "p"c, "i"c)), s)) : i = j
            Else
                Dim s = If(i + 1 < n, strSql.Substring(i, 2), "")
                If {"<>", "<=", ">=", "!=", "||", "!<", "!>"}.Contains(s) Then i += 2 Else s = c : i += 1
                l.Add(New Tok("o"c, s))
            End If
        End While
        Return l
    End Function

    Public Shared Function Texto(l As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder, tAnt As Tok = Nothing
        For Each t In l
            If tAnt IsNot Nothing AndAlso Not (t.Es(".", ",", ")") OrElse tAnt.Es(".", "(") OrElse (t.Es("(") AndAlso tAnt.chTipo = "i"c)) Then sb.Append(" "c)
            Select Case t.chTipo
                Case "s"c : sb.Append("'").Append(t.strTexto.Replace("'", "''")).Append("'")
                Case "q"c : sb.Append("[").Append(t.strTexto).Append("]")
                Case Else : sb.Append(t.strTexto)
            End Select
            tAnt = t
        Next
        Return sb.ToString()
    End Function

    Public Shared Function Cierre(l As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To l.Count - 1
            If l(j).Es("(") Then d += 1
            If l(j).Es(")") Then d -= 1 : If d = 0 Then Return j
        Next
        Return l.Count - 1
    End Function

    ' Splits a token range at top-level commas.
    Public Shared Function Partes(l As List(Of Tok), desde As Integer, hasta As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}, d = 0
        For j = desde To hasta
            Dim t = l(j)
            If t.Es("(") Then d += 1
            If t.Es(")") Then d -= 1
            If d = 0 AndAlso t.Es(",") Then r.Add(New List(Of Tok)) Else r.Last().Add(t)
        Next
        Return r
    End Function

    ' Splits a batch into statements: at ';' and where a new statement keyword starts at depth 0.
    Public Shared Function Sentencias(l As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), act As New List(Of Tok), d = 0
        For j = 0 To l.Count - 1
            Dim t = l(j), tAnt = If(j > 0, l(j - 1), Nothing), tSig = If(j + 1 < l.Count, l(j + 1), New Tok("o"c, ""))
            If t.Es("(") Then d += 1
            If t.Es(")") Then d -= 1
            Dim bNueva = False
            If d = 0 AndAlso act.Count > 0 AndAlso t.chTipo = "i"c AndAlso Not (tAnt IsNot Nothing AndAlso tAnt.Es(".", "ON")) Then
                Dim strPrimera = act(0).strTexto.ToUpperInvariant()
                Select Case t.strTexto.ToUpperInvariant()
                    Case "INSERT", "DELETE", "USE", "CREATE", "DROP", "TRUNCATE", "DECLARE", "EXEC", "EXECUTE", "COMMIT", "ROLLBACK", "BEGIN", "IF", "PRINT"
                        bNueva = Not tSig.Es("CONSTRAINT", "COLUMN") AndAlso Not (strPrimera = "CREATE" AndAlso t.Es("DELETE"))
                    Case "UPDATE" : bNueva = strPrimera <> "CREATE"
                    Case "ALTER" : bNueva = Not tSig.Es("COLUMN")
                    Case "SET" : bNueva = Not (strPrimera = "UPDATE" AndAlso Not act.Any(Function(x) x.Es("SET"))) AndAlso strPrimera <> "ALTER"
                    Case "SELECT" : bNueva = Not tAnt.Es("UNION", "ALL", "EXCEPT", "INTERSECT", "(") AndAlso Not (strPrimera = "WITH" AndAlso tAnt.Es(")")) AndAlso Not (strPrimera = "INSERT" AndAlso Not act.Skip(1).Any(Function(x) x.Es("SELECT", "VALUES")))
                End Select
            End If
            If bNueva OrElse t.Es(";") Then
                If act.Count > 0 Then r.Add(act)
                act = New List(Of Tok)
                If t.Es(";") Then Continue For
            End If
            act.Add(t)
        Next
        If act.Count > 0 Then r.Add(act)
        Return r
    End Function

    ' General translation of one statement. dicTipos: column name -> "texto", "bit", "fecha", "otro" or "" (differs between tables).
    Public Shared Function Traducir(l As List(Of Tok), dicTipos As Dictionary(Of String, String), numTrans As Integer) As List(Of Tok)
        Dim r As New List(Of Tok)
        For j = 0 To l.Count - 1
            Dim t = l(j)
            If t.EsNombre AndAlso t.strTexto.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso j + 1 < l.Count AndAlso l(j + 1).Es(".") Then j += 1 : Continue For
            If t.chTipo = "s"c AndAlso rxFechaLiteral.IsMatch(t.strTexto) Then
                Dim f = LeerFecha(t.strTexto)
                If f.HasValue Then t = New Tok("s"c, FormatoFecha(f.Value))
            End If
            ' yyyyMMdd, T-SQL's unseparated date, where a datetime column is compared with it.
            If t.chTipo = "s"c AndAlso Regex.IsMatch(t.strTexto, "^\d{8}$") AndAlso r.Count > 1 AndAlso r.Last().Es("=", "<>", "<", ">", "<=", ">=") AndAlso dicTipos.GetValueOrDefault(r(r.Count - 2).strTexto) = "fecha" AndAlso LeerFecha(t.strTexto).HasValue Then t = New Tok("s"c, FormatoFecha(LeerFecha(t.strTexto).Value))
            If t.chTipo = "s"c AndAlso r.Count > 1 AndAlso r.Last().Es("=", "<>", "<", ">", "<=", ">=") AndAlso r(r.Count - 2).Es(")") AndAlso Regex.IsMatch(t.strTexto, "^-?\d+$") Then
                Dim d = 0, m = r.Count - 2
                Do
                    If r(m).Es(")") Then d += 1
                    If r(m).Es("(") Then d -= 1
                    m -= 1
                Loop While d > 0 AndAlso m > 0
                If r(m).Es("DATEPART", "YEAR", "MONTH", "DAY", "LEN", "DATEDIFF", "CHARINDEX", "COUNT", "SUM", "ROUND", "ABS") Then t = New Tok("n"c, t.strTexto)
            End If
            If t.chTipo = "v"c Then
                Select Case t.strTexto.ToUpperInvariant()
                    Case "@@IDENTITY" : r.AddRange(Tokens("last_insert_rowid()")) : Continue For
                    Case "@@ROWCOUNT" : r.AddRange(Tokens("changes()")) : Continue For
                    Case "@@TRANCOUNT" : t = New Tok("n"c, numTrans.ToString())
                    ' A fixed text here, unlike SQL Server, whose @@VERSION reports the version,
                    ' edition and operating system of the running instance.
                    Case "@@VERSION" : t = New Tok("s"c, "Microsoft SQL Server 2019 (stand-in)")
                End Select
            End If
            ' Becomes local time in whole seconds, unlike SQL Server, whose CURRENT_TIMESTAMP is a
            ' datetime carrying fractions of a second.
            If t.Es("CURRENT_TIMESTAMP") Then r.AddRange(Tokens(strAhora)) : Continue For
            If t.EsNombre AndAlso t.strTexto.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) AndAlso j + 2 < l.Count AndAlso l(j + 1).Es(".") Then
                t = New Tok("i"c, "INFORMATION_SCHEMA_" & l(j + 2).strTexto.ToUpperInvariant()) : j += 2
            End If
            r.Add(t)
        Next
        Funciones(r)
        Top(r)
        Concatenar(r, dicTipos)
        SumarDias(r, dicTipos)
        Bits(r, dicTipos)
        Return r
    End Function

    Public Const strAhora As String = "strftime('%Y-%m-%d %H:%M:%S','now','localtime')"

    Private Shared Sub Funciones(l As List(Of Tok))
        For j = l.Count - 2 To 0 Step -1
            Dim t = l(j)
            If t.chTipo <> "i"c OrElse Not l(j + 1).Es("(") OrElse (j > 0 AndAlso l(j - 1).Es(".")) Then Continue For
            Dim strNom = t.strTexto.ToUpperInvariant(), k = Cierre(l, j + 1)
            Select Case strNom
                Case "ISNULL" : t.strTexto = "IFNULL"
                ' All three give local time to the whole second here. In SQL Server, GETUTCDATE
                ' gives UTC, GETDATE keeps fractions of about 1/300 second, and SYSDATETIME
                ' returns a datetime2 with 100-nanosecond precision.
                Case "GETDATE", "SYSDATETIME", "GETUTCDATE"
                    l.RemoveRange(j, k - j + 1) : l.InsertRange(j, Tokens(strAhora))
                ' The argument is dropped and both become the connection's last inserted rowid. In
                ' SQL Server, IDENT_CURRENT returns the last identity of the named table from any
                ' session, and SCOPE_IDENTITY returns only the one from the current scope.
                Case "SCOPE_IDENTITY", "IDENT_CURRENT"
                    l.RemoveRange(j, k - j + 1) : l.InsertRange(j, Tokens("last_insert_rowid()"))
                Case "LEN", "LEFT", "RIGHT", "CHARINDEX", "YEAR", "MONTH", "DAY", "ISDATE", "ISNUMERIC", "NEWID", "SPACE", "REPLICATE", "STR", "FORMAT"
                    t.strTexto = "TS_" & strNom
                Case "DATEPART", "DATEADD", "DATEDIFF", "DATENAME"
                    t.strTexto = "TS_" & strNom
                    If l(j + 2).chTipo = "i"c Then l(j + 2) = New Tok("s"c, l(j + 2).strTexto)
                Case "CONVERT"
                    Dim args = Partes(l, j + 2, k - 1)
                    Dim nuevo = Tokens("TS_CONVERT(")
                    nuevo.Add(New Tok("s"c, Texto(args(0))))
                    For Each a In args.Skip(1) : nuevo.Add(New Tok("o"c, ",")) : nuevo.AddRange(a) : Next
                    nuevo.Add(New Tok("o"c, ")"))
                    l.RemoveRange(j, k - j + 1) : l.InsertRange(j, nuevo)
                Case "CAST"
                    Dim d = 0, numAs = -1
                    For m = j + 2 To k - 1
                        If l(m).Es("(") Then d += 1
                        If l(m).Es(")") Then d -= 1
                        If d = 0 AndAlso l(m).Es("AS") Then numAs = m
                    Next
                    If numAs < 0 Then Continue For
                    Dim nuevo = Tokens("TS_CONVERT(")
                    nuevo.Add(New Tok("s"c, Texto(l.GetRange(numAs + 1, k - numAs - 1))))
                    nuevo.Add(New Tok("o"c, ","))
                    nuevo.AddRange(l.GetRange(j + 2, numAs - j - 2))
                    nuevo.Add(New Tok("o"c, ")"))
                    l.RemoveRange(j, k - j + 1) : l.InsertRange(j, nuevo)
            End Select
        Next
    End Sub

    ' SELECT [DISTINCT] TOP n [PERCENT] -> LIMIT n at the end of that SELECT.
    Private Shared Sub Top(l As List(Of Tok))
        For j = l.Count - 1 To 1 Step -1
            If Not l(j).Es("TOP") OrElse Not l(j - 1).Es("SELECT", "DISTINCT") Then Continue For
            Dim k = j + 1, lNum As List(Of Tok)
            If l(k).Es("(") Then
                Dim c = Cierre(l, k) : lNum = l.GetRange(k + 1, c - k - 1) : k = c + 1
            Else
                lNum = New List(Of Tok) From {l(k)} : k += 1
            End If
            Dim bPorc = k < l.Count AndAlso l(k).Es("PERCENT")
            If bPorc Then k += 1
            l.RemoveRange(j, k - j)
            ' TOP n PERCENT is removed and no LIMIT is added, so every row comes back, where SQL
            ' Server returns only that percentage of the rows.
            If bPorc Then Continue For
            Dim d = 0, fin = l.Count
            For m = j To l.Count - 1
                If l(m).Es("(") Then d += 1
                If l(m).Es(")") Then d -= 1 : If d < 0 Then fin = m : Exit For
            Next
            Dim lim = Tokens("LIMIT") : lim.AddRange(lNum)
            l.InsertRange(fin, lim)
        Next
    End Sub

    ' '+' between strings becomes '||': a chain of '+' operands with a text operand is a concatenation.
    Private Shared Sub Concatenar(l As List(Of Tok), dicTipos As Dictionary(Of String, String))
        Dim vistos As New HashSet(Of Integer)
        For j = 0 To l.Count - 1
            If Not l(j).Es("+") OrElse vistos.Contains(j) Then Continue For
            Dim cadena As New List(Of Integer) From {j}, bTexto = False, bNumero = False
            ' to the left
            Dim p = j - 1
            Do
                Dim ini = OperandoAtras(l, p)
                If ini < 0 Then Exit Do
                bTexto = bTexto OrElse EsTexto(l, ini, p, dicTipos) : bNumero = bNumero OrElse EsNumero(l, ini, p, dicTipos)
                If ini > 0 AndAlso l(ini - 1).Es("+") Then
                    cadena.Add(ini - 1) : p = ini - 2
                ElseIf ini > 0 AndAlso l(ini - 1).Es("-", "*", "/", "%") Then
                    p = ini - 2
                Else
                    Exit Do
                End If
            Loop
            p = j + 1
            Do
                Dim fin = OperandoDelante(l, p)
                If fin < 0 Then Exit Do
                bTexto = bTexto OrElse EsTexto(l, p, fin, dicTipos) : bNumero = bNumero OrElse EsNumero(l, p, fin, dicTipos)
                If fin + 1 < l.Count AndAlso l(fin + 1).Es("+") Then
                    cadena.Add(fin + 1) : p = fin + 2
                ElseIf fin + 1 < l.Count AndAlso l(fin + 1).Es("-", "*", "/", "%") Then
                    p = fin + 2
                Else
                    Exit Do
                End If
            Loop
            For Each c In cadena
                vistos.Add(c)
                If bTexto AndAlso Not bNumero Then l(c) = New Tok("o"c, "||")
            Next
        Next
    End Sub

    ' A datetime column plus a number: T-SQL adds that many days (SQLite would add it to the year).
    Private Shared Sub SumarDias(l As List(Of Tok), dicTipos As Dictionary(Of String, String))
        For j = l.Count - 2 To 1 Step -1
            If Not l(j).Es("+") OrElse Not l(j - 1).EsNombre OrElse dicTipos.GetValueOrDefault(l(j - 1).strTexto) <> "fecha" Then Continue For
            Dim ini = OperandoAtras(l, j - 1), fin = OperandoDelante(l, j + 1)
            If ini < 0 OrElse fin < 0 OrElse Not EsNumero(l, j + 1, fin, dicTipos) OrElse dicTipos.GetValueOrDefault(l(fin).strTexto) = "fecha" Then Continue For
            Dim nuevo = Tokens("TS_DATEADD('d',")
            nuevo.AddRange(l.GetRange(j + 1, fin - j))
            nuevo.Add(New Tok("o"c, ","))
            nuevo.AddRange(l.GetRange(ini, j - ini))
            nuevo.Add(New Tok("o"c, ")"))
            l.RemoveRange(ini, fin - ini + 1) : l.InsertRange(ini, nuevo)
            j = ini
        Next
    End Sub

    Private Shared Function EsNombreSuelto(t As Tok) As Boolean
        Return t.chTipo = "q"c OrElse (t.chTipo = "i"c AndAlso Not sPalabrasFin.Contains(t.strTexto))
    End Function

    Private Shared Function OperandoDelante(l As List(Of Tok), p As Integer) As Integer
        If p >= l.Count Then Return -1
        Dim t = l(p)
        If t.Es("(") Then Return Cierre(l, p)
        If "snpv".Contains(t.chTipo) Then Return p
        If Not EsNombreSuelto(t) Then Return -1
        While p + 2 < l.Count AndAlso l(p + 1).Es(".") : p += 2 : End While
        If p + 1 < l.Count AndAlso l(p + 1).Es("(") Then Return Cierre(l, p + 1)
        Return p
    End Function

    Private Shared Function OperandoAtras(l As List(Of Tok), p As Integer) As Integer
        If p < 0 Then Return -1
        Dim t = l(p)
        If t.Es(")") Then
            Dim d = 0
            For m = p To 0 Step -1
                If l(m).Es(")") Then d += 1
                If l(m).Es("(") Then d -= 1 : If d = 0 Then p = m : Exit For
            Next
            If p > 0 AndAlso EsNombreSuelto(l(p - 1)) Then p -= 1 Else Return p
        ElseIf "snpv".Contains(t.chTipo) Then
            Return p
        ElseIf Not EsNombreSuelto(t) Then
            Return -1
        End If
        While p >= 2 AndAlso l(p - 1).Es(".") : p -= 2 : End While
        Return p
    End Function

    Private Shared Function EsTexto(l As List(Of Tok), ini As Integer, fin As Integer, dicTipos As Dictionary(Of String, String)) As Boolean
        Dim t = l(ini)
        If t.chTipo = "s"c Then Return True
        If Not t.EsNombre Then Return False
        If fin > ini AndAlso l(fin).Es(")") Then
            Dim m = ini
            While m + 2 <= fin AndAlso l(m + 1).Es(".") : m += 2 : End While
            If sFuncTexto.Contains(l(m).strTexto) Then Return True
            Return l(m).Es("TS_CONVERT") AndAlso l(m + 2).chTipo = "s"c AndAlso Regex.IsMatch(l(m + 2).strTexto, "char|text", RegexOptions.IgnoreCase)
        End If
        Dim strTipo As String = Nothing
        If Not dicTipos.TryGetValue(l(fin).strTexto, strTipo) Then Return False
        Return strTipo = "texto" OrElse (strTipo = "" AndAlso l(fin).strTexto.StartsWith("str", StringComparison.OrdinalIgnoreCase))
    End Function

    ' T-SQL adds when one operand is a number: a number literal or a numeric column.
    Private Shared Function EsNumero(l As List(Of Tok), ini As Integer, fin As Integer, dicTipos As Dictionary(Of String, String)) As Boolean
        If ini = fin AndAlso l(ini).chTipo = "n"c Then Return True
        Return l(fin).EsNombre AndAlso (ini = fin OrElse l(fin - 1).Es(".")) AndAlso {"otro", "bit", "fecha"}.Contains(dicTipos.GetValueOrDefault(l(fin).strTexto))
    End Function

    ' A bit column keeps 0 or 1: "SET bolX=-1" and "VALUES (-1)" or 'True' given to a bit column become 1.
    Private Shared Sub Bits(l As List(Of Tok), dicTipos As Dictionary(Of String, String))
        Dim EsBit = Function(t As Tok) t.EsNombre AndAlso dicTipos.GetValueOrDefault(t.strTexto) = "bit"
        Dim Fijar = Sub(v As List(Of Tok), ini As Integer)
                        Dim n = v.Count - ini, t = v(v.Count - 1)
                        If Not ((n = 1 OrElse (n = 2 AndAlso v(ini).Es("-"))) AndAlso (t.chTipo = "n"c OrElse (t.chTipo = "s"c AndAlso Regex.IsMatch(t.strTexto, "^(true|false)$", RegexOptions.IgnoreCase))) AndAlso n > 0) Then Return
                        Dim b = If(t.chTipo = "s"c, t.strTexto.Equals("true", StringComparison.OrdinalIgnoreCase), Val(t.strTexto) <> 0)
                        v.RemoveRange(ini, n) : v.Add(New Tok("n"c, If(b, "1", "0")))
                    End Sub
        If l(0).Es("UPDATE") Then
            Dim p = l.FindIndex(Function(x) x.Es("SET"))
            If p < 0 Then Return
            Dim fin = l.FindIndex(p, Function(x) x.Es("WHERE", "FROM")) : If fin < 0 Then fin = l.Count
            Dim asig = Partes(l, p + 1, fin - 1)
            For Each a In asig
                Dim q = a.FindIndex(Function(x) x.Es("="))
                If q > 0 AndAlso EsBit(a(q - 1)) Then Fijar(a, q + 1)
            Next
            Dim nuevo = l.GetRange(0, p + 1)
            For i = 0 To asig.Count - 1
                If i > 0 Then nuevo.Add(New Tok("o"c, ","))
                nuevo.AddRange(asig(i))
            Next
            nuevo.AddRange(l.Skip(fin)) : l.Clear() : l.AddRange(nuevo)
        ElseIf l(0).Es("INSERT") Then
            Dim a = l.FindIndex(Function(x) x.Es("(")), v = l.FindIndex(Function(x) x.Es("VALUES"))
            If a < 0 OrElse v < a Then Return
            Dim cols = Partes(l, a + 1, Cierre(l, a) - 1)
            If Not cols.Any(Function(c) c.Count = 1 AndAlso EsBit(c(0))) OrElse Not l(v + 1).Es("(") Then Return
            Dim c2 = Cierre(l, v + 1), vals = Partes(l, v + 2, c2 - 1)
            If vals.Count <> cols.Count Then Return
            Dim nuevo = l.GetRange(0, v + 2)
            For i = 0 To vals.Count - 1
                If EsBit(cols(i)(0)) Then Fijar(vals(i), 0)
                If i > 0 Then nuevo.Add(New Tok("o"c, ","))
                nuevo.AddRange(vals(i))
            Next
            nuevo.AddRange(l.Skip(c2)) : l.Clear() : l.AddRange(nuevo)
        End If
    End Sub

    ' ---- Column definitions in the dialect of CREATE TABLE / ALTER TABLE ADD ----

    Public Shared Function EsTipoTexto(strTipo As String) As Boolean
        Return Regex.IsMatch(strTipo, "char|text|xml", RegexOptions.IgnoreCase)
    End Function

    ' Returns the SQLite definition of one column; bIdentidad tells whether it was IDENTITY.
    Public Shared Function DefColumna(e As List(Of Tok), ByRef bIdentidad As Boolean, ByRef bPK As Boolean) As List(Of Tok)
        Dim r As New List(Of Tok) From {New Tok("q"c, e(0).strTexto)}
        Dim k = 2, strTipo = If(e.Count > 1, e(1).strTexto, "sql_variant")
        Dim lTipo As New List(Of Tok) From {New Tok("i"c, strTipo)}
        If k < e.Count AndAlso e(k).Es("(") Then
            Dim c = Cierre(e, k)
            If e(k + 1).Es("max") Then lTipo(0).strTexto &= "_max" Else lTipo.AddRange(e.GetRange(k, c - k + 1))
            k = c + 1
        ElseIf strTipo.Equals("real", StringComparison.OrdinalIgnoreCase) Then
            ' real is float(24): so declared, SQLite reports it as real, not as its storage class REAL (float).
            lTipo = Tokens("real(24)")
        End If
        Dim bNoNulo = False, lResto As New List(Of Tok)
        bIdentidad = False : bPK = False
        While k < e.Count
            Dim t = e(k)
            If t.Es("IDENTITY") Then
                bIdentidad = True
                ' The seed and increment of IDENTITY(seed, increment) are skipped here, while SQL
                ' Server starts the column at the seed and steps it by the increment.
                If k + 1 < e.Count AndAlso e(k + 1).Es("(") Then k = Cierre(e, k + 1)
            ElseIf t.Es("NOT") AndAlso k + 1 < e.Count AndAlso e(k + 1).Es("NULL") Then
                bNoNulo = True : k += 1
            ElseIf t.Es("CONSTRAINT") Then
                lResto.Add(t) : lResto.Add(e(k + 1)) : k += 1
            ElseIf t.Es("DEFAULT") Then
                lResto.Add(t)
                Dim f = k + 1
                If e(f).Es("(") Then
                    f = Cierre(e, f)
                ElseIf f + 1 < e.Count AndAlso e(f + 1).Es("(") Then
                    f = Cierre(e, f + 1)
                ElseIf e(f).Es("-", "+") Then
                    f += 1
                End If
                lResto.Add(New Tok("o"c, "(")) : lResto.AddRange(e.GetRange(k + 1, f - k)) : lResto.Add(New Tok("o"c, ")"))
                k = f
            ElseIf t.Es("PRIMARY") Then
                bPK = True : k += 1
                If k + 1 < e.Count AndAlso e(k + 1).Es("CLUSTERED", "NONCLUSTERED") Then k += 1
            ElseIf t.Es("UNIQUE") Then
                lResto.Add(t)
            ElseIf t.Es("COLLATE") Then
                ' The collation named in the definition is skipped here, whereas SQL Server
                ' applies that collation to the column.
                k += 1
            End If
            k += 1
        End While
        If lResto.Count > 0 AndAlso lResto.Last().Es("CONSTRAINT") Then lResto.RemoveAt(lResto.Count - 1)
        If bIdentidad Then
            r.AddRange(Tokens("INTEGER PRIMARY KEY AUTOINCREMENT"))
        Else
            r.AddRange(lTipo)
            If EsTipoTexto(strTipo) Then r.AddRange(Tokens("COLLATE TSQL"))
            If bNoNulo Then r.AddRange(Tokens("NOT NULL"))
            If bPK Then r.AddRange(Tokens("PRIMARY KEY"))
        End If
        r.AddRange(lResto)
        Return r
    End Function

    ' CREATE TABLE name ( elements ) ON [PRIMARY] ... -> SQLite CREATE TABLE.
    Public Shared Function CrearTabla(l As List(Of Tok), ByRef strTabla As String) As String
        Dim numAbre = l.FindIndex(Function(x) x.Es("("))
        strTabla = l(numAbre - 1).strTexto
        Dim elementos = Partes(l, numAbre + 1, Cierre(l, numAbre) - 1)
        Dim defs As New List(Of List(Of Tok)), strIdent As String = Nothing, bIdent As Boolean, bPK As Boolean
        For Each e In elementos
            ' Table-level FOREIGN KEY, CHECK and INDEX elements are dropped here, so their rules
            ' are not enforced as SQL Server enforces them. Only the PRIMARY KEY and UNIQUE ones
            ' come back, in the second loop.
            If e.Count = 0 OrElse e(0).Es("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then Continue For
            defs.Add(DefColumna(e, bIdent, bPK))
            If bIdent Then strIdent = e(0).strTexto
        Next
        For Each e In elementos
            If e.Count = 0 Then Continue For
            Dim p = e.FindIndex(Function(x) x.Es("PRIMARY", "UNIQUE"))
            If p < 0 OrElse Not e(0).Es("CONSTRAINT", "PRIMARY", "UNIQUE") Then Continue For
            Dim a = e.FindIndex(p, Function(x) x.Es("("))
            Dim cols = Partes(e, a + 1, Cierre(e, a) - 1).Select(Function(c) c(0)).ToList()
            If strIdent IsNot Nothing AndAlso cols.Count = 1 AndAlso cols(0).strTexto.Equals(strIdent, StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim d = New List(Of Tok)
            If e(0).Es("CONSTRAINT") Then d.Add(e(0)) : d.Add(e(1))
            ' When the table has an IDENTITY column, its other primary key is declared UNIQUE
            ' here, which in SQLite lets NULLs through, whereas SQL Server's PRIMARY KEY rejects
            ' NULL in every key column.
            d.AddRange(Tokens(If(e(p).Es("UNIQUE") OrElse strIdent IsNot Nothing, "UNIQUE (", "PRIMARY KEY (")))
            For m = 0 To cols.Count - 1
                If m > 0 Then d.Add(New Tok("o"c, ","))
                d.Add(New Tok("q"c, cols(m).strTexto))
            Next
            d.Add(New Tok("o"c, ")")) : defs.Add(d)
        Next
        Return "CREATE TABLE """ & strTabla & """ (" & String.Join(", ", defs.Select(Function(x) Texto(x))) & ")"
    End Function
End Class
