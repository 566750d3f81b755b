' Writes the first table of a DataSet out as a dBASE IV file through the Jet OLE DB provider, as
' part of the partial form class frmTraspasoAsientos. DataSetIntoDBF deletes any earlier file of
' that name and builds a CREATE TABLE statement from each column's CLR type, or from a width
' chosen by column name for strings. It then runs that statement and one INSERT per row over a
' single open connection and one reused command. Two parallel lists carry each column's name and
' chosen SQL type from the schema pass to the row pass, which formats every value by that type.
' ReplaceEscape doubles single quotes in the values that are placed inside quoted literals.
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public Class frmTraspasoAsientos
    Inherits XtraForm

    ''' <summary>
    ''' Path is joined to fileName with no separator added, so it must already end in one, for
    ''' example "C:\out\" with "XDIARIO" gives "C:\out\XDIARIO.dbf". Only Tables(0) is read; any
    ''' other tables in the DataSet are ignored.
    ''' </summary>
    Public Shared Sub DataSetIntoDBF(Path As String, fileName As String, dataSet As DataSet)
        Dim strNombres As New ArrayList()
        Dim arNombres As New ArrayList()
        ' Removing the old file first means the CREATE TABLE below starts from no existing table,
        ' so every call replaces the file rather than adding rows to it.
        If File.Exists(Path & fileName & ".dbf") Then
            File.Delete(Path & fileName & ".dbf")
        End If

        Dim strCrear As String = "create table " & fileName & " ("
        ' The column order here fixes both the field order of the new table and the order of the
        ' values in each INSERT, since those statements list no field names.
        For Each col As DataColumn In dataSet.Tables(0).Columns
            Dim fldName As String = col.ColumnName
            Dim fldType As String = col.DataType.ToString()
            ' The switch compares the CLR type's full name, and for strings a second switch
            ' compares the exact column name, so "sDOCUMENTO" and "DOCUMENTO" are separate cases
            ' that happen to get the same width.
            Select Case fldType
                Case "System.String"
                    Select Case col.ColumnName
                        Case "SUBCTA"
                            fldType = "varchar(12)"
                        Case "CONTRA"
                            fldType = "varchar(12)"
                        Case "CONCEPTO"
                            fldType = "varchar(254)"
                        Case "DOCUMENTO"
                            fldType = "varchar(100)"
                        Case "DEPARTA"
                            fldType = "varchar(3)"
                        Case "CLAVE"
                            fldType = "varchar(6)"
                        Case "SEGACTIV"
                            fldType = "varchar(6)"
                        Case "ESTADO"
                            fldType = "varchar(1)"
                        Case "AUXILIAR"
                            fldType = "varchar(1)"
                        Case "SERIE"
                            fldType = "varchar(1)"
                        Case "MONEDAUSO"
                            fldType = "varchar(1)"
                        Case "SERIE_RT"
                            fldType = "varchar(1)"
                        Case "NIC"
                            fldType = "varchar(1)"
                        Case "SUCURSAL"
                            fldType = "varchar(4)"
                        Case "CODDIVISA"
                            fldType = "varchar(5)"
                        Case "NUMEROINV"
                            fldType = "varchar(10)"
                        Case "SEGGEOGR"
                            fldType = "varchar(6)"
                        Case "DEPARTA5"
                            fldType = "varchar(5)"
                        Case "CCODMUN"
                            fldType = "varchar(5)"
                        Case "FACTURA10"
                            fldType = " varchar(10)"
                        Case "RAZONSOC"
                            fldType = "varchar(100)"
                        Case "TITULOL"
                            fldType = "varchar(100)"
                        Case "sDOCUMENTO"
                            fldType = "varchar(100)"
                        Case "APELLIDO1"
                            fldType = "varchar(50)"
                        Case "EMAIL"
                            fldType = "varchar(50)"
                        Case "APELLIDO2"
                            fldType = "varchar(50)"
                        Case "TIPOOPE"
                            fldType = "varchar(1)"
                        Case "MEDIOCRIT"
                            fldType = "varchar(1)"
                        Case "NUMACUINI"
                            fldType = "varchar(40)"
                        Case "REP14NOM"
                            fldType = "varchar(40)"
                        Case "NUMACUFIN"
                            fldType = "varchar(40)"
                        Case "TERNIF"
                            fldType = "varchar(15)"
                        Case "NIF"
                            fldType = "varchar(15)"
                        Case "TERNOM"
                            fldType = "varchar(40)"
                        Case "TERNIF14"
                            fldType = "varchar(9)"
                        Case "PROYE"
                            fldType = "varchar(9)"
                        Case "REP14NIF"
                            fldType = "varchar(9)"
                        Case "TBIENCOD"
                            fldType = "varchar(10)"
                        Case "CLIENTE"
                            fldType = "varchar(12)"
                        Case "SUBEQUIV"
                            fldType = "varchar(12)"
                        Case "SUBCIERRE"
                            fldType = "varchar(12)"
                        Case "SEGMENTO"
                            fldType = "varchar(12)"
                        Case "CSUBIVAAS"
                            fldType = "varchar(12)"
                        Case "SUBCTACON"
                            fldType = "varchar(12)"
                        Case "SUBCTAVAR"
                            fldType = "varchar(12)"
                        Case "SCTABANCO"
                            fldType = "varchar(12)"
                        Case "FACTURAEX"
                            fldType = "varchar(40)"
                        Case "TIPOFAC"
                            fldType = "varchar(1)"
                        Case "TIPOIVA"
                            fldType = "varchar(1)"
                        Case "GUID"
                            fldType = "varchar(40)"
                        Case "DOCUMENT15"
                            fldType = "varchar(15)"
                        Case "FAX01"
                            fldType = "varchar(15)"
                        Case "CLIENTESUP"
                            fldType = "varchar(12)"
                        Case "DOCSUP"
                            fldType = "varchar(40)"
                        Case "CLIENTEPRO"
                            fldType = "varchar(12)"
                        Case "COD"
                            fldType = "varchar(12)"
                        Case "DOCPRO"
                            fldType = "varchar(40)"
                        Case "CREFCATAST"
                            fldType = "varchar(25)"
                        Case "CODPOSTAL"
                            fldType = "varchar(25)"
                        Case "IDFACTURA"
                            fldType = "varchar(32)"
                        Case "DEVOIVAID"
                            fldType = "varchar(50)"
                        Case "CUENTACRIT"
                            fldType = "varchar(34)"
                        Case "GUIDSPAY"
                            fldType = "varchar(40)"
                        Case "CUENTA140"
                            fldType = "varchar(11)"
                        Case "IDRECARGO"
                            fldType = "varchar(40)"
                        Case "NACUINISII"
                            fldType = "varchar(40)"
                        Case "NACUFINSII"
                            fldType = "varchar(40)"
                        Case "TITULO"
                            fldType = "varchar(150)"
                        Case "DOMICILIO"
                            fldType = "varchar(150)"
                        Case "TABLA"
                            fldType = "varchar(50)"
                        Case "CODPAIS"
                            fldType = "varchar(2)"
                        Case "sCLAVE"
                            fldType = "varchar(1)"
                        Case "POBLACION"
                            fldType = "varchar(100)"
                        Case "PROVINCIA"
                            fldType = "varchar(100)"
                        Case "strFormaPagoCobro"
                            fldType = "varchar(100)"
                    End Select
                ' Int16 and Byte widen to int, and Decimal and Single are stored as Double, so
                ' Decimal values become binary floating point in the file.
                Case "System.Boolean"
                    fldType = "logical"
                Case "System.Int32"
                    fldType = "int"
                Case "System.Int16"
                    fldType = "int"
                Case "System.Byte"
                    fldType = "int"
                Case "System.Double"
                    fldType = "Double"
                Case "System.DateTime"
                    fldType = "TimeStamp"
                Case "System.Decimal"
                    fldType = "Double"
                Case "System.Single"
                    fldType = "Double"
            End Select

            ' Square brackets let column names that are reserved words still work as field names;
            ' each entry ends in a comma that is trimmed after the loop.
            strCrear &= "[" & fldName & "] " & fldType & ","
            ' The two lists stay index-aligned: entry f of strNombres is the column name and entry
            ' f of arNombres is the SQL type text that later picks how its values are written.
            strNombres.Add(fldName)
            arNombres.Add(fldType)

        Next
        ' Drops the final comma and closes the list, so for columns A and B the text "create table
        ' T ([A] int,[B] Double," becomes "create table T ([A] int,[B] Double)". With no columns,
        ' the character removed is the opening parenthesis.
        strCrear = strCrear.Substring(0, strCrear.Length - 1) + ")"
        Using conn As New OleDbConnection()
            ' With the dBASE IV extended property, Data Source names a folder, and each table in
            ' it is a .dbf file, so the table named fileName maps to fileName.dbf in Path.
            conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Extended Properties='dBASE IV';Data Source=" & Path
            conn.Open()

            Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strCrear, conn)

            ' One command object serves the CREATE TABLE and then every INSERT; only its
            ' CommandText changes per row.
            Dim cmd As New System.Data.OleDb.OleDbCommand()
            With cmd
                .CommandType = CommandType.Text
                .CommandText = strCrear
                .Connection = conn
                .ExecuteNonQuery()
            End With

            ' Each row runs as its own statement with no transaction, so if one INSERT throws, the
            ' rows already inserted stay in the file and the Using block closes the connection.
            For Each dataRow As DataRow In dataSet.Tables(0).Rows
                Dim strInsertar As String = "insert into " & fileName & " values("
                For f = 0 To strNombres.Count - 1
                    Select Case arNombres(f)
                        ' DBNull.ToString gives an empty string, which becomes NULL. Any other
                        ' date is written as quoted text in the DateTime.ToString format of the
                        ' current culture.
                        Case "TimeStamp"
                            If dataRow(strNombres(f).ToString()).ToString() = "" Then
                                strInsertar &= "NULL,"
                            Else
                                strInsertar &= "'" & objFunciones.QuitarNulo(ReplaceEscape(dataRow(strNombres(f).ToString()).ToString())) & "',"
                            End If
                        Case "logical"
                            ' The text "True" or "False" adds -1 or 0, and anything else, such as a
                            ' DBNull, is written as NULL. dBASE logical true is written as -1.
                            If dataRow(strNombres(f).ToString()).ToString() = "False" Then
                                strInsertar &= "0,"
                            ElseIf dataRow(strNombres(f).ToString()).ToString() = "True" Then
                                strInsertar &= "-1,"
                            Else
                                strInsertar &= "NULL,"
                            End If
                        Case "Double", "int"
                            ' Every numeric value, whether int or Double, passes through CDbl and
                            ' keeps Double precision. A DBNull gives "" and is written as NULL.
                            If dataRow(strNombres(f).ToString()).ToString() = "" Then
                                strInsertar &= "NULL,"
                            Else
                                strInsertar &= objFunciones.PuntosXComas(CDbl(ReplaceEscape(dataRow(strNombres(f).ToString()).ToString())), True) & ","
                            End If
                        ' This branch takes the varchar types and any type text left unmapped by
                        ' the switches above, quoting the value after ReplaceEscape has doubled
                        ' its quotes.
                        Case Else
                            strInsertar &= "'" & objFunciones.QuitarNulo(ReplaceEscape(dataRow(strNombres(f).ToString()).ToString())) & "',"
                    End Select
                Next
                ' Trims the last comma and closes the value list, so "insert into T values(5,'x',"
                ' becomes "insert into T values(5,'x')".
                strInsertar = strInsertar.Substring(0, strInsertar.Length - 1) + ")"
                cmd.CommandText = strInsertar
                cmd.ExecuteNonQuery()

            Next
            ' The Using block would also dispose the connection; this call closes it at the normal
            ' end of the loop.
            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Builds a Jet dBASE IV connection string for a folder path, with the same provider and format
    ''' as the one DataSetIntoDBF sets inline.
    ''' </summary>
    Private Shared Function GetConnection(path As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & ";Extended Properties=dBASE IV;"
    End Function

    ''' <summary>
    ''' Doubling each single quote lets the text sit inside a SQL literal, for example it's becomes
    ''' it''s and then '...it''s...' in the statement. Calling it with Nothing throws, and the
    ''' callers above always pass the result of ToString.
    ''' </summary>
    Public Shared Function ReplaceEscape(ByVal str As String) As String
        str = str.Replace("'", "''")
        Return str
    End Function

    ''' <summary>
    ''' Clicking the button only hands off to Seleccionar, which holds the selection logic.
    ''' </summary>
    Private Sub btnSeleccionar_Click(sender As Object, e As System.EventArgs) Handles btnSeleccionar.Click
        Seleccionar()
    End Sub

End Class
