' Recalculates three gross-margin rows in EstrategiaComercial_Anual for the year in sAñoElegido,
' using the objectives row and the achieved row for that year. The three results are the achieved
' percentage, the amount still missing to reach the objective, and the amount by which the
' objective was exceeded. It first makes sure the three target rows exist, then reads the two
' source rows and stops if either is absent. It then handles thirteen columns the same way (twelve
' months plus the total) and writes each result set with its own UPDATE, keyed by year and
' strTipo. Every query goes through objFunciones as SQL text built by concatenating the year and
' the values.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Controls
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.Data.Details.EntityInfo
Imports RendaLin.Google
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports AxSIGNVIEWLib
Imports DevExpress.XtraEditors.Filtering.Templates
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.Data.RegularExpressions
Imports DevExpress.Data.Linq.Helpers

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub PorcentajesMB()
        Dim vSql As String
        ' dtStr is reused: it first holds the marker-row check, then the objectives row, while
        ' dtStr1 and drFila1 hold the achieved row.
        Dim dtStr As DataTable
        Dim drFila As DataRow
        Dim dtStr1 As DataTable
        Dim drFila1 As DataRow

        ' Only the 'QUE FALTAN CONSEGUIR' row is checked as a marker. When it is absent all three
        ' target rows are inserted together, so the three UPDATEs further down have a row to
        ' change. When it exists no insert is made, whatever the state of the other two types.
        vSql = "SELECT strTipo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
        dtStr = objFunciones.LlenarDataTable(vSql)

        If dtStr.Rows.Count = 0 Then
            Dim vCampos As String
            Dim vValores As String
            Dim vID As Long

            vCampos = "numID"
            ' Contador is called again before each INSERT, so each of the three rows takes its own
            ' numID from it. The year is placed in the text unquoted, as a number, while strTipo
            ' is quoted.
            vID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            vValores = vID
            vCampos = vCampos & ",numAño"
            vValores = vValores & "," & sAñoElegido
            vCampos = vCampos & ",strTipo"
            vValores = vValores & ",'OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
            ' Only numID, numAño and strTipo are set on insert. The month and total columns get
            ' their values from the UPDATEs below.
            vSql = "INSERT INTO EstrategiaComercial_Anual (" & vCampos & ") VALUES (" & vValores & ")"
            objFunciones.ExecuteSql(vSql)

            vCampos = "numID"
            vID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            vValores = vID
            vCampos = vCampos & ",numAño"
            vValores = vValores & "," & sAñoElegido
            vCampos = vCampos & ",strTipo"
            vValores = vValores & ",'OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
            vSql = "INSERT INTO EstrategiaComercial_Anual (" & vCampos & ") VALUES (" & vValores & ")"
            objFunciones.ExecuteSql(vSql)

            vCampos = "numID"
            vID = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            vValores = vID
            vCampos = vCampos & ",numAño"
            vValores = vValores & "," & sAñoElegido
            vCampos = vCampos & ",strTipo"
            vValores = vValores & ",'OBJETIVOS MARGEN BRUTO SUPERADOS'"
            vSql = "INSERT INTO EstrategiaComercial_Anual (" & vCampos & ") VALUES (" & vValores & ")"
            objFunciones.ExecuteSql(vSql)
        End If

        ' The objectives row supplies the targets. If no row matches, drFila keeps its starting
        ' value of Nothing and the check below ends the method. If several match, only the first
        ' returned row is used.
        vSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO'"
        dtStr = objFunciones.LlenarDataTable(vSql)

        If dtStr.Rows.Count > 0 Then drFila = dtStr.Rows(0)

        vSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='MARGEN BRUTO CONSEGUIDO'"
        dtStr1 = objFunciones.LlenarDataTable(vSql)
        ' The achieved row is checked before the objectives row. So when it is missing the method
        ' ends even if objectives exist, and any rows just inserted stay with only ID, year and
        ' type.
        If dtStr1.Rows.Count = 0 Then Exit Sub
        If dtStr1.Rows.Count > 0 Then drFila1 = dtStr1.Rows(0)
        If drFila Is Nothing Then Exit Sub
        ' Single keeps about seven significant digits, so percentages are rounded before they are
        ' stored.
        Dim PORCEN_ENE As Single
        Dim PORCEN_FEB As Single
        Dim PORCEN_MAR As Single
        Dim PORCEN_ABR As Single
        Dim PORCEN_MAY As Single
        Dim PORCEN_JUN As Single
        Dim PORCEN_JUL As Single
        Dim PORCEN_AGO As Single
        Dim PORCEN_SEP As Single
        Dim PORCEN_OCT As Single
        Dim PORCEN_NOV As Single
        Dim PORCEN_DIC As Single
        Dim PORCEN_TOT As Single


        ' Each call passes the objective value first and the achieved value second, column by
        ' column. The result is assigned to a Single before being formatted with PuntosXComas.
        PORCEN_ENE = CalcularPorcentaje(drFila("numEne"), drFila1("numEne"))
        PORCEN_FEB = CalcularPorcentaje(drFila("numFeb"), drFila1("numFeb"))
        PORCEN_MAR = CalcularPorcentaje(drFila("numMar"), drFila1("numMar"))
        PORCEN_ABR = CalcularPorcentaje(drFila("numAbr"), drFila1("numAbr"))
        PORCEN_MAY = CalcularPorcentaje(drFila("numMay"), drFila1("numMay"))
        PORCEN_JUN = CalcularPorcentaje(drFila("numJun"), drFila1("numJun"))
        PORCEN_JUL = CalcularPorcentaje(drFila("numJul"), drFila1("numJul"))
        PORCEN_AGO = CalcularPorcentaje(drFila("numAgo"), drFila1("numAgo"))
        PORCEN_SEP = CalcularPorcentaje(drFila("numSep"), drFila1("numSep"))
        PORCEN_OCT = CalcularPorcentaje(drFila("numOct"), drFila1("numOct"))
        PORCEN_NOV = CalcularPorcentaje(drFila("numNov"), drFila1("numNov"))
        PORCEN_DIC = CalcularPorcentaje(drFila("numDic"), drFila1("numDic"))
        PORCEN_TOT = CalcularPorcentaje(drFila("numTotalObjetivo"), drFila1("numTotalObjetivo"))

        ' The percentages go to the 'CONSEGUIDOS' row. The WHERE clause matches only on year and
        ' type, so every row sharing that pair receives the same thirteen values.
        vSql = "UPDATE EstrategiaComercial_Anual SET " &
               "numEne=" & objFunciones.PuntosXComas(PORCEN_ENE, False) & ", " &
               "numFeb=" & objFunciones.PuntosXComas(PORCEN_FEB, False) & ", " &
               "numMar=" & objFunciones.PuntosXComas(PORCEN_MAR, False) & ", " &
               "numAbr=" & objFunciones.PuntosXComas(PORCEN_ABR, False) & ", " &
               "numMay=" & objFunciones.PuntosXComas(PORCEN_MAY, False) & ", " &
               "numJun=" & objFunciones.PuntosXComas(PORCEN_JUN, False) & ", " &
               "numJul=" & objFunciones.PuntosXComas(PORCEN_JUL, False) & ", " &
               "numAgo=" & objFunciones.PuntosXComas(PORCEN_AGO, False) & ", " &
               "numSep=" & objFunciones.PuntosXComas(PORCEN_SEP, False) & ", " &
               "numOct=" & objFunciones.PuntosXComas(PORCEN_OCT, False) & ", " &
               "numNov=" & objFunciones.PuntosXComas(PORCEN_NOV, False) & ", " &
               "numDic=" & objFunciones.PuntosXComas(PORCEN_DIC, False) & ", " &
               "numTotalObjetivo=" & objFunciones.PuntosXComas(PORCEN_TOT, False) &
               " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
        objFunciones.ExecuteSql(vSql)

        ' A Decimal that is never assigned stays 0. That is how a month with nothing missing ends
        ' up as 0 in the UPDATE below.
        Dim DIF_MARG_BRUT_ENE As Decimal
        Dim DIF_MARG_BRUT_FEB As Decimal
        Dim DIF_MARG_BRUT_MAR As Decimal
        Dim DIF_MARG_BRUT_ABR As Decimal
        Dim DIF_MARG_BRUT_MAY As Decimal
        Dim DIF_MARG_BRUT_JUN As Decimal
        Dim DIF_MARG_BRUT_JUL As Decimal
        Dim DIF_MARG_BRUT_AGO As Decimal
        Dim DIF_MARG_BRUT_SEP As Decimal
        Dim DIF_MARG_BRUT_OCT As Decimal
        Dim DIF_MARG_BRUT_NOV As Decimal
        Dim DIF_MARG_BRUT_DIC As Decimal
        Dim DIF_MARG_BRUT_TOT As Decimal

        ' Missing amount per column. When achieved is above 0, the missing amount is objective
        ' minus achieved if that is 0 or more, otherwise it stays 0. For example, objective 1000
        ' and achieved 800 gives 200, while achieved 1200 gives 0. When achieved is 0 or negative,
        ' the whole objective counts as missing, so objective 1000 and achieved -50 gives 1000.
        If drFila1("numEne") > 0 Then
            If drFila("numEne") - drFila1("numEne") >= 0 Then DIF_MARG_BRUT_ENE = drFila("numEne") - drFila1("numEne")
        Else
            DIF_MARG_BRUT_ENE = drFila("numEne")
        End If
        If drFila1("numFeb") > 0 Then
            If drFila("numFeb") - drFila1("numFeb") >= 0 Then DIF_MARG_BRUT_FEB = drFila("numFeb") - drFila1("numFeb")
        Else
            DIF_MARG_BRUT_FEB = drFila("numFeb")
        End If
        If drFila1("numMar") > 0 Then
            If drFila("numMar") - drFila1("numMar") >= 0 Then DIF_MARG_BRUT_MAR = drFila("numMar") - drFila1("numMar")
        Else
            DIF_MARG_BRUT_MAR = drFila("numMar")
        End If
        If drFila1("numAbr") > 0 Then
            If drFila("numAbr") - drFila1("numAbr") >= 0 Then DIF_MARG_BRUT_ABR = drFila("numAbr") - drFila1("numAbr")
        Else
            DIF_MARG_BRUT_ABR = drFila("numAbr")
        End If
        If drFila1("numMay") > 0 Then
            If drFila("numMay") - drFila1("numMay") >= 0 Then DIF_MARG_BRUT_MAY = drFila("numMay") - drFila1("numMay")
        Else
            DIF_MARG_BRUT_MAY = drFila("numMay")
        End If
        If drFila1("numJun") > 0 Then
            If drFila("numJun") - drFila1("numJun") >= 0 Then DIF_MARG_BRUT_JUN = drFila("numJun") - drFila1("numJun")
        Else
            DIF_MARG_BRUT_JUN = drFila("numJun")
        End If
        If drFila1("numJul") > 0 Then
            If drFila("numJul") - drFila1("numJul") >= 0 Then DIF_MARG_BRUT_JUL = drFila("numJul") - drFila1("numJul")
        Else
            DIF_MARG_BRUT_JUL = drFila("numJul")
        End If
        If drFila1("numAgo") > 0 Then
            If drFila("numAgo") - drFila1("numAgo") >= 0 Then DIF_MARG_BRUT_AGO = drFila("numAgo") - drFila1("numAgo")
        Else
            DIF_MARG_BRUT_AGO = drFila("numAgo")
        End If
        If drFila1("numSep") > 0 Then
            If drFila("numSep") - drFila1("numSep") >= 0 Then DIF_MARG_BRUT_SEP = drFila("numSep") - drFila1("numSep")
        Else
            DIF_MARG_BRUT_SEP = drFila("numSep")
        End If
        If drFila1("numOct") > 0 Then
            If drFila("numOct") - drFila1("numOct") >= 0 Then DIF_MARG_BRUT_OCT = drFila("numOct") - drFila1("numOct")
        Else
            DIF_MARG_BRUT_OCT = drFila("numOct")
        End If
        If drFila1("numNov") > 0 Then
            If drFila("numNov") - drFila1("numNov") >= 0 Then DIF_MARG_BRUT_NOV = drFila("numNov") - drFila1("numNov")
        Else
            DIF_MARG_BRUT_NOV = drFila("numNov")
        End If
        If drFila1("numDic") > 0 Then
            If drFila("numDic") - drFila1("numDic") >= 0 Then DIF_MARG_BRUT_DIC = drFila("numDic") - drFila1("numDic")
        Else
            DIF_MARG_BRUT_DIC = drFila("numDic")
        End If
        ' The total column follows the same rule, applied to the two numTotalObjetivo values
        ' directly rather than summed from the months.
        If drFila1("numTotalObjetivo") > 0 Then
            If drFila("numTotalObjetivo") - drFila1("numTotalObjetivo") >= 0 Then DIF_MARG_BRUT_TOT = drFila("numTotalObjetivo") - drFila1("numTotalObjetivo")
        Else
            DIF_MARG_BRUT_TOT = drFila("numTotalObjetivo")
        End If

        ' The missing amounts are written to the 'QUE FALTAN CONSEGUIR' row, again matched only by
        ' year and type.
        vSql = "UPDATE EstrategiaComercial_Anual SET " &
               "numEne=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_ENE, False) & ", " &
               "numFeb=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_FEB, False) & ", " &
               "numMar=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_MAR, False) & ", " &
               "numAbr=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_ABR, False) & ", " &
               "numMay=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_MAY, False) & ", " &
               "numJun=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_JUN, False) & ", " &
               "numJul=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_JUL, False) & ", " &
               "numAgo=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_AGO, False) & ", " &
               "numSep=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_SEP, False) & ", " &
               "numOct=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_OCT, False) & ", " &
               "numNov=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_NOV, False) & ", " &
               "numDic=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_DIC, False) & ", " &
               "numTotalObjetivo=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_TOT, False) &
               " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
        objFunciones.ExecuteSql(vSql)

        ' The same variables are reused for the exceeded amounts. Clearing them matters because
        ' the next block assigns only when the achieved value beats the objective. Without the
        ' reset, a month's missing amount would be written as its exceeded amount.
        DIF_MARG_BRUT_ENE = 0
        DIF_MARG_BRUT_FEB = 0
        DIF_MARG_BRUT_MAR = 0
        DIF_MARG_BRUT_ABR = 0
        DIF_MARG_BRUT_MAY = 0
        DIF_MARG_BRUT_JUN = 0
        DIF_MARG_BRUT_JUL = 0
        DIF_MARG_BRUT_AGO = 0
        DIF_MARG_BRUT_SEP = 0
        DIF_MARG_BRUT_OCT = 0
        DIF_MARG_BRUT_NOV = 0
        DIF_MARG_BRUT_DIC = 0
        DIF_MARG_BRUT_TOT = 0

        ' Exceeded amount per column. A value is stored only when achieved is above 0 and above
        ' the objective; every other case stays 0. For example, objective 1000 and achieved 1200
        ' gives 200, while achieved 800 or achieved -50 gives 0. Together with the block above, at
        ' most one of missing and exceeded is non-zero for any column, and both are 0 when
        ' achieved equals a positive objective.
        If drFila1("numEne") > 0 Then
            If drFila1("numEne") > drFila("numEne") Then DIF_MARG_BRUT_ENE = drFila1("numEne") - drFila("numEne")
        End If
        If drFila1("numFeb") > 0 Then
            If drFila1("numFeb") > drFila("numFeb") Then DIF_MARG_BRUT_FEB = drFila1("numFeb") - drFila("numFeb")
        End If
        If drFila1("numMar") > 0 Then
            If drFila1("numMar") > drFila("numMar") Then DIF_MARG_BRUT_MAR = drFila1("numMar") - drFila("numMar")
        End If
        If drFila1("numAbr") > 0 Then
            If drFila1("numAbr") > drFila("numAbr") Then DIF_MARG_BRUT_ABR = drFila1("numAbr") - drFila("numAbr")
        End If
        If drFila1("numMay") > 0 Then
            If drFila1("numMay") > drFila("numMay") Then DIF_MARG_BRUT_MAY = drFila1("numMay") - drFila("numMay")
        End If
        If drFila1("numJun") > 0 Then
            If drFila1("numJun") > drFila("numJun") Then DIF_MARG_BRUT_JUN = drFila1("numJun") - drFila("numJun")
        End If
        If drFila1("numJul") > 0 Then
            If drFila1("numJul") > drFila("numJul") Then DIF_MARG_BRUT_JUL = drFila1("numJul") - drFila("numJul")
        End If
        If drFila1("numAgo") > 0 Then
            If drFila1("numAgo") > drFila("numAgo") Then DIF_MARG_BRUT_AGO = drFila1("numAgo") - drFila("numAgo")
        End If
        If drFila1("numSep") > 0 Then
            If drFila1("numSep") > drFila("numSep") Then DIF_MARG_BRUT_SEP = drFila1("numSep") - drFila("numSep")
        End If
        If drFila1("numOct") > 0 Then
            If drFila1("numOct") > drFila("numOct") Then DIF_MARG_BRUT_OCT = drFila1("numOct") - drFila("numOct")
        End If
        If drFila1("numNov") > 0 Then
            If drFila1("numNov") > drFila("numNov") Then DIF_MARG_BRUT_NOV = drFila1("numNov") - drFila("numNov")
        End If
        If drFila1("numDic") > 0 Then
            If drFila1("numDic") > drFila("numDic") Then DIF_MARG_BRUT_DIC = drFila1("numDic") - drFila("numDic")
        End If
        ' The total is judged on its own numTotalObjetivo values. So the exceeded total can be 0
        ' while some single months show an excess, or the other way round.
        If drFila1("numTotalObjetivo") > 0 Then
            If drFila1("numTotalObjetivo") > drFila("numTotalObjetivo") Then DIF_MARG_BRUT_TOT = drFila1("numTotalObjetivo") - drFila("numTotalObjetivo")
        End If

        ' The exceeded amounts are written to the 'SUPERADOS' row, matched by year and type like
        ' the other two UPDATEs.
        vSql = "UPDATE EstrategiaComercial_Anual SET " &
               "numEne=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_ENE, False) & ", " &
               "numFeb=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_FEB, False) & ", " &
               "numMar=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_MAR, False) & ", " &
               "numAbr=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_ABR, False) & ", " &
               "numMay=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_MAY, False) & ", " &
               "numJun=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_JUN, False) & ", " &
               "numJul=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_JUL, False) & ", " &
               "numAgo=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_AGO, False) & ", " &
               "numSep=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_SEP, False) & ", " &
               "numOct=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_OCT, False) & ", " &
               "numNov=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_NOV, False) & ", " &
               "numDic=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_DIC, False) & ", " &
               "numTotalObjetivo=" & objFunciones.PuntosXComas(DIF_MARG_BRUT_TOT, False) &
               " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO SUPERADOS'"
        ' Once this last statement runs, all thirteen columns of the three target rows for the
        ' year have been overwritten from the current objectives and achieved rows. A later call
        ' recomputes them from scratch, with no dependence on earlier stored values.
        objFunciones.ExecuteSql(vSql)
    End Sub
End Class
