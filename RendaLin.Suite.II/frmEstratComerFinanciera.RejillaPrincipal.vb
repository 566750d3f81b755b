' Builds the yearly summary grid of a financial commercial-strategy form. Each figure has its own
' method, which rebuilds one labelled row in Estrategia_Principal for the year in seAño: billing
' and profit totals by month come from CRM_ResumenGastosEventos, and fixed costs come from
' CierreGastosMensuales. EscribirValoresResultado reads the stored profit and fixed-cost rows back
' and writes their monthly difference, so it only produces a row once those two rows exist for
' that year. CargarRejillaPrincipal then shows every row of the year in grdPrincipal. CargarExcel
' finds or creates the year's stored spreadsheet in Docu_Fotos and opens it in the embedded sheet
' control.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraSpreadsheet.Commands.Runtime
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet.Services
Imports DevExpress.XtraTreeList

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the FACTURACION row for the selected year from the current user's event totals, one
    ''' month column per month that has data.
    ''' </summary>
    Private Sub EscribirValoresFacturacion()

        Dim strCampos, strValores As String

        Dim numID As Long

        Dim strSentenciaSQL As String

        ' The delete has no year filter, so a FACTURACION row stored for any year is removed, not
        ' just the one for seAño.
        strSentenciaSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='FACTURACION'"

        objFunciones.ExecuteSql(strSentenciaSQL)

        ' Groups by month for the logged-in user and the selected year, giving at most twelve rows
        ' of month number and summed total; months with no events return no row at all.
        strSentenciaSQL = "SELECT DATEPART(mm, fFecFechaInicio) AS Mes, SUM(numImporteTotal) AS Total, nIdUsuario FROM CRM_ResumenGastosEventos 
                WHERE nIdUsuario =" & objFunciones.UsuarioNum & " AND DATEPART(yyyy, fFecFechaInicio) =" & seAño.EditValue & " GROUP BY DATEPART(mm, fFecFechaInicio), nIdUsuario"
        Dim Datos As DataTable
        Datos = objFunciones.LlenarDataTable(strSentenciaSQL)

        Dim Fila As DataRow

        ' With no rows nothing is inserted, so after the delete above the year is left without a
        ' FACTURACION row.
        If Datos.Rows.Count > 0 Then
            Fila = Datos.Rows(0)

            strCampos = "numID"
            ' The new row's key comes from Contador on Estrategia_Principal; the id, year and
            ' description always lead the column and value lists, which stay aligned one to one.
            numID = objFunciones.Contador("Estrategia_Principal", "A")
            strValores = numID

            strCampos = strCampos & ",numAño"
            strValores = strValores & "," & seAño.EditValue

            strCampos = strCampos & ",sDescripcion"
            strValores = strValores & ",'FACTURACION'"

            ' Each month row appends its MesN column and its total, passed through PuntosXComas,
            ' to the two lists at matching positions. For example, rows (Mes=1, Total=1500) and
            ' (Mes=3, Total=200) give the columns numID,numAño,sDescripcion,Mes1,Mes3, so Mes2 and
            ' the other missing months are simply left out of the INSERT.
            For Each Fila In Datos.Rows
                If Fila("Mes") = 1 Then
                    strCampos = strCampos & ",Mes1"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 2 Then
                    strCampos = strCampos & ",Mes2"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 3 Then
                    strCampos = strCampos & ",Mes3"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 4 Then
                    strCampos = strCampos & ",Mes4"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 5 Then
                    strCampos = strCampos & ",Mes5"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 6 Then
                    strCampos = strCampos & ",Mes6"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 7 Then
                    strCampos = strCampos & ",Mes7"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 8 Then
                    strCampos = strCampos & ",Mes8"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 9 Then
                    strCampos = strCampos & ",Mes9"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 10 Then
                    strCampos = strCampos & ",Mes10"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 11 Then
                    strCampos = strCampos & ",Mes11"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 12 Then
                    strCampos = strCampos & ",Mes12"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
            Next

            ' Both lists were built in the same order, so the nth column name always pairs with
            ' the nth value in this statement.
            strSentenciaSQL = "INSERT INTO Estrategia_Principal (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSentenciaSQL)
        End If
    End Sub
    ''' <summary>
    ''' Same procedure as the billing row, but it sums numBeneficio and stores the result under the
    ''' description 'BENEFICIO ANTES DE GASTOS', which EscribirValoresResultado later reads back by
    ''' that exact text.
    ''' </summary>
    Private Sub EscribirValoresBeneficio()

        Dim strCampos, strValores As String

        Dim numID As Long

        Dim strSentenciaSQL As String

        ' As with billing, the delete matches on description only, so this row is removed for
        ' every year before the selected year's row is written again.
        strSentenciaSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='BENEFICIO ANTES DE GASTOS'"

        objFunciones.ExecuteSql(strSentenciaSQL)

        ' Same per-user, per-month grouping as the billing query; only months with events produce
        ' a MesN value.
        strSentenciaSQL = "SELECT DATEPART(mm, fFecFechaInicio) AS Mes, SUM(numBeneficio) AS Total, nIdUsuario FROM CRM_ResumenGastosEventos 
                WHERE nIdUsuario =" & objFunciones.UsuarioNum & " AND DATEPART(yyyy, fFecFechaInicio) =" & seAño.EditValue & " GROUP BY DATEPART(mm, fFecFechaInicio), nIdUsuario"
        Dim Datos As DataTable
        Datos = objFunciones.LlenarDataTable(strSentenciaSQL)

        Dim Fila As DataRow

        If Datos.Rows.Count > 0 Then
            Fila = Datos.Rows(0)

            strCampos = "numID"
            numID = objFunciones.Contador("Estrategia_Principal", "A")
            strValores = numID

            strCampos = strCampos & ",numAño"
            strValores = strValores & "," & seAño.EditValue

            strCampos = strCampos & ",sDescripcion"
            strValores = strValores & ",'BENEFICIO ANTES DE GASTOS'"

            ' Months that are absent from the result are omitted from the INSERT column list
            ' rather than written as zero.
            For Each Fila In Datos.Rows
                If Fila("Mes") = 1 Then
                    strCampos = strCampos & ",Mes1"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 2 Then
                    strCampos = strCampos & ",Mes2"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 3 Then
                    strCampos = strCampos & ",Mes3"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 4 Then
                    strCampos = strCampos & ",Mes4"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 5 Then
                    strCampos = strCampos & ",Mes5"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 6 Then
                    strCampos = strCampos & ",Mes6"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 7 Then
                    strCampos = strCampos & ",Mes7"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 8 Then
                    strCampos = strCampos & ",Mes8"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 9 Then
                    strCampos = strCampos & ",Mes9"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 10 Then
                    strCampos = strCampos & ",Mes10"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 11 Then
                    strCampos = strCampos & ",Mes11"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
                If Fila("Mes") = 12 Then
                    strCampos = strCampos & ",Mes12"
                    strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Total"), False)
                End If
            Next

            strSentenciaSQL = "INSERT INTO Estrategia_Principal (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSentenciaSQL)
        End If
    End Sub
    ''' <summary>
    ''' Writes the fixed-cost row for the selected year from CierreGastosMensuales. Unlike the
    ''' event-based rows, this query is not filtered by user and always supplies all twelve month
    ''' columns.
    ''' </summary>
    Private Sub EscribirValoresGastosFijos()

        Dim strCampos, strValores As String

        Dim numID As Long

        Dim strSentenciaSQL As String

        ' The description text must match the one EscribirValoresResultado queries, or the result
        ' row will not be produced.
        strSentenciaSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='GASTOS FIJOS SIN CONTAR PRESTAMOS'"

        objFunciones.ExecuteSql(strSentenciaSQL)

        ' Every row of CierreGastosMensuales for the year is summed per month column, and grouping
        ' by numAño collapses them into one result row; a year with no rows returns nothing, so no
        ' insert happens.
        strSentenciaSQL = "SELECT SUM(numEnero) AS Enero, SUM(numFebrero) AS Febrero, SUM(numMarzo) AS Marzo, SUM(numAbril) AS Abril, SUM(numMayo) AS Mayo, SUM(numJunio) AS Junio, SUM(numJulio) AS Julio, SUM(numAgosto) AS Agosto, SUM(numSeptiembre) AS Septiembre, SUM(numOctubre) AS Octubre, SUM(numNoviembre) AS Noviembre, SUM(numDiciembre) AS Diciembre FROM CierreGastosMensuales 
            WHERE numAño =" & seAño.EditValue & " GROUP BY numAño"
        Dim Datos As DataTable
        Datos = objFunciones.LlenarDataTable(strSentenciaSQL)

        Dim Fila As DataRow

        If Datos.Rows.Count > 0 Then
            Fila = Datos.Rows(0)

            strCampos = "numID"
            numID = objFunciones.Contador("Estrategia_Principal", "A")
            strValores = numID

            strCampos = strCampos & ",numAño"
            strValores = strValores & "," & seAño.EditValue

            strCampos = strCampos & ",sDescripcion"
            strValores = strValores & ",'GASTOS FIJOS SIN CONTAR PRESTAMOS'"

            ' The single summed row maps January to Mes1 through December to Mes12 by position, so
            ' all twelve month columns are always present in this insert.
            For Each Fila In Datos.Rows
                strCampos = strCampos & ",Mes1"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Enero"), False)
                strCampos = strCampos & ",Mes2"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Febrero"), False)
                strCampos = strCampos & ",Mes3"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Marzo"), False)
                strCampos = strCampos & ",Mes4"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Abril"), False)
                strCampos = strCampos & ",Mes5"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mayo"), False)
                strCampos = strCampos & ",Mes6"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Junio"), False)
                strCampos = strCampos & ",Mes7"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Julio"), False)
                strCampos = strCampos & ",Mes8"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Agosto"), False)
                strCampos = strCampos & ",Mes9"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Septiembre"), False)
                strCampos = strCampos & ",Mes10"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Octubre"), False)
                strCampos = strCampos & ",Mes11"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Noviembre"), False)
                strCampos = strCampos & ",Mes12"
                strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Diciembre"), False)
            Next

            strSentenciaSQL = "INSERT INTO Estrategia_Principal (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSentenciaSQL)
        End If
    End Sub
    ''' <summary>
    ''' Derives the RESULTADO row as profit minus fixed costs, month by month. It reads the rows the
    ''' profit and fixed-cost methods stored, so those must have been written for the year
    ''' beforehand.
    ''' </summary>
    Private Sub EscribirValoresResultado()

        Dim strCampos, strValores As String

        Dim numID As Long

        Dim strSentenciaSQL As String

        Dim Datos As DataTable
        Dim Datos1 As DataTable
        Dim Fila As DataRow
        Dim Fila1 As DataRow


        ' The old RESULTADO row is removed for all years first, so if either source row is missing
        ' below, no RESULTADO row remains afterwards.
        strSentenciaSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='RESULTADO'"

        objFunciones.ExecuteSql(strSentenciaSQL)

        ' Reads back the profit row stored under its exact description for the selected year; only
        ' the first matching row is used.
        strSentenciaSQL = "SELECT Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12 FROM Estrategia_Principal WHERE numAño =" & seAño.EditValue & " AND  sDescripcion='BENEFICIO ANTES DE GASTOS'"
        Datos = objFunciones.LlenarDataTable(strSentenciaSQL)

        If Datos.Rows.Count > 0 Then
            Fila = Datos.Rows(0)

        End If

        ' Reads back the fixed-cost row for the same year, matched by its exact description.
        strSentenciaSQL = "SELECT Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12 FROM Estrategia_Principal WHERE numAño =" & seAño.EditValue & " AND  sDescripcion='GASTOS FIJOS SIN CONTAR PRESTAMOS'"
        Datos1 = objFunciones.LlenarDataTable(strSentenciaSQL)

        If Datos1.Rows.Count > 0 Then
            Fila1 = Datos1.Rows(0)

        End If

        ' Both source rows must exist; if either query came back empty, nothing is inserted.
        If Datos.Rows.Count > 0 And Datos1.Rows.Count > 0 Then

            strCampos = "numID"
            numID = objFunciones.Contador("Estrategia_Principal", "A")
            strValores = numID

            strCampos = strCampos & ",numAño"
            strValores = strValores & "," & seAño.EditValue

            strCampos = strCampos & ",sDescripcion"
            strValores = strValores & ",'RESULTADO'"

            strCampos = strCampos & ",Mes1"
            ' Each month is the profit value minus the fixed-cost value for the same column, e.g.
            ' Mes1 profit 5000 and fixed costs 3200 give 1800, which is then passed through
            ' PuntosXComas like the other figures.
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes1") - Fila1("Mes1"), False)
            strCampos = strCampos & ",Mes2"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes2") - Fila1("Mes2"), False)
            strCampos = strCampos & ",Mes3"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes3") - Fila1("Mes3"), False)
            strCampos = strCampos & ",Mes4"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes4") - Fila1("Mes4"), False)
            strCampos = strCampos & ",Mes5"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes5") - Fila1("Mes5"), False)
            strCampos = strCampos & ",Mes6"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes6") - Fila1("Mes6"), False)
            strCampos = strCampos & ",Mes7"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes7") - Fila1("Mes7"), False)
            strCampos = strCampos & ",Mes8"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes8") - Fila1("Mes8"), False)
            strCampos = strCampos & ",Mes9"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes9") - Fila1("Mes9"), False)
            strCampos = strCampos & ",Mes10"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes10") - Fila1("Mes10"), False)
            strCampos = strCampos & ",Mes11"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes11") - Fila1("Mes11"), False)
            strCampos = strCampos & ",Mes12"
            strValores = strValores & "," & objFunciones.PuntosXComas(Fila("Mes12") - Fila1("Mes12"), False)

            strSentenciaSQL = "INSERT INTO Estrategia_Principal (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSentenciaSQL)

            ' This update has no WHERE clause, so it recomputes numTotalAnual as the sum of the
            ' twelve month columns on every row of Estrategia_Principal, of every year and
            ' description. The rows inserted by the other methods get their totals refreshed here
            ' as well.
            objFunciones.ExecuteSql("UPDATE Estrategia_Principal SET numTotalAnual=Mes1 + Mes2 + Mes3 + Mes4 + Mes5 + Mes6 + Mes7 + Mes8 + Mes9 + Mes10 + Mes11 + Mes12")

        End If
    End Sub
    ''' <summary>
    ''' Loads all Estrategia_Principal rows for the selected year into grdPrincipal, using a column
    ''' layout built in a DiseñoGrid array.
    ''' </summary>
    Private Sub CargarRejillaPrincipal()

        Dim strSentenciaSQL As String
        Dim HojaDatos As DiseñoGrid

        HojaDatos = New DiseñoGrid

        ' numID is selected but has no entry in the layout array below; the layout only describes
        ' the fifteen columns from year through total.
        strSentenciaSQL = "SELECT numID, numAño, sDescripcion, Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12, numTotalAnual FROM Estrategia_Principal WHERE numAño=" & seAño.EditValue

        ' The bounds are inclusive, giving 15 layout rows (indices 0–14), one per shown column,
        ' and 4 fields per row: caption, source field, width and a type tag such as "Entero",
        ' "Texto" or "Importe".
        ReDim HojaDatos.sDatosGridView(14, 3)


        HojaDatos.sDatosGridView(0, 0) = "Año"
        HojaDatos.sDatosGridView(0, 1) = "numAño"
        HojaDatos.sDatosGridView(0, 2) = 70 ' Ancho
        HojaDatos.sDatosGridView(0, 3) = "Entero"

        HojaDatos.sDatosGridView(1, 0) = "Concepto"
        HojaDatos.sDatosGridView(1, 1) = "sDescripcion"
        HojaDatos.sDatosGridView(1, 2) = 500 ' Ancho
        HojaDatos.sDatosGridView(1, 3) = "Texto"

        HojaDatos.sDatosGridView(2, 0) = "Enero"
        HojaDatos.sDatosGridView(2, 1) = "Mes1"
        HojaDatos.sDatosGridView(2, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(2, 3) = "Importe"

        HojaDatos.sDatosGridView(3, 0) = "Febrero"
        HojaDatos.sDatosGridView(3, 1) = "Mes2"
        HojaDatos.sDatosGridView(3, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(3, 3) = "Importe"

        HojaDatos.sDatosGridView(4, 0) = "Marzo"
        HojaDatos.sDatosGridView(4, 1) = "Mes3"
        HojaDatos.sDatosGridView(4, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(4, 3) = "Importe"

        HojaDatos.sDatosGridView(5, 0) = "Abril"
        HojaDatos.sDatosGridView(5, 1) = "Mes4"
        HojaDatos.sDatosGridView(5, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(5, 3) = "Importe"

        HojaDatos.sDatosGridView(6, 0) = "Mayo"
        HojaDatos.sDatosGridView(6, 1) = "Mes5"
        HojaDatos.sDatosGridView(6, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(6, 3) = "Importe"

        HojaDatos.sDatosGridView(7, 0) = "Junio"
        HojaDatos.sDatosGridView(7, 1) = "Mes6"
        HojaDatos.sDatosGridView(7, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(7, 3) = "Importe"

        HojaDatos.sDatosGridView(8, 0) = "Julio"
        HojaDatos.sDatosGridView(8, 1) = "Mes7"
        HojaDatos.sDatosGridView(8, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(8, 3) = "Importe"

        HojaDatos.sDatosGridView(9, 0) = "Agosto"
        HojaDatos.sDatosGridView(9, 1) = "Mes8"
        HojaDatos.sDatosGridView(9, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(9, 3) = "Importe"

        HojaDatos.sDatosGridView(10, 0) = "Septiembre"
        HojaDatos.sDatosGridView(10, 1) = "Mes9"
        HojaDatos.sDatosGridView(10, 2) = 100 ' Ancho
        HojaDatos.sDatosGridView(10, 3) = "Importe"

        HojaDatos.sDatosGridView(11, 0) = "Octubre"
        HojaDatos.sDatosGridView(11, 1) = "Mes10"
        HojaDatos.sDatosGridView(11, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(11, 3) = "Importe"

        HojaDatos.sDatosGridView(12, 0) = "Noviembre"
        HojaDatos.sDatosGridView(12, 1) = "Mes11"
        HojaDatos.sDatosGridView(12, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(12, 3) = "Importe"

        HojaDatos.sDatosGridView(13, 0) = "Diciembre"
        HojaDatos.sDatosGridView(13, 1) = "Mes12"
        HojaDatos.sDatosGridView(13, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(13, 3) = "Importe"

        HojaDatos.sDatosGridView(14, 0) = "Total"
        HojaDatos.sDatosGridView(14, 1) = "numTotalAnual"
        HojaDatos.sDatosGridView(14, 2) = 95 ' Ancho
        HojaDatos.sDatosGridView(14, 3) = "Importe"

        ' The query, the layout array and the "PRINCIPAL" and "EstrategiaComercial_Anual" labels
        ' go to CrearColumnasGrid, which receives both the grid and its view, and its return value
        ' becomes the grid's data source.
        grdPrincipal.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPrincipal, grdPrincipalView, "PRINCIPAL", HojaDatos.sDatosGridView, "PRINCIPAL", "EstrategiaComercial_Anual", strSentenciaSQL, False, False, False, False, False, Nothing)

    End Sub
    ''' <summary>
    ''' Opens the selected year's 'Estado Actual Cuentas' spreadsheet in CtlHojaCalculo1. It creates
    ''' the Docu_Fotos record first when none exists, and uses nuevo.xlsx in the startup folder as
    ''' the working file path in both cases.
    ''' </summary>
    Private Sub CargarExcel()

        Dim strSentenciaSQL As String
        Dim Datos As DataTable
        Dim Fila As DataRow
        Dim Buffer() As Byte

        ' Existence is checked by file name and bolAdjunto=0, but the file content is fetched
        ' below by matching strComentarios; both fields are written with the same text when the
        ' record is created.
        strSentenciaSQL = "SELECT fecFecha, numID, strNombreArchivo, strComentarios, strEXT FROM Docu_Fotos WHERE strNombreArchivo='Estado Actual Cuentas " & seAño.EditValue & "' AND bolAdjunto=0"
        Datos = objFunciones.LlenarDataTable(strSentenciaSQL)

        Dim strCampos As String
        Dim strValores As String

        If Datos.Rows.Count > 0 Then

            Fila = Datos.Rows(0)

            ' If this second lookup finds nothing, Fila keeps the row from the first query, so
            ' numID below still comes from a matching record.
            strSentenciaSQL = "SELECT numID, memFichero FROM Docu_Fotos WHERE strComentarios='Estado Actual Cuentas " & seAño.EditValue & "'"
            Datos = objFunciones.LlenarDataTable(strSentenciaSQL)
            If Datos.Rows.Count > 0 Then
                Fila = Datos.Rows(0)
                Buffer = Fila("memFichero")
            End If


            ' AbrirArchivo receives the working path and the stored bytes from memFichero, and its
            ' result is what the spreadsheet control loads.
            CtlHojaCalculo1.SpreadsheetControl1.LoadDocument(objFunciones.AbrirArchivo(Application.StartupPath & "\nuevo.xlsx", Buffer))

            ' The record id and working path are handed to the sheet control so that later saves
            ' go back to the same Docu_Fotos row.
            CtlHojaCalculo1.IdLinea = Fila("numID")
            CtlHojaCalculo1.strRutaArchivoTemporal = Application.StartupPath & "\nuevo.xlsx"
        Else

            ' No record exists for the year yet, so a new one is inserted with an id from
            ' ContadorPorMaximo over Docu_Fotos.numID.
            strCampos = "numID"
            Dim numID As Long = objFunciones.ContadorPorMaximo("Docu_Fotos", "numID")
            strValores = numID

            strCampos = strCampos & ",fecFecha"
            ' Now is concatenated as text, so the stored date string follows the current culture's
            ' date format.
            strValores = strValores & ",'" & Now & "'"

            strCampos = strCampos & ",strComentarios"
            strValores = strValores & ",'Estado Actual Cuentas " & seAño.EditValue & "'"

            strCampos = strCampos & ",strEXT"
            strValores = strValores & ",'xlsx'"

            strCampos = strCampos & ",strTipoDoc"
            strValores = strValores & ",'COMPARTIDOS'"

            strCampos = strCampos & ",bolAdjunto"
            strValores = strValores & "," & 0

            strCampos = strCampos & ",strNombreArchivo"
            strValores = strValores & ",'Estado Actual Cuentas " & seAño.EditValue & "'"

            strSentenciaSQL = "INSERT INTO Docu_Fotos (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSentenciaSQL)

            ' Passes the new id and the local nuevo.xlsx path to GuardarArchivo, so the file in
            ' the startup folder is what gets stored for the new record.
            objFunciones.GuardarArchivo(numID, Application.StartupPath & "\nuevo.xlsx")

            ' Reads the just-stored content back by strComentarios, so both branches load the
            ' document through the same AbrirArchivo call.
            strSentenciaSQL = "SELECT numID, memFichero FROM Docu_Fotos WHERE strComentarios='Estado Actual Cuentas " & seAño.EditValue & "'"
            Datos = objFunciones.LlenarDataTable(strSentenciaSQL)
            If Datos.Rows.Count > 0 Then
                Fila = Datos.Rows(0)
                Buffer = Fila("memFichero")
            End If

            ' From here on the steps match the existing-record branch: load the bytes, then record
            ' the id and working path on the control.
            CtlHojaCalculo1.SpreadsheetControl1.LoadDocument(objFunciones.AbrirArchivo(Application.StartupPath & "\nuevo.xlsx", Buffer))

            CtlHojaCalculo1.IdLinea = Fila("numID")
            CtlHojaCalculo1.strRutaArchivoTemporal = Application.StartupPath & "\nuevo.xlsx"
        End If

    End Sub
End Class
