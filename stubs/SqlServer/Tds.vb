' Stand-in for SQL Server: the TDS protocol (packets, pre-login, login7, RPC parameters and the
' response tokens) as far as System.Data.SqlClient needs it.
Imports System.IO
Imports System.Numerics
Imports System.Text

Public Class Columna
    Public strNombre As String
    Public strTipo As String        ' tinyint smallint int bigint bit real float decimal money datetime nvarchar ntext varbinary uniqueidentifier xml
    Public numLong As Integer       ' nvarchar: characters
    Public numPrecision As Byte = 18
    Public numEscala As Byte
    Public bNulo As Boolean = True, bIdentidad As Boolean, bClave As Boolean, numTabla As Integer, strBase As String
End Class

Public Class TdsCanal
    Private ReadOnly oRed As Stream
    Public numTamPaquete As Integer = 4096

    Public Sub New(s As Stream)
        oRed = s
    End Sub

    ' Reads one whole message (all its packets); returns its type or -1 when the client has gone.
    Public Function LeerMensaje(ByRef bDatos As Byte()) As Integer
        Dim ms As New MemoryStream, numTipo = -1
        Do
            Dim bCab = LeerExacto(8)
            If bCab Is Nothing Then Return -1
            numTipo = bCab(0)
            Dim bCuerpo = LeerExacto(bCab(2) * 256 + bCab(3) - 8)
            If bCuerpo Is Nothing Then Return -1
            ms.Write(bCuerpo, 0, bCuerpo.Length)
            If (bCab(1) And 1) = 1 Then Exit Do
        Loop
        bDatos = ms.ToArray()
        Return numTipo
    End Function

    Private Function LeerExacto(n As Integer) As Byte()
        Dim b(n - 1) As Byte, p = 0
        While p < n
            Dim r = oRed.Read(b, p, n - p)
            If r <= 0 Then Return Nothing
            p += r
        End While
        Return b
    End Function

    Public Sub Enviar(numTipo As Byte, bDatos As Byte())
        Dim numMax = numTamPaquete - 8, p = 0, numId As Byte = 1
        Do
            Dim n = Math.Min(numMax, bDatos.Length - p)
            Dim bPaq(n + 7) As Byte
            bPaq(0) = numTipo : bPaq(1) = If(p + n >= bDatos.Length, 1, 0)
            ' The SPID in bytes 4-5 and the window in byte 7 always stay zero here; real SQL
            ' Server puts its session id in bytes 4-5 of every packet it sends.
            bPaq(2) = CByte((n + 8) >> 8) : bPaq(3) = CByte((n + 8) And 255) : bPaq(6) = numId
            Array.Copy(bDatos, p, bPaq, 8, n)
            oRed.Write(bPaq, 0, bPaq.Length)
            p += n : numId = CByte((numId + 1) And 255)
        Loop While p < bDatos.Length
        oRed.Flush()
    End Sub
End Class

