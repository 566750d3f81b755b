' Writes a year's confirmed sales into a per-year, per-type row of EstrategiaComercial_Anual,
' month by month plus a yearly total. Ventas first checks PreClientes for any sales in the chosen
' year, then looks for an existing row matching that year and sTipo. If one exists, it builds a
' SET list and issues an UPDATE; otherwise it gets a new ID from objFunciones.Contador and issues
' an INSERT. Both paths run the same two aggregate queries, one grouped by month and one by year,
' and pass each total through objFunciones.PuntosXComas before splicing it into the SQL text. The
' year comes from the class field sAñoElegido, which must be set before the call.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' sTipo selects which strategy row is written; it is quoted with single quotes doubled, so a
    ''' type containing an apostrophe still forms a valid literal.
    ''' </summary>
    Private Sub Ventas(ByVal sTipo As String)
        Dim sSql As String
        Dim dtTabla, dtTabla2 As DataTable
        Dim drDR, drDR2 As DataRow
        Dim iContador As Long
        Dim sCampos As String = ""
        Dim sValores As String
        ' sSeparador starts as Nothing, which the & operator treats as an empty string, so the
        ' first SET assignment gets no leading comma; after any month is appended it becomes a
        ' comma.
        Dim sSeparador As String

        ' AND binds tighter than OR, so this selects rows of the chosen year whose state is either
        ' Confirmado or Finalizado; sAñoElegido is spliced in unquoted and must therefore hold a
        ' bare numeric year.
        sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes " &
                "WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' " &
                "OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' " &
                "GROUP BY DATEPART(mm, fecFechaConfirmado)"
        dtTabla = objFunciones.LlenarDataTable(sSql)
        ' When the year has no qualifying sales, nothing is written at all, so an existing row
        ' keeps its old figures and no new row is created.
        If dtTabla.Rows.Count > 0 Then
            drDR = dtTabla.Rows(0)
            ' This existence check decides between UPDATE and INSERT: any row matching both the
            ' year and the type sends the method down the update path.
            sSql = "SELECT numAño " &
                    "FROM EstrategiaComercial_Anual " &
                    "WHERE numAño=" & sAñoElegido & " " &
                    "AND strTipo='" & Replace(sTipo, "'", "''") & "'"
            dtTabla2 = objFunciones.LlenarDataTable(sSql)
            If dtTabla2.Rows.Count > 0 Then
                drDR2 = dtTabla2.Rows(0)
                ' One row comes back per month that has sales; months with none are absent rather
                ' than zero.
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes " &
                    "WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' " &
                    "OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' " &
                    "GROUP BY DATEPART(mm, fecFechaConfirmado)"
                dtTabla = objFunciones.LlenarDataTable(sSql)
                If dtTabla.Rows.Count > 0 Then
                    drDR = dtTabla.Rows(0)
                    For Each drDR In dtTabla.Rows
                        ' DATEPART(mm) yields 1 to 12, and each case maps to one month column,
                        ' numEne for 1 through numDic for 12.
                        Select Case Int(drDR("Mes"))
                            Case 1
                                ' Example: rows for months 1 and 3 give sCampos
                                ' "numEne=a,numMar=b", where a and b are the converted totals.
                                ' Missing months are left out of the SET list, so the UPDATE
                                ' leaves their stored values unchanged.
                                sCampos &= sSeparador & "numEne=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 2
                                sCampos &= sSeparador & "numFeb=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 3
                                sCampos &= sSeparador & "numMar=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 4
                                sCampos &= sSeparador & "numAbr=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 5
                                sCampos &= sSeparador & "numMay=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 6
                                sCampos &= sSeparador & "numJun=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 7
                                sCampos &= sSeparador & "numJul=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 8
                                sCampos &= sSeparador & "numAgo=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 9
                                sCampos &= sSeparador & "numSep=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 10
                                sCampos &= sSeparador & "numOct=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 11
                                sCampos &= sSeparador & "numNov=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                            Case 12
                                sCampos &= sSeparador & "numDic=" & objFunciones.PuntosXComas(drDR("Total"), False)
                                sSeparador = ","
                        End Select
                    Next
                End If

                ' Grouping by year gives a single row holding the whole year's sum; the column is
                ' still aliased Mes, but only Total is read.
                sSql = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes " &
                    "WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' " &
                    "OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' " &
                    "GROUP BY DATEPART(yyyy, fecFechaConfirmado)"
                dtTabla = objFunciones.LlenarDataTable(sSql)
                If dtTabla.Rows.Count > 0 Then
                    drDR = dtTabla.Rows(0)
                    ' The yearly sum is stored as numTotalObjetivo and appended after the month
                    ' fields, so with months 1 and 3 the list ends
                    ' "...,numMar=b,numTotalObjetivo=t".
                    sCampos &= sSeparador & "numTotalObjetivo=" & objFunciones.PuntosXComas(drDR("Total"), False)
                End If

                ' Both numAño and strTipo restrict the update, so rows for other types of the same
                ' year are not touched.
                sSql = "UPDATE EstrategiaComercial_Anual " &
                        "SET " & sCampos & " " &
                        "WHERE numAño=" & sAñoElegido & " " &
                        "AND strTipo='" & Replace(sTipo, "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            Else
                ' The INSERT builds column and value lists in parallel; every append to sCampos
                ' must be matched by one to sValores, in the same order, or the statement will
                ' have mismatched counts.
                sCampos = "numID"
                ' Contador supplies the numID for the new row, given the table name and the "A"
                ' argument.
                iContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
                sValores = iContador
                sCampos &= ",numAño"
                sValores &= "," & sAñoElegido
                sCampos &= ",strTipo"
                sValores &= ",'" & Replace(sTipo, "'", "''") & "'"


                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes " &
                        "WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' " &
                        "OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' " &
                        "GROUP BY DATEPART(mm, fecFechaConfirmado)"
                dtTabla = objFunciones.LlenarDataTable(sSql)
                If dtTabla.Rows.Count > 0 Then
                    drDR = dtTabla.Rows(0)
                    For Each drDR In dtTabla.Rows
                        ' Unlike the update path, each month adds its column name and its value
                        ' separately; a month with no sales is omitted from both lists, so that
                        ' column receives its default, or NULL if it has none.
                        Select Case Int(drDR("Mes"))
                            Case 1
                                sCampos &= ",numEne"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 2
                                sCampos &= ",numFeb"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 3
                                sCampos &= ",numMar"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 4
                                sCampos &= ",numAbr"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 5
                                sCampos &= ",numMay"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 6
                                sCampos &= ",numJun"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 7
                                sCampos &= ",numJul"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 8
                                sCampos &= ",numAgo"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 9
                                sCampos &= ",numSep"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 10
                                sCampos &= ",numOct"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 11
                                sCampos &= ",numNov"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                            Case 12
                                sCampos &= ",numDic"
                                sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                        End Select
                    Next
                End If

                ' This is the same yearly aggregate as in the update path; its total is appended
                ' last as numTotalObjetivo.
                sSql = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes " &
                        "WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' " &
                        "OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' " &
                        "GROUP BY DATEPART(yyyy, fecFechaConfirmado)"
                dtTabla = objFunciones.LlenarDataTable(sSql)
                If dtTabla.Rows.Count > 0 Then
                    drDR = dtTabla.Rows(0)
                    sCampos &= ",numTotalObjetivo"
                    sValores &= "," & objFunciones.PuntosXComas(drDR("Total"), False)
                End If

                ' Example: months 1 and 3 plus the total give columns
                ' (numID,numAño,strTipo,numEne,numMar,numTotalObjetivo) with six matching values.
                sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
            End If
        End If
    End Sub
End Class
