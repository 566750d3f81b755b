' Records the year's gross-margin figures from PreClientes into EstrategiaComercial_Anual for a
' given type, one column per month plus a yearly total. ObjetivoMargenBruto takes its year from
' the control's sAñoElegido and does all database work through objFunciones: LlenarDataTable runs
' the SELECTs and ExecuteSql runs the final write. It first checks that the year has any confirmed
' or finished pre-clients, then looks for an existing row keyed by year and type. If one exists it
' UPDATEs that row; otherwise it INSERTs a new one. Either way the statement text is built from
' the same two aggregate queries.
Imports DevExpress.XtraEditors

Partial Public Class ctlEstrategiaComercial
    Inherits XtraUserControl

    ''' <summary>
    ''' sTipo is the second half of the row key after the year. The method returns nothing and
    ''' writes at most one row; if the year has no qualifying PreClientes rows, it does nothing.
    ''' </summary>
    Private Sub ObjetivoMargenBruto(ByVal sTipo As String)

        Dim sSql As String
        Dim sCampos As String = ""
        Dim sValores As String
        Dim rdoRegistros As DataTable
        Dim rdoRegistro As DataRow
        Dim rdoRegistros2 As DataTable
        Dim rdoRegistro2 As DataRow
        Dim coma As String = ""

        ' AND binds tighter than OR, so the filter reads as (year AND Confirmado) OR (year AND
        ' Finalizado): only those two states count, both limited to the chosen year. DATEPART(mm)
        ' yields 1 to 12, so there is at most one row per month.
        sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total" &
                " FROM PreClientes" &
                " WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ")" &
                " AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ") AND strEstado='Finalizado'" &
                " GROUP BY DATEPART(mm, fecFechaConfirmado)"
        rdoRegistros = objFunciones.LlenarDataTable(sSql)
        ' This first monthly query only decides whether to write anything; its rows are read again
        ' by the queries in each branch below.
        If rdoRegistros.Rows.Count > 0 Then

            rdoRegistro = rdoRegistros.Rows(0)

            ' Doubling single quotes keeps sTipo a single SQL string literal, e.g. O'Neil becomes
            ' 'O''Neil'. Every later WHERE and VALUES that uses sTipo escapes it the same way, so
            ' the lookup, update and insert agree on the key.
            sSql = "SELECT numAño FROM EstrategiaComercial_Anual" &
                    " WHERE numAño=" & CStr(sAñoElegido) &
                    " AND strTipo='" & Replace(sTipo, "'", "''") & "'"
            rdoRegistros2 = objFunciones.LlenarDataTable(sSql)
            ' A match means a row already exists for this year and type, so its columns are
            ' overwritten; otherwise the Else branch inserts one.
            If rdoRegistros2.Rows.Count > 0 Then

                rdoRegistro2 = rdoRegistros2.Rows(0)

                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total" &
                        " FROM PreClientes" &
                        " WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ")" &
                        " AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ") AND strEstado='Finalizado'" &
                        " GROUP BY DATEPART(mm, fecFechaConfirmado)"
                rdoRegistros = objFunciones.LlenarDataTable(sSql)
                If rdoRegistros.Rows.Count > 0 Then

                    rdoRegistro = rdoRegistros.Rows(0)

                    For Each rdoRegistro In rdoRegistros.Rows
                        ' The month number chooses the target column, e.g. a row with Mes=3 and
                        ' Total=1500 appends "numMar=" followed by 1500 as formatted by
                        ' PuntosXComas. Months with no sales produce no row, so their columns are
                        ' left out of the SET and keep their stored values.
                        Select Case Int(rdoRegistro("Mes"))
                            Case 1
                                ' coma starts empty so the first assignment has no leading
                                ' separator; after that, every later one is prefixed with a comma.
                                ' The formatted value is pasted straight into the SQL text, so
                                ' PuntosXComas must return something the database reads as a
                                ' number.
                                sCampos &= coma & "numEne=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 2
                                sCampos &= coma & "numFeb=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 3
                                sCampos &= coma & "numMar=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 4
                                sCampos &= coma & "numAbr=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 5
                                sCampos &= coma & "numMay=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 6
                                sCampos &= coma & "numJun=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 7
                                sCampos &= coma & "numJul=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 8
                                sCampos &= coma & "numAgo=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 9
                                sCampos &= coma & "numSep=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 10
                                sCampos &= coma & "numOct=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 11
                                sCampos &= coma & "numNov=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                            Case 12
                                sCampos &= coma & "numDic=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                                coma = ","
                        End Select
                    Next

                End If

                ' The year is fixed by the WHERE, so grouping by year gives at most one row, whose
                ' Total is the sum of all the monthly totals above. The column aliased Mes holds
                ' the year here, but only Total is read.
                sSql = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total" &
                        " FROM PreClientes" &
                        " WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ")" &
                        " AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ") AND strEstado='Finalizado'" &
                        " GROUP BY DATEPART(yyyy, fecFechaConfirmado)"
                rdoRegistros = objFunciones.LlenarDataTable(sSql)
                If rdoRegistros.Rows.Count > 0 Then

                    rdoRegistro = rdoRegistros.Rows(0)

                    ' Using coma here rather than a literal comma keeps the SET list valid even
                    ' when no month was appended before it.
                    sCampos &= coma & "numTotalObjetivo=" & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                End If

                ' sCampos already holds the comma-joined assignments, so it is placed directly
                ' after SET; the WHERE uses the same year and escaped type as the existence check.
                sSql = "UPDATE EstrategiaComercial_Anual" &
                    " SET " & sCampos &
                    " WHERE numAño=" & CStr(sAñoElegido) &
                    " AND strTipo='" & Replace(sTipo, "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            Else

                ' For the insert, sCampos becomes a column list and sValores the matching value
                ' list; every append below adds to both in the same order, so the Nth column pairs
                ' with the Nth value.
                sCampos = "numID"
                ' The new row's key comes from objFunciones.Contador for this table and is written
                ' explicitly as numID.
                Dim numID As Long = CLng(objFunciones.Contador("EstrategiaComercial_Anual", "A"))
                sValores = CStr(numID)
                sCampos &= ",numAño"
                sValores &= "," & CStr(sAñoElegido)
                sCampos &= ",strTipo"
                sValores &= ",'" & Replace(sTipo, "'", "''") & "'"

                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total" &
                        " FROM PreClientes" &
                        " WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ")" &
                        " AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ") AND strEstado='Finalizado'" &
                        " GROUP BY DATEPART(mm, fecFechaConfirmado)"
                rdoRegistros = objFunciones.LlenarDataTable(sSql)
                If rdoRegistros.Rows.Count > 0 Then

                    rdoRegistro = rdoRegistros.Rows(0)

                    For Each rdoRegistro In rdoRegistros.Rows
                        ' Same month-to-column mapping as the update branch, but names and values
                        ' go into separate lists. A month with no sales adds neither, so that
                        ' column is missing from the INSERT and gets whatever the table supplies
                        ' when no value is given.
                        Select Case Int(rdoRegistro("Mes"))
                            Case 1
                                sCampos &= ",numEne"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 2
                                sCampos &= ",numFeb"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 3
                                sCampos &= ",numMar"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 4
                                sCampos &= ",numAbr"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 5
                                sCampos &= ",numMay"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 6
                                sCampos &= ",numJun"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 7
                                sCampos &= ",numJul"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 8
                                sCampos &= ",numAgo"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 9
                                sCampos &= ",numSep"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 10
                                sCampos &= ",numOct"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 11
                                sCampos &= ",numNov"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                            Case 12
                                sCampos &= ",numDic"
                                sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                        End Select
                    Next

                End If

                ' Repeats the yearly-total query so the new row also gets numTotalObjetivo; if it
                ' returns nothing, that column is simply not listed.
                sSql = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total" &
                        " FROM PreClientes" &
                        " WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ")" &
                        " AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & CStr(sAñoElegido) & ") AND strEstado='Finalizado'" &
                        " GROUP BY DATEPART(yyyy, fecFechaConfirmado)"
                rdoRegistros = objFunciones.LlenarDataTable(sSql)
                If rdoRegistros.Rows.Count > 0 Then

                    rdoRegistro = rdoRegistros.Rows(0)

                    sCampos &= ",numTotalObjetivo"
                    sValores &= "," & objFunciones.PuntosXComas(CSng(rdoRegistro("Total")), False)
                End If

                ' The INSERT assumes sCampos and sValores have the same number of entries, which
                ' holds because each branch above always appends one name and one value together.
                sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
            End If
        End If

    End Sub

End Class
