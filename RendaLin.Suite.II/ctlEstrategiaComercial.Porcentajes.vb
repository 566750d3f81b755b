' Keeps the yearly result rows in EstrategiaComercial_Anual in step with the invoicing objective
' and the invoicing achieved for the year in sAñoElegido. Porcentajes first makes sure the result
' rows for that year exist. It then reads the 'OBJETIVOS FACTURACIÓN' and 'FACTURACIÓN CONSEGUIDA'
' rows and derives three values for each month and for the yearly total: the percentage achieved,
' the amount still missing and the amount exceeded. Each derived set goes back with one UPDATE to
' its own row, matched by year and strTipo. CalcularPorcentaje supplies every percentage, and all
' SQL text built here is run through objFunciones.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Porcentajes"
    ''' <summary>
    ''' Recomputes the three invoicing result rows for the chosen year, reading its inputs only from
    ''' the database, so the objective and achieved rows must already be saved when it runs. If
    ''' either source row is absent it does nothing beyond creating missing rows, and existing
    ''' result rows keep their previous values.
    ''' </summary>
    Private Sub Porcentajes()
        Dim strSql As String
        Dim dtTablaAux As DataTable
        Dim drObj As DataRow
        Dim dtObjConse As DataTable
        Dim drConse As DataRow

        Rem Si los registros no existen se dan de alta
        strSql = "SELECT strTipo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR'"
        ' Only the 'QUE FALTAN CONSEGUIR' invoicing row is probed. If it exists, all six result
        ' rows are taken to exist and none is inserted, so a year that has this row but lacks
        ' another gets no repair here.
        dtTablaAux = objFunciones.LlenarDataTable(strSql)
        ' An empty result means the rows were never created for this year; the six inserts below
        ' set only numID, numAño and strTipo, leaving the month and total columns unset by this
        ' INSERT until the UPDATEs fill them.
        If dtTablaAux.Rows.Count = 0 Then
            Dim strCampos As String
            Dim strValores As String
            Dim numID As Long

            ' objFunciones.Contador is called again before each INSERT, so every row takes the
            ' value returned by its own call; sharing one value across the six inserts would give
            ' them the same numID.
            numID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValores = numID
            strCampos = "numID"

            ' sAñoElegido is concatenated without quotes, so it must hold a plain numeric year;
            ' the same text filters every SELECT and UPDATE in this method.
            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numAño"

            strCampos = strCampos & ",strTipo"
            strValores = strValores & ",'OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR'"
            strSql = "INSERT INTO EstrategiaComercial_Anual (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)

            numID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValores = numID
            strCampos = "numID"

            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numAño"

            strCampos = strCampos & ",strTipo"
            strValores = strValores & ",'OBJETIVOS FACTURACIÓN CONSEGUIDOS'"
            strSql = "INSERT INTO EstrategiaComercial_Anual (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)

            numID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValores = numID
            strCampos = "numID"

            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numAño"

            strCampos = strCampos & ",strTipo"
            strValores = strValores & ",'OBJETIVOS FACTURACIÓN SUPERADOS'"
            strSql = "INSERT INTO EstrategiaComercial_Anual (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)

            numID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValores = numID
            strCampos = "numID"

            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numAño"

            strCampos = strCampos & ",strTipo"
            ' The three MARGEN BRUTO rows are created in the same block as the invoicing ones, so
            ' the set of six exists together for the year.
            strValores = strValores & ",'OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
            strSql = "INSERT INTO EstrategiaComercial_Anual (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)

            numID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValores = numID
            strCampos = "numID"

            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numAño"

            strCampos = strCampos & ",strTipo"
            strValores = strValores & ",'OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
            strSql = "INSERT INTO EstrategiaComercial_Anual (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)

            numID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValores = numID
            strCampos = "numID"

            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numAño"

            strCampos = strCampos & ",strTipo"
            strValores = strValores & ",'OBJETIVOS MARGEN BRUTO SUPERADOS'"
            strSql = "INSERT INTO EstrategiaComercial_Anual (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)
        End If

        Rem Se porcentajean los registros
        strSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN'"
        ' The objective row supplies the divisor of every percentage and the base for the missing
        ' and exceeded amounts; drObj stays Nothing when the year has no such row.
        dtTablaAux = objFunciones.LlenarDataTable(strSql)
        drObj = Nothing
        If dtTablaAux.Rows.Count > 0 Then
            drObj = dtTablaAux.Rows(0)
        End If

        strSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='FACTURACIÓN CONSEGUIDA'"
        dtObjConse = objFunciones.LlenarDataTable(strSql)
        drConse = Nothing
        ' Without an achieved row there is nothing to compare, so the method stops here and leaves
        ' any result rows as they were.
        If dtObjConse.Rows.Count = 0 Then
            Exit Sub
        End If

        If dtObjConse.Rows.Count > 0 Then
            drConse = dtObjConse.Rows(0)
        End If

        ' A missing objective row also ends the method; since this test follows the achieved-row
        ' test, both rows are required before any result row is written.
        If drObj Is Nothing Then
            Exit Sub
        End If

        Rem Facturación
        Dim numEne As Single = CalcularPorcentaje(drObj.Item("numEne"), drConse.Item("numEne"))
        ' Each month pairs the same column from both rows, e.g. objective 1000 and achieved 250 in
        ' numEne give 25, while achieved 1200 gives 120; the Single percentages are not capped at
        ' 100.
        Dim numFeb As Single = CalcularPorcentaje(drObj.Item("numFeb"), drConse.Item("numFeb"))
        Dim numMar As Single = CalcularPorcentaje(drObj.Item("numMar"), drConse.Item("numMar"))
        Dim numAbr As Single = CalcularPorcentaje(drObj.Item("numAbr"), drConse.Item("numAbr"))
        Dim numMay As Single = CalcularPorcentaje(drObj.Item("numMay"), drConse.Item("numMay"))
        Dim numJun As Single = CalcularPorcentaje(drObj.Item("numJun"), drConse.Item("numJun"))
        Dim numJul As Single = CalcularPorcentaje(drObj.Item("numJul"), drConse.Item("numJul"))
        Dim numAgo As Single = CalcularPorcentaje(drObj.Item("numAgo"), drConse.Item("numAgo"))
        Dim numSep As Single = CalcularPorcentaje(drObj.Item("numSep"), drConse.Item("numSep"))
        Dim numOct As Single = CalcularPorcentaje(drObj.Item("numOct"), drConse.Item("numOct"))
        Dim numNov As Single = CalcularPorcentaje(drObj.Item("numNov"), drConse.Item("numNov"))
        Dim numDic As Single = CalcularPorcentaje(drObj.Item("numDic"), drConse.Item("numDic"))
        ' The total percentage comes from the stored numTotalObjetivo of both rows, like any
        ' month, not from the twelve monthly percentages.
        Dim numTotalObjetivo As Single = CalcularPorcentaje(drObj.Item("numTotalObjetivo"), drConse.Item("numTotalObjetivo"))

        ' The first UPDATE writes the percentages to the 'OBJETIVOS FACTURACIÓN CONSEGUIDOS' row;
        ' each value passes through objFunciones.PuntosXComas before it is placed in the SQL text.
        strSql = "UPDATE EstrategiaComercial_Anual SET" &
                " numEne=" & objFunciones.PuntosXComas(numEne, False) &
                ", numFeb=" & objFunciones.PuntosXComas(numFeb, False) &
                ", numMar=" & objFunciones.PuntosXComas(numMar, False) &
                ", numAbr=" & objFunciones.PuntosXComas(numAbr, False) &
                ", numMay=" & objFunciones.PuntosXComas(numMay, False) &
                ", numJun=" & objFunciones.PuntosXComas(numJun, False) &
                ", numJul=" & objFunciones.PuntosXComas(numJul, False) &
                ", numAgo=" & objFunciones.PuntosXComas(numAgo, False) &
                ", numSep=" & objFunciones.PuntosXComas(numSep, False) &
                ", numOct=" & objFunciones.PuntosXComas(numOct, False) &
                ", numNov=" & objFunciones.PuntosXComas(numNov, False) &
                ", numDic=" & objFunciones.PuntosXComas(numDic, False) &
                ", numTotalObjetivo=" & objFunciones.PuntosXComas(numTotalObjetivo, False) &
                " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN CONSEGUIDOS'"
        objFunciones.ExecuteSql(strSql)

        ' Missing amount per column: when something was achieved, it is objective minus achieved
        ' while that difference is not negative, otherwise the variable keeps its default 0. E.g.
        ' 1000 and 250 give 750, and 1000 and 1200 give 0. When achieved is zero or negative the
        ' whole objective counts as missing, so 1000 and 0 give 1000.
        Dim numEneFact As Decimal
        ' Decimal holds the amounts in these variables without rounding them.
        If drConse.Item("numEne") > 0 Then
            If (drObj.Item("numEne") - drConse.Item("numEne")) >= 0 Then
                numEneFact = (drObj.Item("numEne") - drConse.Item("numEne"))
            End If
        Else
            ' An achieved value at or below zero lands here, so even a negative achieved amount
            ' yields the objective itself rather than objective minus achieved.
            numEneFact = drObj.Item("numEne")
        End If

        ' Each remaining month, and numTotalObjetivo after them, repeats the January rule on its
        ' own column.
        Dim numFebFact As Decimal
        If drConse.Item("numFeb") > 0 Then
            If (drObj.Item("numFeb") - drConse.Item("numFeb")) >= 0 Then
                numFebFact = (drObj.Item("numFeb") - drConse.Item("numFeb"))
            End If
        Else
            numFebFact = drObj.Item("numFeb")
        End If

        Dim numMarFact As Decimal
        If drConse.Item("numMar") > 0 Then
            If (drObj.Item("numMar") - drConse.Item("numMar")) >= 0 Then
                numMarFact = (drObj.Item("numMar") - drConse.Item("numMar"))
            End If
        Else
            numMarFact = drObj.Item("numMar")
        End If

        Dim numAbrFact As Decimal
        If drConse.Item("numAbr") > 0 Then
            If (drObj.Item("numAbr") - drConse.Item("numAbr")) >= 0 Then
                numAbrFact = (drObj.Item("numAbr") - drConse.Item("numAbr"))
            End If
        Else
            numAbrFact = drObj.Item("numAbr")
        End If

        Dim numMayFact As Decimal
        If drConse.Item("numMay") > 0 Then
            If (drObj.Item("numMay") - drConse.Item("numMay")) >= 0 Then
                numMayFact = (drObj.Item("numMay") - drConse.Item("numMay"))
            End If
        Else
            numMayFact = drObj.Item("numMay")
        End If

        Dim numJunFact As Decimal
        If drConse.Item("numJun") > 0 Then
            If (drObj.Item("numJun") - drConse.Item("numJun")) >= 0 Then
                numJunFact = (drObj.Item("numJun") - drConse.Item("numJun"))
            End If
        Else
            numJunFact = drObj.Item("numJun")
        End If

        Dim numJulFact As Decimal
        If drConse.Item("numJul") > 0 Then
            If (drObj.Item("numJul") - drConse.Item("numJul")) >= 0 Then
                numJulFact = (drObj.Item("numJul") - drConse.Item("numJul"))
            End If
        Else
            numJulFact = drObj.Item("numJul")
        End If

        Dim numAgoFact As Decimal
        If drConse.Item("numAgo") > 0 Then
            If (drObj.Item("numAgo") - drConse.Item("numAgo")) >= 0 Then
                numAgoFact = (drObj.Item("numAgo") - drConse.Item("numAgo"))
            End If
        Else
            numAgoFact = drObj.Item("numAgo")
        End If

        Dim numSepFact As Decimal
        If drConse.Item("numSep") > 0 Then
            If (drObj.Item("numSep") - drConse.Item("numSep")) >= 0 Then
                numSepFact = (drObj.Item("numSep") - drConse.Item("numSep"))
            End If
        Else
            numSepFact = drObj.Item("numSep")
        End If

        Dim numOctFact As Decimal
        If drConse.Item("numOct") > 0 Then
            If (drObj.Item("numOct") - drConse.Item("numOct")) >= 0 Then
                numOctFact = (drObj.Item("numOct") - drConse.Item("numOct"))
            End If
        Else
            numOctFact = drObj.Item("numOct")
        End If

        Dim numNovFact As Decimal
        If drConse.Item("numNov") > 0 Then
            If (drObj.Item("numNov") - drConse.Item("numNov")) >= 0 Then
                numNovFact = (drObj.Item("numNov") - drConse.Item("numNov"))
            End If
        Else
            numNovFact = drObj.Item("numNov")
        End If

        Dim numDicFact As Decimal
        If drConse.Item("numDic") > 0 Then
            If (drObj.Item("numDic") - drConse.Item("numDic")) >= 0 Then
                numDicFact = (drObj.Item("numDic") - drConse.Item("numDic"))
            End If
        Else
            numDicFact = drObj.Item("numDic")
        End If

        Dim numTotalObjetivoFact As Decimal
        If drConse.Item("numTotalObjetivo") > 0 Then
            If (drObj.Item("numTotalObjetivo") - drConse.Item("numTotalObjetivo")) >= 0 Then
                numTotalObjetivoFact = (drObj.Item("numTotalObjetivo") - drConse.Item("numTotalObjetivo"))
            End If
        Else
            numTotalObjetivoFact = drObj.Item("numTotalObjetivo")
        End If

        ' The second UPDATE stores the missing amounts in the 'OBJETIVOS FACTURACIÓN QUE FALTAN
        ' CONSEGUIR' row.
        strSql = "UPDATE EstrategiaComercial_Anual SET" &
                " numEne=" & objFunciones.PuntosXComas(numEneFact, False) &
                ", numFeb=" & objFunciones.PuntosXComas(numFebFact, False) &
                ", numMar=" & objFunciones.PuntosXComas(numMarFact, False) &
                ", numAbr=" & objFunciones.PuntosXComas(numAbrFact, False) &
                ", numMay=" & objFunciones.PuntosXComas(numMayFact, False) &
                ", numJun=" & objFunciones.PuntosXComas(numJunFact, False) &
                ", numJul=" & objFunciones.PuntosXComas(numJulFact, False) &
                ", numAgo=" & objFunciones.PuntosXComas(numAgoFact, False) &
                ", numSep=" & objFunciones.PuntosXComas(numSepFact, False) &
                ", numOct=" & objFunciones.PuntosXComas(numOctFact, False) &
                ", numNov=" & objFunciones.PuntosXComas(numNovFact, False) &
                ", numDic=" & objFunciones.PuntosXComas(numDicFact, False) &
                ", numTotalObjetivo=" & objFunciones.PuntosXComas(numTotalObjetivoFact, False) &
                " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR'"
        objFunciones.ExecuteSql(strSql)

        ' The same variables are reused for the exceeded amounts, so they are zeroed first;
        ' without this, a column with nothing exceeded would carry the missing amount just written
        ' into the 'SUPERADOS' row.
        numEneFact = 0
        numFebFact = 0
        numMarFact = 0
        numAbrFact = 0
        numMayFact = 0
        numJunFact = 0
        numJulFact = 0
        numAgoFact = 0
        numSepFact = 0
        numOctFact = 0
        numNovFact = 0
        numDicFact = 0
        numTotalObjetivoFact = 0

        ' The exceeded amount is achieved minus objective only when achieved is positive and
        ' strictly above the objective, otherwise 0. E.g. objective 1000 and achieved 1200 give
        ' 200, and 1000 and 1000 give 0. With the missing rule above, at most one of the two rows
        ' holds a non-zero value for any column.
        If drConse.Item("numEne") > 0 Then
            If (drConse.Item("numEne") > drObj.Item("numEne")) Then
                numEneFact = (drConse.Item("numEne") - drObj.Item("numEne"))
            End If
        End If

        If drConse.Item("numFeb") > 0 Then
            If (drConse.Item("numFeb") > drObj.Item("numFeb")) Then
                numFebFact = (drConse.Item("numFeb") - drObj.Item("numFeb"))
            End If
        End If

        If drConse.Item("numMar") > 0 Then
            If (drConse.Item("numMar") > drObj.Item("numMar")) Then
                numMarFact = (drConse.Item("numMar") - drObj.Item("numMar"))
            End If
        End If

        If drConse.Item("numAbr") > 0 Then
            If (drConse.Item("numAbr") > drObj.Item("numAbr")) Then
                numAbrFact = (drConse.Item("numAbr") - drObj.Item("numAbr"))
            End If
        End If

        If drConse.Item("numMay") > 0 Then
            If (drConse.Item("numMay") > drObj.Item("numMay")) Then
                numMayFact = (drConse.Item("numMay") - drObj.Item("numMay"))
            End If
        End If

        If drConse.Item("numJun") > 0 Then
            If (drConse.Item("numJun") > drObj.Item("numJun")) Then
                numJunFact = (drConse.Item("numJun") - drObj.Item("numJun"))
            End If
        End If

        If drConse.Item("numJul") > 0 Then
            If (drConse.Item("numJul") > drObj.Item("numJul")) Then
                numJulFact = (drConse.Item("numJul") - drObj.Item("numJul"))
            End If
        End If

        If drConse.Item("numAgo") > 0 Then
            If (drConse.Item("numAgo") > drObj.Item("numAgo")) Then
                numAgoFact = (drConse.Item("numAgo") - drObj.Item("numAgo"))
            End If
        End If

        If drConse.Item("numSep") > 0 Then
            If (drConse.Item("numSep") > drObj.Item("numSep")) Then
                numSepFact = (drConse.Item("numSep") - drObj.Item("numSep"))
            End If
        End If

        If drConse.Item("numOct") > 0 Then
            If (drConse.Item("numOct") > drObj.Item("numOct")) Then
                numOctFact = (drConse.Item("numOct") - drObj.Item("numOct"))
            End If
        End If

        If drConse.Item("numNov") > 0 Then
            If (drConse.Item("numNov") > drObj.Item("numNov")) Then
                numNovFact = (drConse.Item("numNov") - drObj.Item("numNov"))
            End If
        End If

        If drConse.Item("numDic") > 0 Then
            If (drConse.Item("numDic") > drObj.Item("numDic")) Then
                numDicFact = (drConse.Item("numDic") - drObj.Item("numDic"))
            End If
        End If

        ' The total follows the same rule on the stored totals, so it need not equal the sum of
        ' the monthly exceeded amounts; months that fall short do not offset months that exceed.
        If drConse.Item("numTotalObjetivo") > 0 Then
            If (drConse.Item("numTotalObjetivo") > drObj.Item("numTotalObjetivo")) Then
                numTotalObjetivoFact = (drConse.Item("numTotalObjetivo") - drObj.Item("numTotalObjetivo"))
            End If
        End If

        ' The third UPDATE writes the exceeded amounts to the 'OBJETIVOS FACTURACIÓN SUPERADOS'
        ' row, matched like the others by year and strTipo.
        strSql = "UPDATE EstrategiaComercial_Anual SET" &
                " numEne=" & objFunciones.PuntosXComas(numEneFact, False) &
                ", numFeb=" & objFunciones.PuntosXComas(numFebFact, False) &
                ", numMar=" & objFunciones.PuntosXComas(numMarFact, False) &
                ", numAbr=" & objFunciones.PuntosXComas(numAbrFact, False) &
                ", numMay=" & objFunciones.PuntosXComas(numMayFact, False) &
                ", numJun=" & objFunciones.PuntosXComas(numJunFact, False) &
                ", numJul=" & objFunciones.PuntosXComas(numJulFact, False) &
                ", numAgo=" & objFunciones.PuntosXComas(numAgoFact, False) &
                ", numSep=" & objFunciones.PuntosXComas(numSepFact, False) &
                ", numOct=" & objFunciones.PuntosXComas(numOctFact, False) &
                ", numNov=" & objFunciones.PuntosXComas(numNovFact, False) &
                ", numDic=" & objFunciones.PuntosXComas(numDicFact, False) &
                ", numTotalObjetivo=" & objFunciones.PuntosXComas(numTotalObjetivoFact, False) &
                " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN SUPERADOS'"
        objFunciones.ExecuteSql(strSql)
    End Sub

    ''' <summary>
    ''' Returns the achieved value as a percentage of the objective, computed as 100 divided by the
    ''' objective and then multiplied by the achieved amount, e.g. objective 800 and achieved 200
    ''' give 100/800*200 = 25.
    ''' </summary>
    Private Function CalcularPorcentaje(ByVal objObjetivo As Object, ByVal objConseguido As Object) As Single
        ' A DBNull in either argument or a zero objective returns 0 instead of dividing by zero; a
        ' negative objective passes this test and yields a percentage of the opposite sign.
        If IsDBNull(objObjetivo) OrElse IsDBNull(objConseguido) OrElse CDbl(objObjetivo) = 0 Then
            Return 0
        End If
        ' Both arguments go through CDbl, so they must be numeric or numeric text; the Double
        ' result is narrowed to Single for the caller.
        Return CSng((100 / CDbl(objObjetivo)) * CDbl(objConseguido))
    End Function
#End Region

End Class