' Response tokens of one reply.
Public Class TdsRespuesta
    Public ReadOnly ms As New MemoryStream
    Public ReadOnly bw As New BinaryWriter(ms, Encoding.Unicode)
    Public Shared ReadOnly bCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly fecBase As New DateTime(1900, 1, 1)

    Public Sub BVarchar(s As String)
        bw.Write(CByte(s.Length)) : bw.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarchar(s As String)
        bw.Write(CUShort(s.Length)) : bw.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub Token(numTok As Byte, bCuerpo As Byte())
        bw.Write(numTok) : bw.Write(CUShort(bCuerpo.Length)) : bw.Write(bCuerpo)
    End Sub

    Private Shared Function Cuerpo(a As Action(Of TdsRespuesta)) As Byte()
        Dim r As New TdsRespuesta : a(r) : Return r.ms.ToArray()
    End Function

    Public Sub EnvChange(numTipo As Byte, strNuevo As String, strViejo As String)
        Token(&HE3, Cuerpo(Sub(r)
                               r.bw.Write(numTipo) : r.BVarchar(strNuevo) : r.BVarchar(strViejo)
                           End Sub))
    End Sub

    Public Sub EnvChangeBytes(numTipo As Byte, bNuevo As Byte(), bViejo As Byte())
        Token(&HE3, Cuerpo(Sub(r)
                               r.bw.Write(numTipo)
                               r.bw.Write(CByte(bNuevo.Length)) : r.bw.Write(bNuevo)
                               r.bw.Write(CByte(bViejo.Length)) : r.bw.Write(bViejo)
                           End Sub))
    End Sub

    Public Sub ErrorSql(numError As Integer, numClase As Byte, strMensaje As String, Optional numEstado As Byte = 1, Optional bInfo As Boolean = False)
        Token(If(bInfo, &HAB, &HAA), Cuerpo(Sub(r)
                                               r.bw.Write(numError) : r.bw.Write(numEstado) : r.bw.Write(numClase)
                                               ' The server name is always "localhost", the
                                               ' procedure name empty and the line number 1,
                                               ' whereas SQL Server reports its own instance name,
                                               ' the procedure and the line where the message
                                               ' arose.
                                               r.UsVarchar(strMensaje) : r.BVarchar("localhost") : r.BVarchar("") : r.bw.Write(1)
                                           End Sub))
    End Sub

    Public Sub LoginAck()
        Token(&HAD, Cuerpo(Sub(r)
                               ' These version bytes are fixed whatever version the client asked
                               ' for in its login7, while SQL Server answers with a TDS version
                               ' chosen from the client's request.
                               r.bw.Write(CByte(1)) : r.bw.Write(New Byte() {&H74, 0, 0, 4})
                               r.BVarchar("Microsoft SQL Server") : r.bw.Write(New Byte() {15, 0, 7, &HD0})
                           End Sub))
    End Sub

    Public Sub Done(numTok As Byte, numEstado As Integer, numCmd As Integer, numFilas As Long)
        bw.Write(numTok) : bw.Write(CUShort(numEstado)) : bw.Write(CUShort(numCmd)) : bw.Write(numFilas)
    End Sub

    Public Sub ReturnStatus(n As Integer)
        bw.Write(CByte(&H79)) : bw.Write(n)
    End Sub

    ' RETURNVALUE of an output parameter of type uniqueidentifier.
    Public Sub ValorGuid(numOrdinal As UShort, strNombre As String, g As Guid)
        bw.Write(CByte(&HAC)) : bw.Write(numOrdinal) : BVarchar(strNombre) : bw.Write(CByte(1))
        bw.Write(0) : bw.Write(CUShort(1)) : bw.Write(CByte(&H24)) : bw.Write(CByte(16))
        bw.Write(CByte(16)) : bw.Write(g.ToByteArray())
    End Sub

    ' COLMETADATA; with lTablas (SET NO_BROWSETABLE ON) also TABNAME and COLINFO for the key columns.
    Public Sub ColMetadata(cols As List(Of Columna), lTablas As List(Of String))
        bw.Write(CByte(&H81)) : bw.Write(CUShort(cols.Count))
        For Each c In cols
            bw.Write(0) : bw.Write(CUShort(If(c.bNulo, 1, 0) Or If(c.bIdentidad, &H10, 8)))   ' usertype, flags
            Select Case c.strTipo
                Case "tinyint", "smallint", "int", "bigint" : bw.Write(CByte(&H26)) : bw.Write(CByte(Tamaño(c.strTipo)))
                Case "bit" : bw.Write(CByte(&H68)) : bw.Write(CByte(1))
                Case "real", "float" : bw.Write(CByte(&H6D)) : bw.Write(CByte(Tamaño(c.strTipo)))
                Case "money" : bw.Write(CByte(&H6E)) : bw.Write(CByte(8))
                Case "datetime" : bw.Write(CByte(&H6F)) : bw.Write(CByte(8))
                ' The length is always 17 whatever the precision, and Fila writes 17 bytes to
                ' match; SQL Server sends 5, 9, 13 or 17 according to the column's precision.
                Case "decimal" : bw.Write(CByte(&H6A)) : bw.Write(CByte(17)) : bw.Write(c.numPrecision) : bw.Write(c.numEscala)
                Case "nvarchar" : bw.Write(CByte(&HE7)) : bw.Write(CUShort(c.numLong * 2)) : bw.Write(bCollation)
                ' An ntext column is described as nvarchar(max), and Fila sends its values as PLP
                ' chunks, whereas SQL Server sends ntext columns with the NTEXT type, a text
                ' pointer and a table name.
                Case "ntext" : bw.Write(CByte(&HE7)) : bw.Write(UShort.MaxValue) : bw.Write(bCollation)
                Case "uniqueidentifier" : bw.Write(CByte(&H24)) : bw.Write(CByte(16))
                Case "xml" : bw.Write(CByte(&HF1)) : bw.Write(CByte(0))
                ' Every type not listed above, varbinary included, is described as varbinary(max)
                ' with no declared length; SQL Server sends the column's real type and length.
                Case Else : bw.Write(CByte(&HA5)) : bw.Write(UShort.MaxValue)
            End Select
            BVarchar(c.strNombre)
        Next
        If lTablas.Count = 0 Then Return
        Token(&HA4, Cuerpo(Sub(r)
                               For Each t In lTablas : r.bw.Write(CByte(1)) : r.UsVarchar(t) : Next
                           End Sub))
        Token(&HA5, Cuerpo(Sub(r)
                               For i = 0 To cols.Count - 1
                                   Dim c = cols(i), bOtro = c.numTabla > 0 AndAlso c.strBase <> c.strNombre
                                   r.bw.Write(CByte(i + 1)) : r.bw.Write(CByte(c.numTabla))
                                   r.bw.Write(CByte(If(c.numTabla = 0, 4, 0) Or If(c.bClave, 8, 0) Or If(bOtro, &H20, 0)))
                                   If bOtro Then r.BVarchar(c.strBase)
                               Next
                           End Sub))
    End Sub

    Private Shared Function Tamaño(strTipo As String) As Integer
        Select Case strTipo
            Case "tinyint" : Return 1
            Case "smallint" : Return 2
            Case "int", "real" : Return 4
            Case Else : Return 8
        End Select
    End Function

    Public Sub Fila(cols As List(Of Columna), valores As Object())
        bw.Write(CByte(&HD1))
        For i = 0 To cols.Count - 1
            Dim c = cols(i), v = valores(i)
            Dim bNulo = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case c.strTipo
                Case "nvarchar"
                    If bNulo Then bw.Write(UShort.MaxValue) Else Dim b = Encoding.Unicode.GetBytes(CStr(v)) : bw.Write(CUShort(b.Length)) : bw.Write(b)
                Case "ntext", "varbinary", "xml"
                    If bNulo Then
                        bw.Write(ULong.MaxValue)
                    Else
                        Dim b = If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                        bw.Write(CULng(b.Length))
                        If b.Length > 0 Then bw.Write(b.Length) : bw.Write(b)
                        bw.Write(0)
                    End If
                Case Else
                    If bNulo Then bw.Write(CByte(0)) : Continue For
                    Select Case c.strTipo
                        Case "tinyint" : bw.Write(CByte(1)) : bw.Write(CByte(v))
                        Case "smallint" : bw.Write(CByte(2)) : bw.Write(CShort(v))
                        Case "int" : bw.Write(CByte(4)) : bw.Write(CInt(v))
                        Case "bigint" : bw.Write(CByte(8)) : bw.Write(CLng(v))
                        Case "bit" : bw.Write(CByte(1)) : bw.Write(CByte(If(CBool(v), 1, 0)))
                        Case "uniqueidentifier" : bw.Write(CByte(16)) : bw.Write(CType(v, Guid).ToByteArray())
                        Case "real" : bw.Write(CByte(4)) : bw.Write(CSng(v))
                        Case "float" : bw.Write(CByte(8)) : bw.Write(CDbl(v))
                        Case "money"
                            Dim n = CLng(Math.Round(CDec(v) * 10000D))
                            bw.Write(CByte(8)) : bw.Write(CInt(n >> 32)) : bw.Write(CUInt(n And &HFFFFFFFFL))
                        Case "datetime"
                            Dim f = CDate(v), d = (f.Date - fecBase).Days
                            bw.Write(CByte(8)) : bw.Write(d) : bw.Write(CInt(Math.Round((f - f.Date).TotalMilliseconds * 0.3)))
                        Case "decimal"
                            Dim n = Math.Round(CDec(v), c.numEscala)
                            Dim m = BigInteger.Abs(New BigInteger(n * CDec(Math.Pow(10, c.numEscala))))
                            Dim b = m.ToByteArray()
                            bw.Write(CByte(17)) : bw.Write(CByte(If(n < 0, 0, 1)))
                            Dim b16(15) As Byte : Array.Copy(b, b16, Math.Min(16, b.Length)) : bw.Write(b16)
                    End Select
            End Select
        Next
    End Sub

    ' Reads the value of one RPC parameter: TYPE_INFO then the value.
    Public Shared Function LeerValor(br As BinaryReader) As Object
        Dim numTipo = br.ReadByte()
        Select Case numTipo
            Case &H30 : Return CInt(br.ReadByte())
            Case &H34 : Return CInt(br.ReadInt16())
            Case &H38 : Return br.ReadInt32()
            Case &H7F : Return br.ReadInt64()
            Case &H32 : Return br.ReadByte() <> 0
            Case &H3B : Return CDbl(br.ReadSingle())
            Case &H3E : Return br.ReadDouble()
            Case &H3D : Return Fecha8(br)
            Case &H3A : Return Fecha4(br)
            Case &H3C : Return Dinero8(br)
            Case &H7A : Return br.ReadInt32() / 10000D
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24    ' INTN BITN FLTN DATETIMN MONEYN GUID
                br.ReadByte()
                Dim n = br.ReadByte()
                If n = 0 Then Return DBNull.Value
                Select Case numTipo
                    Case &H68 : Return br.ReadByte() <> 0
                    Case &H6D : Return If(n = 4, CDbl(br.ReadSingle()), br.ReadDouble())
                    Case &H6F : Return If(n = 4, Fecha4(br), Fecha8(br))
                    Case &H6E : Return If(n = 4, br.ReadInt32() / 10000D, Dinero8(br))
                    Case &H24 : Return New Guid(br.ReadBytes(16)).ToString()
                    Case Else : Return If(n = 1, CInt(br.ReadByte()), If(n = 2, CInt(br.ReadInt16()), If(n = 4, CObj(br.ReadInt32()), br.ReadInt64())))
                End Select
            Case &H6A, &H6C                            ' DECIMALN NUMERICN
                br.ReadByte() : br.ReadByte()
                Dim numEscala = br.ReadByte(), n = br.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim bPos = br.ReadByte() = 1, b = br.ReadBytes(n - 1)
                Dim m = New BigInteger(b.Concat({CByte(0)}).ToArray())
                Dim d = CDec(m) / CDec(BigInteger.Pow(10, numEscala))
                Return If(bPos, d, -d)
            Case &H28                                  ' date
                If br.ReadByte() = 0 Then Return DBNull.Value
                Return Dia3(br)
            Case &H29, &H2A, &H2B                      ' time datetime2 datetimeoffset
                br.ReadByte()
                Dim n = br.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim bHora = br.ReadBytes(If(numTipo = &H2B, n - 5, If(numTipo = &H2A, n - 3, n)))
                Dim numTicks As Long = 0
                For i = bHora.Length - 1 To 0 Step -1 : numTicks = numTicks * 256 + bHora(i) : Next
                numTicks *= CLng(Math.Pow(10, 7 - Escala(bHora.Length)))
                If numTipo = &H29 Then Return New DateTime(numTicks)
                Dim f = Dia3(br).AddTicks(numTicks)
                ' The offset minutes are added to the time and then dropped, so the caller gets
                ' local time with no offset; SQL Server keeps the offset as part of the value.
                If numTipo = &H2B Then f = f.AddMinutes(br.ReadInt16())
                Return f
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD    ' nvarchar varchar nchar char varbinary binary
                Dim numMax = br.ReadUInt16()
                Dim bTexto = numTipo <> &HA5 AndAlso numTipo <> &HAD
                If bTexto Then br.ReadBytes(5)
                Dim b As Byte()
                If numMax = UShort.MaxValue Then
                    b = LeerPlp(br)
                Else
                    Dim n = br.ReadUInt16()
                    b = If(n = UShort.MaxValue, Nothing, br.ReadBytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If Not bTexto Then Return b
                ' varchar and char bytes are always decoded as Latin1 and their five collation
                ' bytes are skipped, while SQL Server uses the code page that the collation names.
                Return If(numTipo = &HE7 OrElse numTipo = &HEF, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b))
            Case &H63, &H23, &H22                      ' ntext text image
                br.ReadInt32()
                If numTipo <> &H22 Then br.ReadBytes(5)
                Dim n = br.ReadInt32()
                If n = -1 Then Return DBNull.Value
                Dim b = br.ReadBytes(n)
                Return If(numTipo = &H63, Encoding.Unicode.GetString(b), If(numTipo = &H23, Encoding.Latin1.GetString(b), CObj(b)))
        End Select
        Throw New InvalidDataException("Tipo TDS no admitido: " & numTipo)
    End Function

    Private Shared Function Escala(numBytes As Integer) As Integer
        Return If(numBytes = 3, 2, If(numBytes = 4, 4, 7))
    End Function

    Private Shared Function LeerPlp(br As BinaryReader) As Byte()
        Dim numTotal = br.ReadUInt64()
        If numTotal = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = br.ReadInt32()
            If n = 0 Then Exit Do
            ms.Write(br.ReadBytes(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function Fecha8(br As BinaryReader) As DateTime
        Dim d = br.ReadInt32(), t = br.ReadUInt32()
        Return fecBase.AddDays(d).AddMilliseconds(Math.Round(t / 0.3))
    End Function

    Private Shared Function Fecha4(br As BinaryReader) As DateTime
        Dim d = br.ReadUInt16(), m = br.ReadUInt16()
        Return fecBase.AddDays(d).AddMinutes(m)
    End Function

    Private Shared Function Dia3(br As BinaryReader) As DateTime
        Dim b = br.ReadBytes(3)
        Return DateTime.MinValue.AddDays(b(0) + b(1) * 256 + b(2) * 65536)
    End Function

    Private Shared Function Dinero8(br As BinaryReader) As Decimal
        Dim h = br.ReadInt32(), l = br.ReadUInt32()
        Return ((CLng(h) << 32) Or l) / 10000D
    End Function
End Class
