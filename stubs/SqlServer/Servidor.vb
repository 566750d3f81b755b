' Stand-in for SQL Server: a TDS server on 127.0.0.1 that keeps each database in one SQLite file.
' Start: SqlServer [--port 1433] [--data DIR] [--user sa] [--password P] [--create NAME=schema.sql]...
Imports System.Collections
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Data
Imports Microsoft.Data.Sqlite

Public Class ErrorTsql
    Inherits Exception
    Public numError As Integer, numClase As Byte, bSigue As Boolean
    Public Sub New(n As Integer, c As Byte, strMensaje As String, Optional bSigueLote As Boolean = False)
        MyBase.New(strMensaje)
        numError = n : numClase = c : bSigue = bSigueLote
    End Sub
End Class

Module Programa
    Public strDirDatos As String = "data", strUsuario As String = "sa", strClave As String = ""

    Sub Main(args As String())
        Dim numPuerto = 1433, lCrear As New List(Of String)
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : numPuerto = CInt(args(i + 1))
                Case "--data" : strDirDatos = args(i + 1)
                Case "--user" : strUsuario = args(i + 1)
                Case "--password" : strClave = args(i + 1)
                Case "--create" : lCrear.Add(args(i + 1))
            End Select
        Next
        Directory.CreateDirectory(strDirDatos)
        CrearBD("master", Nothing)
        For Each c In lCrear
            Dim p = c.IndexOf("="c)
            CrearBD(c.Substring(0, p), c.Substring(p + 1))
        Next
        Dim oEscucha As New TcpListener(IPAddress.Loopback, numPuerto)
        oEscucha.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & numPuerto)
        Do
            Dim oCliente = oEscucha.AcceptTcpClient()
            Dim th As New Threading.Thread(Sub() Call New Sesion().Atender(oCliente)) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub

    Public Function RutaBD(strNombre As String) As String
        Return Directory.GetFiles(strDirDatos, "*.db").FirstOrDefault(Function(x) Path.GetFileNameWithoutExtension(x).Equals(strNombre, StringComparison.OrdinalIgnoreCase))
    End Function

    ' Creates the database file and runs its T-SQL script (batches split at GO) when it does not exist yet.
    Private Sub CrearBD(strNombre As String, strScript As String)
        If RutaBD(strNombre) IsNot Nothing Then Return
        Dim s As New Sesion
        s.Abrir(Path.Combine(strDirDatos, strNombre & ".db"))
        If strScript IsNot Nothing Then
            For Each lote In Regex.Split(File.ReadAllText(strScript), "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                Dim r As New TdsRespuesta
                For Each strErr In s.EjecutarLote(lote, Nothing, False, r) : Console.WriteLine(strNombre & ": " & strErr) : Next
            Next
        End If
        s.oBD.Close()
        Console.WriteLine("Database " & strNombre & " created")
    End Sub
End Module

Public Class Sesion
    Public oBD As SqliteConnection
    Private strBD As String = "master", numTrans As Integer, bSoloFormato As Boolean, bSinCuenta As Boolean
    Private r As TdsRespuesta, lErrores As List(Of String), bClaves As Boolean
    Private numVersionEsquema As Long = -1, dicTipos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ' The request's query notification (SqlDependency), and the tables written while a transaction is open.
    Private strAvisoId As String, strAvisoOpciones As String, dicCambios As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private Shared numTransGlobal As Long

    Public Sub Abrir(strRuta As String)
        oBD?.Close()
        oBD = New SqliteConnection("Data Source=" & strRuta & ";Pooling=False;Default Timeout=30")
        oBD.Open()
        FuncionesSql.Registrar(oBD)
        NoConsulta("PRAGMA journal_mode=WAL")
        ' Only these two INFORMATION_SCHEMA views exist, named with an underscore for the dot and
        ' putting every table in schema dbo; SQL Server has many such views and real schemas.
        NoConsulta("CREATE TEMP VIEW INFORMATION_SCHEMA_TABLES AS SELECT 'dbo' AS TABLE_SCHEMA, name COLLATE TSQL AS TABLE_NAME, 'BASE TABLE' AS TABLE_TYPE FROM main.sqlite_schema WHERE type='table' AND name NOT LIKE 'sqlite%'")
        NoConsulta("CREATE TEMP VIEW INFORMATION_SCHEMA_COLUMNS AS SELECT 'dbo' AS TABLE_SCHEMA, m.name COLLATE TSQL AS TABLE_NAME, p.name COLLATE TSQL AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " &
                   "CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, replace(lower(replace(rtrim(p.type, ')0123456789,max _'), '(', '')), 'integer', 'int') AS DATA_TYPE FROM main.sqlite_schema m JOIN pragma_table_info(m.name) p WHERE m.type='table'")
        numVersionEsquema = -1
    End Sub

    Private Function NoConsulta(strSql As String) As Integer
        Using c = oBD.CreateCommand()
            c.CommandText = strSql
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Private Function Escalar(strSql As String, Optional oPar As Object = Nothing) As Object
        Using c = oBD.CreateCommand()
            c.CommandText = strSql
            If oPar IsNot Nothing Then c.Parameters.AddWithValue("$p", oPar)
            Return c.ExecuteScalar()
        End Using
    End Function

    ' ---- TDS conversation ----
    Public Sub Atender(oCliente As TcpClient)
        Using oCliente
            Dim oCanal As New TdsCanal(oCliente.GetStream()), bDatos As Byte() = Nothing
            Try
                Do
                    Dim numTipo = oCanal.LeerMensaje(bDatos)
                    If numTipo < 0 Then Exit Do
                    r = New TdsRespuesta
                    If numTipo = &H1 OrElse numTipo = &H3 Then LeerAviso(bDatos)
                    Try
                        Select Case numTipo
                            Case &H12 : PreLogin()
                            Case &H10
                                Dim numPaquete = BitConverter.ToInt32(bDatos, 8)
                                If Not Login(bDatos) Then oCanal.Enviar(4, r.ms.ToArray()) : Exit Do
                                oCanal.Enviar(4, r.ms.ToArray()) : oCanal.numTamPaquete = numPaquete : Continue Do
                            Case &H1
                                Dim numCab = BitConverter.ToInt32(bDatos, 0)
                                EjecutarLote(Encoding.Unicode.GetString(bDatos, numCab, bDatos.Length - numCab), Nothing, False, r)
                            Case &H3 : Rpc(bDatos)
                            Case &HE : Transaccion(bDatos)
                            Case &H6 : r.Done(&HFD, &H20, 0, 0)
                            Case Else : Throw New InvalidDataException("Tipo de mensaje no admitido: " & numTipo)
                        End Select
                    Catch ex As Exception When TypeOf ex IsNot IOException
                        r = New TdsRespuesta : r.ErrorSql(50000, 16, ex.Message) : r.Done(&HFD, 2, 0, 0)
                    End Try
                    oCanal.Enviar(4, r.ms.ToArray())
                Loop
            Catch ex As Exception
                ' A session that fails ends alone, as on a real server.
            Finally
                oBD?.Close()
            End Try
        End Using
    End Sub

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS, terminator
        Dim bOpciones = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim numPos = bOpciones.Length * 5 + 1
        For i = 0 To bOpciones.Length - 1
            r.bw.Write(CByte(i)) : r.bw.Write(CByte(numPos >> 8)) : r.bw.Write(CByte(numPos And 255))
            r.bw.Write(CByte(0)) : r.bw.Write(CByte(bOpciones(i).Length)) : numPos += bOpciones(i).Length
        Next
        r.bw.Write(CByte(&HFF))
        For Each b In bOpciones : r.bw.Write(b) : Next
    End Sub

    Private Function Login(b As Byte()) As Boolean
        Dim Cadena = Function(p As Integer) Encoding.Unicode.GetString(b, BitConverter.ToUInt16(b, p), BitConverter.ToUInt16(b, p + 2) * 2)
        Dim strUsu = Cadena(40), bClave = Encoding.Unicode.GetBytes(Cadena(44))
        For i = 0 To bClave.Length - 1
            Dim x = bClave(i) Xor &HA5
            bClave(i) = CByte(((x << 4) Or (x >> 4)) And 255)
        Next
        Dim strBase = Cadena(68)
        If strBase = "" Then strBase = "master"
        Dim strRuta = RutaBD(strBase)
        ' Only the one login set by --user and --password is accepted; SQL Server checks its own
        ' logins.
        If strUsu <> strUsuario OrElse Encoding.Unicode.GetString(bClave) <> strClave OrElse strRuta Is Nothing Then
            If strRuta Is Nothing Then r.ErrorSql(4060, 11, "Cannot open database """ & strBase & """ requested by the login. The login failed.")
            r.ErrorSql(18456, 14, "Login failed for user '" & strUsu & "'.")
            r.Done(&HFD, 2, 0, 0)
            Return False
        End If
        Abrir(strRuta) : strBD = Path.GetFileNameWithoutExtension(strRuta)
        r.EnvChange(1, strBD, "master")
        r.ErrorSql(5701, 0, "Changed database context to '" & strBD & "'.", bInfo:=True)
        r.EnvChangeBytes(7, TdsRespuesta.bCollation, {})
        r.EnvChange(2, "Español", "")
        r.ErrorSql(5703, 0, "Changed language setting to Español.", bInfo:=True)
        r.LoginAck()
        r.EnvChange(4, BitConverter.ToInt32(b, 8).ToString(), "4096")
        r.Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ' ALL_HEADERS: the query notification header (type 1) holds the subscription's id and its service.
    Private Sub LeerAviso(b As Byte())
        strAvisoId = Nothing
        Dim p = 4, numFin = BitConverter.ToInt32(b, 0)
        While p < numFin
            If BitConverter.ToUInt16(b, p + 4) = 1 Then
                Dim q = p + 6, n = BitConverter.ToUInt16(b, q)
                strAvisoId = Encoding.Unicode.GetString(b, q + 2, n)
                q += 2 + n
                strAvisoOpciones = Encoding.Unicode.GetString(b, q + 2, BitConverter.ToUInt16(b, q))
            End If
            p += BitConverter.ToInt32(b, p)
        End While
    End Sub

    Private Sub Rpc(b As Byte())
        Dim br As New BinaryReader(New MemoryStream(b))
        br.ReadBytes(br.ReadInt32() - 4)
        Dim numLong = br.ReadUInt16(), strProc As String
        If numLong = &HFFFF Then
            ' Of the procedure ids TDS allows instead of a name, only 10, sp_executesql, is known;
            ' SQL Server also accepts others such as sp_prepare and sp_execute.
            strProc = If(br.ReadUInt16() = 10, "sp_executesql", "?")
        Else
            strProc = Encoding.Unicode.GetString(br.ReadBytes(numLong * 2))
        End If
        br.ReadUInt16()
        Dim lPars As New List(Of KeyValuePair(Of String, Object)), lSalida As New List(Of String)
        While br.BaseStream.Position < br.BaseStream.Length
            Dim strNom = Encoding.Unicode.GetString(br.ReadBytes(br.ReadByte() * 2))
            If (br.ReadByte() And 1) = 1 Then lSalida.Add(strNom)
            lPars.Add(New KeyValuePair(Of String, Object)(strNom, TdsRespuesta.LeerValor(br)))
        End While
        If Not strProc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            ' No stored procedure is run, here or by EXEC below; each gets error 2812 as if it did
            ' not exist.
            r.ErrorSql(2812, 16, "Could not find stored procedure '" & strProc & "'.")
            r.Done(&HFE, 2, 0, 0)
            Return
        End If
        Dim dicPars As New Dictionary(Of String, Object)
        ' The declaration string is skipped, so each value keeps the type it arrived with, where
        ' SQL Server converts it to the declared type.
        For Each p In lPars.Skip(2) : dicPars(p.Key) = p.Value : Next
        Dim bError = EjecutarLote(CStr(lPars(0).Value), dicPars, True, r).Count > 0
        r.ReturnStatus(0)
        For Each strNom In lSalida
            ' Only output parameters holding a Guid are sent back; SQL Server returns a value for
            ' every OUTPUT parameter.
            If TypeOf dicPars(strNom) Is Guid Then r.ValorGuid(CUShort(lPars.FindIndex(Function(x) x.Key = strNom)), strNom, CType(dicPars(strNom), Guid))
        Next
        r.Done(&HFE, If(bError, 2, 0), 0, 0)
    End Sub

    Private Sub Transaccion(b As Byte())
        Dim br As New BinaryReader(New MemoryStream(b))
        br.ReadBytes(br.ReadInt32() - 4)
        Try
            Select Case br.ReadUInt16()
                Case 5 : Comenzar()
                Case 7 : Confirmar()
                Case 8
                    Dim strNom = Encoding.Unicode.GetString(br.ReadBytes(br.ReadByte() * 2))
                    If strNom <> "" Then NoConsulta("ROLLBACK TO """ & strNom & """") Else Deshacer()
                Case 9
                    NoConsulta("SAVEPOINT """ & Encoding.Unicode.GetString(br.ReadBytes(br.ReadByte() * 2)) & """")
            End Select
            r.Done(&HFD, 0, 0, 0)
        Catch ex As ErrorTsql
            r.ErrorSql(ex.numError, ex.numClase, ex.Message) : r.Done(&HFD, 2, 0, 0)
        End Try
    End Sub

    Private Function Descriptor() As Byte()
        Return BitConverter.GetBytes(numTransGlobal)
    End Function

    Private Sub Comenzar()
        If numTrans = 0 Then
            ' A transaction takes SQLite's write lock on the whole database at once, so another
            ' session's transaction or write waits and may end in error 1222; SQL Server locks
            ' only what each statement touches.
            NoConsulta("BEGIN IMMEDIATE")
            numTransGlobal += 1
            r.EnvChangeBytes(8, Descriptor(), {})
        End If
        numTrans += 1
    End Sub

    Private Sub Confirmar()
        If numTrans = 0 Then Throw New ErrorTsql(3902, 16, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.", True)
        numTrans -= 1
        If numTrans = 0 Then NoConsulta("COMMIT") : r.EnvChangeBytes(9, {}, Descriptor()) : Avisar()
    End Sub

    Private Sub Deshacer()
        If numTrans = 0 Then Throw New ErrorTsql(3903, 16, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.", True)
        numTrans = 0 : NoConsulta("ROLLBACK") : r.EnvChangeBytes(10, {}, Descriptor()) : dicCambios.Clear()
    End Sub

    ' Outside a transaction, the subscriptions on the tables written are notified.
    Private Sub Avisar()
        If numTrans > 0 OrElse dicCambios.Count = 0 Then Return
        Notificaciones.Cambios(dicCambios)
        dicCambios = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    End Sub

    ' ---- SqlDependency's listener: its Service Broker statements, answered through Notificaciones ----
    Private Function Broker(strSql As String, dicPars As Dictionary(Of String, Object), numTok As Byte, numMas As Integer) As Boolean
        Dim Tiene = Function(p As String) Regex.IsMatch(strSql, p, RegexOptions.IgnoreCase)
        If Tiene("^\s*select is_broker_enabled from sys\.databases") Then
            Dim c As New List(Of Columna) From {New Columna With {.strNombre = "is_broker_enabled", .strTipo = "bit"}}
            r.ColMetadata(c, New List(Of String)) : r.Fila(c, {True}) : r.Done(numTok, numMas Or &H10, &HC1, 1)
            Return True
        End If
        Dim m = Regex.Match(strSql, "\[(SqlQueryNotificationService-[^\]]+)\]", RegexOptions.IgnoreCase)
        If Not m.Success AndAlso Not Tiene("^\s*END CONVERSATION") Then Return False
        If Tiene("^\s*CREATE PROCEDURE") Then
            ' The queue's activation procedure, whose body names DROP QUEUE: nothing to keep.
        ElseIf Tiene("CREATE QUEUE") Then
            Notificaciones.CrearCola(m.Groups(1).Value)
            dicPars("@dialog_handle") = Guid.NewGuid()
        ElseIf Tiene("DROP QUEUE") Then
            Notificaciones.BorrarCola(m.Groups(1).Value)
        ElseIf Tiene("WAITFOR\s*\(\s*RECEIVE") Then
            ' At most 20 s, under the client's 30 s command timeout; an empty answer makes the listener ask again.
            Dim strMensaje = Notificaciones.Recibir(m.Groups(1).Value, Math.Min(20000, CInt(dicPars("@p2"))))
            Dim c As New List(Of Columna) From {New Columna With {.strNombre = "message_type_name", .strTipo = "nvarchar", .numLong = 256},
                New Columna With {.strNombre = "conversation_handle", .strTipo = "uniqueidentifier"}, New Columna With {.strNombre = "message_body", .strTipo = "xml"}}
            r.ColMetadata(c, New List(Of String))
            ' Each message gets a fresh conversation_handle; an END CONVERSATION on it, like other
            ' broker statements, gets a plain DONE and changes nothing, where SQL Server ends that
            ' conversation.
            If strMensaje IsNot Nothing Then r.Fila(c, {"http://schemas.microsoft.com/SQL/Notifications/QueryNotification", Guid.NewGuid(), strMensaje})
            r.Done(numTok, numMas Or &H10, &HC1, If(strMensaje Is Nothing, 0, 1))
            Return True
        End If
        r.Done(numTok, numMas, 0, 0)
        Return True
    End Function

    ' ---- Batches ----
    ' Runs every statement of a batch, writing its tokens to resp; returns the error messages.
    Public Function EjecutarLote(strSql As String, dicPars As Dictionary(Of String, Object), bRpc As Boolean, resp As TdsRespuesta) As List(Of String)
        r = resp : lErrores = New List(Of String)
        Dim numTok As Byte = If(bRpc, &HFF, &HFD)
        If Broker(strSql, dicPars, numTok, If(bRpc, 1, 0)) Then Return lErrores
        Dim lSent = Traductor.Sentencias(Traductor.Tokens(strSql))
        If lSent.Count = 0 AndAlso Not bRpc Then r.Done(numTok, 0, 0, 0)
        For i = 0 To lSent.Count - 1
            Dim numMas = If(i < lSent.Count - 1 OrElse bRpc, 1, 0)
            Try
                Dim numCmd = 0
                Dim numFilas = Sentencia(lSent(i), dicPars, numCmd)
                r.Done(numTok, numMas Or If(numFilas >= 0 AndAlso Not bSinCuenta, &H10, 0), numCmd, Math.Max(numFilas, 0))
            Catch ex As Exception
                Dim e = If(TryCast(ex, ErrorTsql), Traducir(ex))
                r.ErrorSql(e.numError, e.numClase, e.Message)
                lErrores.Add(e.numError & ": " & e.Message & " [" & Traductor.Texto(lSent(i)) & "]")
                If Not e.bSigue Then r.Done(numTok, If(bRpc, 3, 2), 0, 0) : Exit For
                r.Done(numTok, numMas Or 2, 0, 0)
            End Try
            Avisar()
        Next
        Return lErrores
    End Function

    Private Function Traducir(ex As Exception) As ErrorTsql
        Dim s = ex.Message, m As Match
        m = Regex.Match(s, "no such table: (?:\w+\.)?(\w+)")
        If m.Success Then Return New ErrorTsql(208, 16, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(s, "no such column: (?:\w+\.)?(\w+)")
        If m.Success Then Return New ErrorTsql(207, 16, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(s, "UNIQUE constraint failed: (\w+)\.")
        ' Every UNIQUE failure becomes a PRIMARY KEY violation named PK_<table>, whichever column
        ' clashed; SQL Server names the actual constraint and gives 2601 for a unique index.
        If m.Success Then Return New ErrorTsql(2627, 14, "Violation of PRIMARY KEY constraint 'PK_" & m.Groups(1).Value & "'. Cannot insert duplicate key in object 'dbo." & m.Groups(1).Value & "'.", True)
        m = Regex.Match(s, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If m.Success Then Return New ErrorTsql(515, 16, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & strBD & ".dbo." & m.Groups(1).Value & "'; column does not allow nulls. INSERT fails.", True)
        m = Regex.Match(s, "near ""(.*)"": syntax error")
        If m.Success Then Return New ErrorTsql(102, 15, "Incorrect syntax near '" & m.Groups(1).Value & "'.")
        m = Regex.Match(s, "no such function: (\w+)")
        If m.Success Then Return New ErrorTsql(195, 15, "'" & m.Groups(1).Value.Replace("TS_", "") & "' is not a recognized built-in function name.")
        If s.Contains("database is locked") Then Return New ErrorTsql(1222, 16, "Lock request time out period exceeded.")
        ' Unmatched SQLite errors come back as 50000 with SQLite's wording, the number SQL Server
        ' gives a RAISERROR with message text.
        Return New ErrorTsql(50000, 16, s.Replace("SQLite Error", "Error"))
    End Function

    Private Sub Esquema()
        Dim v = CLng(Escalar("PRAGMA schema_version"))
        If v = numVersionEsquema Then Return
        numVersionEsquema = v : dicTipos.Clear()
        Using c = oBD.CreateCommand()
            c.CommandText = "SELECT p.name, p.type FROM sqlite_schema m JOIN pragma_table_info(m.name) p WHERE m.type='table'"
            Using rd = c.ExecuteReader()
                While rd.Read()
                    Dim strNom = rd.GetString(0), strTipo = If(Traductor.EsTipoTexto(rd.GetString(1)), "texto", If(rd.GetString(1) = "bit", "bit", If(rd.GetString(1).ToLowerInvariant().Contains("date"), "fecha", "otro"))), strAnt As String = Nothing
                    ' Types are known by column name alone over all tables: a name that is text in
                    ' one table and int in another maps to "", while SQL Server resolves each
                    ' column in its own table.
                    dicTipos(strNom) = If(dicTipos.TryGetValue(strNom, strAnt) AndAlso strAnt <> strTipo, If({strAnt, strTipo}.All(Function(x) x = "otro" OrElse x = "fecha"), "otro", ""), strTipo)
                End While
            End Using
        End Using
    End Sub

    ' Runs one statement; returns the rows affected (-1: none to report) and the TDS command code.
    Private Function Sentencia(l As List(Of Tok), dicPars As Dictionary(Of String, Object), ByRef numCmd As Integer) As Long
        Esquema()
        l = Traductor.Traducir(l, dicTipos, numTrans)
        Dim Es = Function(i As Integer, p As String()) i < l.Count AndAlso l(i).Es(p)
        Select Case l(0).strTexto.ToUpperInvariant()
            Case "USE"
                Dim strRuta = RutaBD(l(1).strTexto)
                If strRuta Is Nothing Then Throw New ErrorTsql(911, 16, "Database '" & l(1).strTexto & "' does not exist. Make sure that the name is entered correctly.")
                Dim strAnt = strBD
                ' Reopening closes the SQLite connection, so an open transaction is rolled back;
                ' in SQL Server it stays open across USE.
                Abrir(strRuta) : strBD = Path.GetFileNameWithoutExtension(strRuta) : numTrans = 0
                r.EnvChange(1, strBD, strAnt)
                Return -1
            Case "SET"
                ' Only FMTONLY, NOCOUNT and NO_BROWSETABLE have any effect; every other SET option
                ' is accepted and ignored.
                If Es(1, {"FMTONLY"}) Then bSoloFormato = Es(2, {"ON"})
                If Es(1, {"NOCOUNT"}) Then bSinCuenta = Es(2, {"ON"})
                If Es(1, {"NO_BROWSETABLE"}) Then bClaves = Es(2, {"ON"})
                Return -1
            Case "BEGIN"
                If Es(1, {"TRAN", "TRANSACTION"}) Then Comenzar()
                Return -1
            Case "COMMIT" : Confirmar() : Return -1
            Case "ROLLBACK" : Deshacer() : Return -1
            Case "PRINT", "DECLARE", "GO" : Return -1
            Case "EXEC", "EXECUTE"
                Throw New ErrorTsql(2812, 16, "Could not find stored procedure '" & If(l.Count > 1, l(1).strTexto, "") & "'.")
            Case "CREATE"
                ' Any other CREATE, such as INDEX or VIEW, succeeds doing nothing; DROP and ALTER
                ' below treat non-tables the same.
                If Not Es(1, {"TABLE"}) Then Return -1
                Dim strTabla As String = Nothing, strSql = Traductor.CrearTabla(l, strTabla)
                If Existe(strTabla) Then Throw New ErrorTsql(2714, 16, "There is already an object named '" & strTabla & "' in the database.")
                NoConsulta(strSql)
                Return -1
            Case "DROP"
                If Not Es(1, {"TABLE"}) Then Return -1
                For Each p In Traductor.Partes(l, 2, l.Count - 1)
                    Dim strTabla = p.Last().strTexto
                    If Not Existe(strTabla) Then Throw New ErrorTsql(3701, 11, "Cannot drop the table '" & strTabla & "', because it does not exist or you do not have permission.", True)
                    NoConsulta("DROP TABLE """ & strTabla & """")
                Next
                Return -1
            Case "ALTER"
                If Es(1, {"TABLE"}) Then AlterarTabla(l)
                Return -1
            Case "TRUNCATE"
                l = Traductor.Tokens("DELETE FROM """ & l(2).strTexto & """")
                ' TRUNCATE runs as DELETE FROM, so a query notification reports it as delete,
                ' where SQL Server reports truncate.
                numCmd = &HC4
            Case "INSERT"
                If Not Es(1, {"INTO"}) Then l.Insert(1, New Tok("i"c, "INTO"))
                numCmd = &HC3
            Case "DELETE"
                If Not Es(1, {"FROM"}) Then l.Insert(1, New Tok("i"c, "FROM"))
                numCmd = &HC4
            Case "UPDATE" : numCmd = &HC5
            Case "SELECT"
                numCmd = &HC1
                Dim d = 0
                For i = 1 To l.Count - 2
                    If l(i).Es("(") Then d += 1
                    If l(i).Es(")") Then d -= 1
                    If d = 0 AndAlso l(i).Es("INTO") Then
                        Dim strNueva = l(i + 1).strTexto
                        l.RemoveRange(i, 2)
                        Return SeleccionarEn(strNueva, Traductor.Texto(l), dicPars)
                    End If
                Next
        End Select
        Dim numFilas = Consulta(Traductor.Texto(l), dicPars, numCmd = &HC1)
        If numCmd = &HC1 AndAlso strAvisoId IsNot Nothing Then
            ' Every SELECT subscribes on the names after FROM or JOIN, whatever its form; SQL
            ' Server first checks it against the notification rules, such as no SELECT *, and at
            ' once notifies an invalid query.
            Notificaciones.Suscribir(strAvisoId, strAvisoOpciones, l.Where(Function(t, i) i > 0 AndAlso t.EsNombre AndAlso l(i - 1).Es("FROM", "JOIN")).Select(Function(t) t.strTexto))
        ElseIf numCmd > &HC1 AndAlso numFilas > 0 Then
            dicCambios(l(If(numCmd = &HC5, 1, 2)).strTexto) = If(numCmd = &HC3, "insert", If(numCmd = &HC4, "delete", "update"))
        End If
        Return numFilas
    End Function

    Private Function Existe(strTabla As String) As Boolean
        Return CLng(Escalar("SELECT COUNT(*) FROM sqlite_schema WHERE type='table' AND name=$p COLLATE NOCASE", strTabla)) > 0
    End Function

    Private Function Comando(strSql As String, dicPars As Dictionary(Of String, Object)) As SqliteCommand
        Dim c = oBD.CreateCommand()
        c.CommandText = strSql
        If dicPars IsNot Nothing Then
            For Each p In dicPars
                If Not strSql.Contains(p.Key, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim v = p.Value
                If TypeOf v Is DateTime Then v = Traductor.FormatoFecha(CDate(v))
                If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
                ' A Decimal is bound as a double, so digits past about 15 significant ones are
                ' lost; SQL Server keeps decimal exact.
                If TypeOf v Is Decimal Then v = CDbl(v)
                c.Parameters.AddWithValue(p.Key, v)
            Next
        End If
        Return c
    End Function

    ' Runs a statement; a SELECT sends COLMETADATA and ROW tokens.
    Private Function Consulta(strSql As String, dicPars As Dictionary(Of String, Object), bSelect As Boolean) As Long
        Using c = Comando(strSql, dicPars)
            If Not bSelect Then Return c.ExecuteNonQuery()
            Using rd = c.ExecuteReader()
                Dim lFilas As New List(Of Object()), lDecl(rd.FieldCount - 1) As String
                While rd.Read()
                    Dim v(rd.FieldCount - 1) As Object
                    rd.GetValues(v)
                    If lFilas.Count = 0 Then
                        For i = 0 To v.Length - 1 : lDecl(i) = rd.GetDataTypeName(i) : Next
                    End If
                    lFilas.Add(v)
                End While
                Dim cols As New List(Of Columna)
                For i = 0 To rd.FieldCount - 1
                    If lDecl(i) Is Nothing Then
                        Try
                            lDecl(i) = rd.GetDataTypeName(i)
                        Catch
                            lDecl(i) = ""
                        End Try
                    End If
                    Dim n = i
                    cols.Add(TipoColumna(rd.GetName(i), lDecl(i), lFilas.Select(Function(f) f(n))))
                Next
                Dim lTablas As New List(Of String)
                If bClaves Then
                    For Each f As DataRow In rd.GetSchemaTable().Rows
                        Dim col = cols(CInt(f("ColumnOrdinal"))), strTabla = Convert.ToString(f("BaseTableName"))
                        If strTabla = "" Then Continue For
                        If Not lTablas.Contains(strTabla) Then lTablas.Add(strTabla)
                        col.numTabla = lTablas.IndexOf(strTabla) + 1 : col.strBase = CStr(f("BaseColumnName"))
                        col.bClave = f("IsKey").Equals(True) : col.bIdentidad = f("IsAutoIncrement").Equals(True) : col.bNulo = f("AllowDBNull").Equals(True) AndAlso Not col.bIdentidad
                        Dim m = Regex.Match(CStr(Escalar("SELECT type FROM pragma_table_info('" & strTabla.Replace("'", "''") & "') WHERE name=$p", col.strBase)), "char\s*\((\d+)\)", RegexOptions.IgnoreCase)
                        ' Only here is an nvarchar's declared length read, capped at 4000;
                        ' otherwise every nvarchar is described as 4000 long, where SQL Server
                        ' always sends the declared length.
                        If m.Success AndAlso col.strTipo = "nvarchar" Then col.numLong = Math.Min(4000, CInt(m.Groups(1).Value))
                    Next
                End If
                r.ColMetadata(cols, lTablas)
                ' Under FMTONLY the statement has still run and its row count goes in DONE, though
                ' no rows are sent; SQL Server runs nothing then.
                If Not bSoloFormato Then
                    For Each f In lFilas
                        For i = 0 To cols.Count - 1 : f(i) = Valor(f(i), cols(i).strTipo) : Next
                        r.Fila(cols, f)
                    Next
                End If
                Return lFilas.Count
            End Using
        End Using
    End Function

    Private Shared ReadOnly rxFechaIso As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$")

    ' T-SQL type of a result column: from the declared type, else from the values.
    Private Shared Function TipoColumna(strNombre As String, strDecl As String, valores As IEnumerable(Of Object)) As Columna
        Dim c As New Columna With {.strNombre = strNombre}
        Dim lv = valores.Where(Function(v) v IsNot Nothing AndAlso TypeOf v IsNot DBNull).ToList()
        Dim strTipo = Regex.Replace(strDecl, "(\(.*|(?<!char)_max)$", "").Trim()
        If {"INTEGER", "REAL", "TEXT", "BLOB", ""}.Contains(strTipo) Then
            If strNombre.Contains("("c) Then c.strNombre = ""
            strTipo = If(lv.Count = 0, If(strTipo = "INTEGER", "int", If(strTipo = "REAL", "float", "nvarchar")), If(lv.All(Function(v) TypeOf v Is Long), "long",
                If(lv.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double), "float", If(lv.All(Function(v) TypeOf v Is Byte()), "varbinary", "TEXT"))))
        End If
        ' A text column whose every value reads as yyyy-MM-dd HH:mm:ss is sent as datetime, so the
        ' type can change with the rows; SQL Server takes column types from the query alone.
        If strTipo = "TEXT" AndAlso lv.Count > 0 AndAlso lv.All(Function(v) rxFechaIso.IsMatch(CStr(v))) Then strTipo = "datetime"
        Select Case strTipo.ToLowerInvariant()
            Case "long" : c.strTipo = If(lv.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "int", "bigint")
            Case "int", "integer", "smallint", "tinyint"
                Dim numMax = If(strTipo.ToLowerInvariant() = "tinyint", 255, If(strTipo.ToLowerInvariant() = "smallint", 32767, Integer.MaxValue))
                c.strTipo = If(lv.All(Function(v) TypeOf v IsNot Long OrElse Math.Abs(CLng(v)) <= numMax), If(numMax = Integer.MaxValue, "int", strTipo.ToLowerInvariant()), "bigint")
            Case "bigint", "bit", "real", "float", "money", "datetime" : c.strTipo = strTipo.ToLowerInvariant()
            Case "smallmoney" : c.strTipo = "money"
            Case "double" : c.strTipo = "float"
            Case "decimal", "numeric"
                c.strTipo = "decimal" : c.numPrecision = 38
                ' The scale is the most decimals seen, capped at 10: values 1.5 and 2.25 give
                ' decimal(38,2), whatever precision and scale were declared, which SQL Server
                ' sends instead.
                c.numEscala = CByte(Math.Min(10, lv.Select(Function(v) Decimales(v)).DefaultIfEmpty(0).Max()))
            Case "smalldatetime", "date", "datetime2", "datetimeoffset" : c.strTipo = "datetime"
            Case "image", "varbinary", "binary", "blob", "timestamp", "rowversion" : c.strTipo = "varbinary"
            Case "text", "ntext", "xml", "nvarchar_max", "varchar_max" : c.strTipo = "ntext"
            Case Else : c.strTipo = "nvarchar"
        End Select
        If c.strTipo = "nvarchar" Then
            c.numLong = 4000
            If lv.Any(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture).Length > 4000) Then c.strTipo = "ntext"
        End If
        Return c
    End Function

    Private Shared Function Decimales(v As Object) As Integer
        Dim s = Convert.ToString(v, CultureInfo.InvariantCulture)
        Return If(s.Contains("E"c), 10, If(s.Contains("."c), s.Length - s.IndexOf("."c) - 1, 0))
    End Function

    ' Value as the declared type returns it (SQL Server converts '' to 0 and to 1900-01-01).
    Private Shared Function Valor(v As Object, strTipo As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim s = TryCast(v, String)
        Select Case strTipo
            Case "nvarchar", "ntext" : Return If(TypeOf v Is Byte(), Encoding.Unicode.GetString(DirectCast(v, Byte())), If(s, Convert.ToString(v, CultureInfo.InvariantCulture)))
            Case "varbinary" : Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture)))
            ' Non-empty text that cannot be read as a date comes back as NULL; SQL Server fails
            ' the query with a conversion error.
            Case "datetime" : Return If(CObj(Traductor.LeerFecha(v)), If(s IsNot Nothing AndAlso s.Trim() = "", New DateTime(1900, 1, 1), DBNull.Value))
            Case "bit"
                ' Text is 1 when it is "true" or starts with a nonzero number, so "yes" gives 0;
                ' SQL Server rejects such text.
                If s IsNot Nothing Then Return s.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) OrElse Val(s) <> 0
                Return CDbl(v) <> 0
        End Select
        Dim d As Double
        If s IsNot Nothing Then
            ' A comma counts as decimal point and unreadable text gives 0: "12,5" is 12.5 and
            ' "abc" 0, where SQL Server raises a conversion error.
            If Not Double.TryParse(s.Trim().Replace(","c, "."c), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then d = 0
        ElseIf TypeOf v Is Byte() Then
            d = 0
        Else
            If strTipo = "bigint" OrElse strTipo = "int" Then Return Convert.ToInt64(v)
            d = Convert.ToDouble(v)
        End If
        Select Case strTipo
            Case "money", "decimal" : Return CDec(d)
            Case "float", "real" : Return d
            Case Else : Return CLng(Math.Truncate(d))
        End Select
    End Function

    ' SELECT ... INTO t: new table with the declared types of the selected columns.
    Private Function SeleccionarEn(strTabla As String, strSelect As String, dicPars As Dictionary(Of String, Object)) As Long
        If Existe(strTabla) Then Throw New ErrorTsql(2714, 16, "There is already an object named '" & strTabla & "' in the database.")
        Dim lDefs As New List(Of String)
        ' The new table gets only names and declared types: no key, NOT NULL or identity carries
        ' over, which SQL Server's SELECT INTO keeps.
        Using c = Comando("SELECT * FROM (" & strSelect & ") LIMIT 0", dicPars), rd = c.ExecuteReader()
            For i = 0 To rd.FieldCount - 1
                Dim strDecl = ""
                Try
                    strDecl = rd.GetDataTypeName(i)
                Catch
                End Try
                lDefs.Add("""" & rd.GetName(i) & """ " & strDecl & If(Traductor.EsTipoTexto(strDecl), " COLLATE TSQL", ""))
            Next
        End Using
        NoConsulta("CREATE TABLE """ & strTabla & """ (" & String.Join(", ", lDefs) & ")")
        Using c = Comando("INSERT INTO """ & strTabla & """ " & strSelect, dicPars)
            Return c.ExecuteNonQuery()
        End Using
    End Function

    ' ---- ALTER TABLE: the column list is rebuilt from the table's CREATE statement ----
    Private Function Elementos(strTabla As String, ByRef lTok As List(Of Tok)) As List(Of List(Of Tok))
        Dim strSql = CStr(Escalar("SELECT sql FROM sqlite_schema WHERE type='table' AND name=$p COLLATE NOCASE", strTabla))
        If strSql Is Nothing Then Throw New ErrorTsql(4902, 16, "Cannot find the object """ & strTabla & """ because it does not exist or you do not have permissions.")
        lTok = Traductor.Tokens(strSql)
        Dim a = lTok.FindIndex(Function(x) x.Es("("))
        Return Traductor.Partes(lTok, a + 1, Traductor.Cierre(lTok, a) - 1)
    End Function

    Private Sub Reconstruir(strTabla As String, lElem As List(Of List(Of Tok)))
        Dim lAntes As New List(Of String)
        Using c = oBD.CreateCommand()
            c.CommandText = "SELECT name FROM pragma_table_info($p)"
            c.Parameters.AddWithValue("$p", strTabla)
            Using rd = c.ExecuteReader()
                While rd.Read() : lAntes.Add(rd.GetString(0)) : End While
            End Using
        End Using
        Dim lComunes = lElem.Where(Function(e) e(0).chTipo = "q"c AndAlso lAntes.Contains(e(0).strTexto, StringComparer.OrdinalIgnoreCase)).Select(Function(e) """" & e(0).strTexto & """")
        Dim strCols = String.Join(", ", lComunes), strTmp = """" & strTabla & "__nueva"""
        NoConsulta("SAVEPOINT reconstruir")
        Try
            NoConsulta("CREATE TABLE " & strTmp & " (" & String.Join(", ", lElem.Select(Function(e) Traductor.Texto(e))) & ")")
            NoConsulta("INSERT INTO " & strTmp & " (" & strCols & ") SELECT " & strCols & " FROM """ & strTabla & """")
            ' Dropping the old table drops its indexes and triggers too, and none is remade; SQL
            ' Server alters the table in place.
            NoConsulta("DROP TABLE """ & strTabla & """")
            NoConsulta("ALTER TABLE " & strTmp & " RENAME TO """ & strTabla & """")
            NoConsulta("RELEASE reconstruir")
        Catch
            NoConsulta("ROLLBACK TO reconstruir") : NoConsulta("RELEASE reconstruir")
            Throw
        End Try
    End Sub

    Private Sub AlterarTabla(l As List(Of Tok))
        Dim strTabla = l(2).strTexto, lTok As List(Of Tok) = Nothing
        Dim lElem = Elementos(strTabla, lTok)
        Dim Columna = Function(strCol As String) lElem.FindIndex(Function(e) e(0).chTipo = "q"c AndAlso e(0).strTexto.Equals(strCol, StringComparison.OrdinalIgnoreCase))
        Dim Restricc = Function(e As List(Of Tok)) e.FindIndex(Function(x) x.Es("CONSTRAINT"))
        Dim k = 4
        Select Case l(3).strTexto.ToUpperInvariant()
            Case "ADD"
                If l(4).Es("CONSTRAINT") Then
                    ' Only DEFAULT constraints are added; a PRIMARY KEY, UNIQUE, CHECK or FOREIGN
                    ' KEY constraint is accepted and ignored.
                    If Not l(6).Es("DEFAULT") Then Return
                    Dim numFor = l.FindIndex(7, Function(x) x.Es("FOR"))
                    Dim strCol = l(numFor + 1).strTexto, c = Columna(strCol)
                    If c < 0 Then Throw New ErrorTsql(1752, 16, "Column '" & strCol & "' in table '" & strTabla & "' is invalid for creating a default constraint.")
                    If lElem(c).Any(Function(x) x.Es("DEFAULT")) Then Throw New ErrorTsql(1781, 16, "Column already has a DEFAULT bound to it.")
                    lElem(c).AddRange({l(4), l(5), l(6), New Tok("o"c, "(")})
                    lElem(c).AddRange(l.GetRange(7, numFor - 7)) : lElem(c).Add(New Tok("o"c, ")"))
                Else
                    If l(4).Es("COLUMN") Then k = 5
                    For Each p In Traductor.Partes(l, k, l.Count - 1)
                        If Columna(p(0).strTexto) >= 0 Then Throw New ErrorTsql(2705, 16, "Column names in each table must be unique. Column name '" & p(0).strTexto & "' in table '" & strTabla & "' is specified more than once.")
                        Dim bIdent As Boolean, bPK As Boolean
                        lElem.Add(Traductor.DefColumna(p, bIdent, bPK))
                    Next
                End If
            Case "DROP"
                If l(4).Es("CONSTRAINT") Then
                    Dim strNom = l(5).strTexto
                    For Each e In lElem
                        Dim p = Restricc(e)
                        If p < 0 OrElse Not e(p + 1).strTexto.Equals(strNom, StringComparison.OrdinalIgnoreCase) Then Continue For
                        If p = 0 Then lElem.Remove(e) Else e.RemoveRange(p, If(e(p + 3).Es("("), Traductor.Cierre(e, p + 3), p + 3) - p + 1)
                        Reconstruir(strTabla, lElem)
                        Return
                    Next
                    r.ErrorSql(3728, 16, "'" & strNom & "' is not a constraint.")
                    Throw New ErrorTsql(3727, 16, "Could not drop constraint. See previous errors.", True)
                End If
                If l(4).Es("COLUMN") Then k = 5
                For Each p In Traductor.Partes(l, k, l.Count - 1)
                    Dim strCol = p(0).strTexto, c = Columna(strCol)
                    If c < 0 Then Throw New ErrorTsql(4924, 16, "ALTER TABLE DROP COLUMN failed because column '" & strCol & "' does not exist in table '" & strTabla & "'.", True)
                    If lElem(c).Any(Function(x) x.Es("DEFAULT")) Then
                        r.ErrorSql(5074, 16, "The object '" & If(Restricc(lElem(c)) > 0, lElem(c)(Restricc(lElem(c)) + 1).strTexto, "DF__" & strTabla & "__" & strCol) & "' is dependent on column '" & strCol & "'.")
                        Throw New ErrorTsql(4922, 16, "ALTER TABLE DROP COLUMN " & strCol & " failed because one or more objects access this column.", True)
                    End If
                    lElem.RemoveAt(c)
                Next
            Case "ALTER"
                Dim strCol = l(5).strTexto, c = Columna(strCol)
                If c < 0 Then Throw New ErrorTsql(4924, 16, "ALTER TABLE ALTER COLUMN failed because column '" & strCol & "' does not exist in table '" & strTabla & "'.")
                Dim e = lElem(c)
                If e.Count > 1 AndAlso e(1).Es("INTEGER") AndAlso e.Any(Function(x) x.Es("AUTOINCREMENT")) Then Return
                Dim bIdent As Boolean, bPK As Boolean
                Dim lNueva = Traductor.DefColumna(l.GetRange(5, l.Count - 5), bIdent, bPK)
                Dim p = e.FindIndex(Function(x) x.Es("CONSTRAINT", "DEFAULT"))
                If p > 0 Then lNueva.AddRange(e.GetRange(p, e.Count - p))
                lElem(c) = lNueva
            Case Else
                Return
        End Select
        Reconstruir(strTabla, lElem)
    End Sub
End Class

' T-SQL functions that SQLite lacks, registered on every connection (with the T-SQL collation).
Module FuncionesSql
    Private ReadOnly strMeses As String() = CultureInfo.GetCultureInfo("es-ES").DateTimeFormat.MonthNames.Select(Function(m) If(m = "", m, Char.ToUpper(m(0)) & m.Substring(1))).ToArray()
    Private ReadOnly strDias As String() = CultureInfo.GetCultureInfo("es-ES").DateTimeFormat.DayNames

    Private Function Nulo(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Private Function Txt(o As Object) As String
        Return If(TypeOf o Is Double, CDbl(o).ToString("0.############", CultureInfo.InvariantCulture), Convert.ToString(o, CultureInfo.InvariantCulture))
    End Function

    Private Function Parte(strParte As String) As String
        Select Case strParte.ToLowerInvariant()
            Case "yyyy", "yy", "year" : Return "y"
            Case "qq", "q", "quarter" : Return "q"
            Case "mm", "m", "month" : Return "m"
            Case "dy", "y", "dayofyear" : Return "dy"
            Case "dd", "d", "day" : Return "d"
            Case "wk", "ww", "week" : Return "wk"
            Case "dw", "w", "weekday" : Return "dw"
            Case "hh", "hour" : Return "h"
            Case "mi", "n", "minute" : Return "mi"
            Case "ss", "s", "second" : Return "s"
            Case Else : Return "ms"
        End Select
    End Function

    Private Function DatePart(strParte As String, f As DateTime) As Long
        Select Case Parte(strParte)
            Case "y" : Return f.Year
            Case "q" : Return (f.Month + 2) \ 3
            Case "m" : Return f.Month
            Case "dy" : Return f.DayOfYear
            Case "d" : Return f.Day
            ' Weeks start on Sunday here, as under DATEFIRST 7, while dw below counts from Monday;
            ' SQL Server makes both follow the session's DATEFIRST.
            Case "wk" : Return CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(f, CalendarWeekRule.FirstDay, DayOfWeek.Sunday)
            Case "dw" : Return (CInt(f.DayOfWeek) + 6) Mod 7 + 1   ' DATEFIRST 1 (Spanish)
            Case "h" : Return f.Hour
            Case "mi" : Return f.Minute
            Case "s" : Return f.Second
            Case Else : Return f.Millisecond
        End Select
    End Function

    Private Function ConFecha(o As Object, fn As Func(Of DateTime, Object)) As Object
        Dim f = Traductor.LeerFecha(o)
        Return If(f.HasValue, fn(f.Value), Nothing)
    End Function

    Private Function Convertir(strTipo As String, o As Object, numEstilo As Integer) As Object
        If Nulo(o) Then Return Nothing
        Dim strBase = Regex.Replace(strTipo.ToLowerInvariant(), "\s*\(.*", "")
        Dim m = Regex.Match(strTipo, "\((\d+)(?:\s*,\s*(\d+))?\)")
        Select Case strBase
            Case "date" : Return ConFecha(o, Function(f) Traductor.FormatoFecha(f.Date))
            Case "datetime", "smalldatetime", "datetime2" : Return ConFecha(o, Function(f) Traductor.FormatoFecha(f))
            Case "int", "bigint", "smallint", "tinyint", "bit"
                Dim d As Double
                ' Text goes through Val, so "12abc" gives 12 and "abc" 0, where SQL Server raises
                ' a conversion error.
                If TypeOf o Is String Then d = CDbl(Val(CStr(o).Trim().Replace(","c, "."c))) Else d = Convert.ToDouble(o)
                Return If(strBase = "bit", If(d <> 0, 1L, 0L), CLng(Math.Truncate(d)))
            Case "decimal", "numeric", "money", "smallmoney", "float", "real"
                Dim d As Double
                If TypeOf o Is String Then d = CDbl(Val(CStr(o).Trim().Replace(","c, "."c))) Else d = Convert.ToDouble(o)
                If strBase = "money" OrElse strBase = "smallmoney" Then Return Math.Round(d, 4)
                ' Math.Round takes halves to even, so CONVERT(decimal, 2.5) gives 2 here and 3 in
                ' SQL Server, which rounds them away from zero.
                If strBase = "decimal" OrElse strBase = "numeric" Then Return Math.Round(d, If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0))
                Return d
        End Select
        Dim s As String
        Dim fecha = If(TypeOf o Is String AndAlso Regex.IsMatch(CStr(o), "^\d{4}-\d\d-\d\d"), Traductor.LeerFecha(o), Nothing)
        If fecha.HasValue Then
            Dim strFormato = If(numEstilo = 103 OrElse numEstilo = 3, "dd/MM/yyyy", If(numEstilo = 108 OrElse numEstilo = 8, "HH:mm:ss", If(numEstilo = 112, "yyyyMMdd",
                If(numEstilo = 104, "dd.MM.yyyy", If(numEstilo = 105, "dd-MM-yyyy", If(numEstilo = 101, "MM/dd/yyyy", If(numEstilo = 23, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss")))))))
            s = fecha.Value.ToString(strFormato, CultureInfo.InvariantCulture)
        ElseIf TypeOf o Is Byte() Then
            s = Encoding.Unicode.GetString(DirectCast(o, Byte()))
        Else
            s = Txt(o)
        End If
        If m.Success Then s = s.Substring(0, Math.Min(s.Length, CInt(m.Groups(1).Value)))
        Return s
    End Function

    Private Function DateDiff(strParte As String, a As DateTime, b As DateTime) As Long
        Select Case Parte(strParte)
            Case "y" : Return b.Year - a.Year
            Case "q" : Return (b.Year - a.Year) * 4 + (b.Month + 2) \ 3 - (a.Month + 2) \ 3
            Case "m" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "wk" : Return CLng(Math.Floor((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays / 7))
            Case "h" : Return CLng((Trunc(b, 36000000000L) - Trunc(a, 36000000000L)) / 36000000000L)
            Case "mi" : Return CLng((Trunc(b, 600000000L) - Trunc(a, 600000000L)) / 600000000L)
            Case "s" : Return CLng((Trunc(b, 10000000L) - Trunc(a, 10000000L)) / 10000000L)
            Case "ms" : Return CLng((b - a).TotalMilliseconds)
            Case Else : Return (b.Date - a.Date).Days
        End Select
    End Function

    Private Function Trunc(f As DateTime, n As Long) As Long
        Return f.Ticks - f.Ticks Mod n
    End Function

    Private Function DateAdd(strParte As String, n As Double, f As DateTime) As DateTime
        Dim i = CInt(Math.Truncate(n))
        Select Case Parte(strParte)
            Case "y" : Return f.AddYears(i)
            Case "q" : Return f.AddMonths(3 * i)
            Case "m" : Return f.AddMonths(i)
            Case "wk" : Return f.AddDays(7 * i)
            Case "h" : Return f.AddHours(i)
            Case "mi" : Return f.AddMinutes(i)
            Case "s" : Return f.AddSeconds(i)
            Case "ms" : Return f.AddMilliseconds(i)
            Case Else : Return f.AddDays(i)
        End Select
    End Function

    Private ReadOnly dicLike As New Concurrent.ConcurrentDictionary(Of String, Regex)

    ' LIKE as T-SQL has it: % _ [a-z] [^a], without case.
    Private Function Como(strPatron As Object, v As Object) As Object
        If Nulo(strPatron) OrElse Nulo(v) Then Return Nothing
        Dim rx = dicLike.GetOrAdd(Txt(strPatron), Function(p) New Regex("^" & Regex.Replace(p, "%|_|\[[^\]]*\]|[^%_\[]+|\[", Function(m) If(m.Value = "%", ".*", If(m.Value = "_", ".", If(m.Value.Length > 1 AndAlso m.Value(0) = "["c, m.Value.Replace("\", "\\"), Regex.Escape(m.Value))))) & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant))
        Return If(rx.IsMatch(Txt(v)), 1L, 0L)
    End Function

    Public Sub Registrar(c As SqliteConnection)
        c.CreateFunction(Of Object, Object, Object)("like", Function(p, v) Como(p, v), True)
        c.CreateCollation("TSQL", Function(a, b) String.Compare(a.TrimEnd(), b.TrimEnd(), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth))
        c.CreateFunction(Of Object, Object, Object)("TS_DATEPART", Function(p, o) ConFecha(o, Function(f) DatePart(Txt(p), f)))
        c.CreateFunction(Of Object, Object, Object)("TS_DATENAME", Function(p, o) ConFecha(o, Function(f) If(Parte(Txt(p)) = "m", strMeses(f.Month - 1), If(Parte(Txt(p)) = "dw", strDias(CInt(f.DayOfWeek)), CObj(DatePart(Txt(p), f).ToString())))))
        c.CreateFunction(Of Object, Object, Object, Object)("TS_DATEADD", Function(p, n, o) If(Nulo(n), Nothing, ConFecha(o, Function(f) Traductor.FormatoFecha(DateAdd(Txt(p), Convert.ToDouble(n), f)))))
        c.CreateFunction(Of Object, Object, Object, Object)("TS_DATEDIFF", Function(p, a, b)
                                                                              Dim fa = Traductor.LeerFecha(a), fb = Traductor.LeerFecha(b)
                                                                              Return If(fa.HasValue AndAlso fb.HasValue, CObj(DateDiff(Txt(p), fa.Value, fb.Value)), Nothing)
                                                                          End Function)
        c.CreateFunction(Of Object, Object)("TS_YEAR", Function(o) ConFecha(o, Function(f) CLng(f.Year)))
        c.CreateFunction(Of Object, Object)("TS_MONTH", Function(o) ConFecha(o, Function(f) CLng(f.Month)))
        c.CreateFunction(Of Object, Object)("TS_DAY", Function(o) ConFecha(o, Function(f) CLng(f.Day)))
        c.CreateFunction(Of Object, Object)("TS_ISDATE", Function(o) If(Not Nulo(o) AndAlso TypeOf o Is String AndAlso Traductor.LeerFecha(o).HasValue, 1L, 0L))
        c.CreateFunction(Of Object, Object)("TS_ISNUMERIC", Function(o) If(Not Nulo(o) AndAlso (TypeOf o IsNot String OrElse Double.TryParse(CStr(o), NumberStyles.Float, CultureInfo.InvariantCulture, Nothing)), 1L, 0L))
        c.CreateFunction(Of Object, Object)("TS_LEN", Function(o) If(Nulo(o), Nothing, CObj(CLng(Txt(o).TrimEnd().Length))))
        ' A negative length gives "" here, where SQL Server stops with an invalid length error;
        ' RIGHT below does the same.
        c.CreateFunction(Of Object, Object, Object)("TS_LEFT", Function(o, n) If(Nulo(o) OrElse Nulo(n), Nothing, Txt(o).Substring(0, CInt(Math.Max(0, Math.Min(Txt(o).Length, Convert.ToInt64(n)))))))
        c.CreateFunction(Of Object, Object, Object)("TS_RIGHT", Function(o, n) If(Nulo(o) OrElse Nulo(n), Nothing, Txt(o).Substring(Txt(o).Length - CInt(Math.Max(0, Math.Min(Txt(o).Length, Convert.ToInt64(n)))))))
        ' An empty search text finds position 1 here, where SQL Server's CHARINDEX returns 0.
        c.CreateFunction(Of Object, Object, Object)("TS_CHARINDEX", Function(a, b) If(Nulo(a) OrElse Nulo(b), Nothing, CObj(CLng(Txt(b).IndexOf(Txt(a), StringComparison.OrdinalIgnoreCase) + 1))))
        c.CreateFunction(Of Object, Object, Object, Object)("TS_CHARINDEX", Function(a, b, i) If(Nulo(a) OrElse Nulo(b), Nothing, CObj(CLng(Txt(b).IndexOf(Txt(a), Math.Min(Txt(b).Length, Math.Max(0, CInt(Convert.ToInt64(i)) - 1)), StringComparison.OrdinalIgnoreCase) + 1))))
        c.CreateFunction(Of Object, Object)("TS_SPACE", Function(n) If(Nulo(n), Nothing, New String(" "c, CInt(Convert.ToInt64(n)))))
        c.CreateFunction(Of Object, Object, Object)("TS_REPLICATE", Function(o, n) If(Nulo(o) OrElse Nulo(n), Nothing, String.Concat(Enumerable.Repeat(Txt(o), CInt(Convert.ToInt64(n))))))
        ' Halves round to even, so 2.5 gives 2 where SQL Server gives 3, and a number too wide for
        ' 10 places is not turned into asterisks.
        c.CreateFunction(Of Object, Object)("TS_STR", Function(o) If(Nulo(o), Nothing, Math.Round(Convert.ToDouble(o)).ToString(CultureInfo.InvariantCulture).PadLeft(10)))
        c.CreateFunction("TS_NEWID", Function() Guid.NewGuid().ToString().ToUpperInvariant(), False)
        c.CreateFunction(Of Object, Object, Object)("TS_CONVERT", Function(t, o) Convertir(Txt(t), o, 0))
        c.CreateFunction(Of Object, Object, Object, Object)("TS_CONVERT", Function(t, o, e) Convertir(Txt(t), o, If(Nulo(e), 0, CInt(Convert.ToInt64(e)))))
    End Sub
End Module
