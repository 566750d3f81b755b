' Keeps route sheets and the monthly payroll of operators consistent with sales documents.
' ControlCambioFechas is a check only, and it reports whether a document's new dates shrink its
' stored period. EliminarHojaRuta first clears the payroll day cells of every operator on the
' document's route services. It then deletes those operator rows, calls TotalizarNomina to
' recompute totals and drop empty months, and finally deletes the route rows.
Imports System.Data.SqlClient

Module modHojaRuta

#Region "TRANSPORTE"

    ''' <summary>
    ''' Returns True only when the document has a route service and the new period is narrower: the
    ''' start is later than fecFechaSolicitud or the end is earlier than fecFechaEntrega. With
    ''' stored days 1–10, new days 3–10 give True, and new days 1–12 give False.
    ''' </summary>
    Public Function ControlCambioFechas(sTabla As String, sNumDoc As String, sNombreCampoDoc As String, fFechaIni As Date, fFechaFin As Date) As Boolean
        'Se llama en las funciones de actualizar(no duplicar) en el caso de modificar las fechas de 
        'presupuestos, pedidos y albaranes y preguntar si se quiere actualizar solo el texto de los documentos o tambien el transporte


        Dim strSqlDatosRuta As String
        Dim dtblDatosRuta As DataTable

        ' sTabla and sNombreCampoDoc are placed into the SQL as names, so they must be real table
        ' and column names. Only sNumDoc is quoted.
        strSqlDatosRuta = "SELECT strNumServicio FROM ServiciosAlqRuta WHERE " & sNombreCampoDoc & " ='" & Replace(sNumDoc, "'", "''") & "'"
        dtblDatosRuta = objFunciones.LlenarDataTable(strSqlDatosRuta)

        If dtblDatosRuta.Rows.Count > 0 Then
            Dim drowDatosRuta As DataRow

            strSqlDatosRuta = "SELECT fecFechaSolicitud, fecFechaEntrega FROM " & sTabla & " WHERE " & sNombreCampoDoc & " ='" & Replace(sNumDoc, "'", "''") & "'"
            dtblDatosRuta = objFunciones.LlenarDataTable(strSqlDatosRuta)

            If dtblDatosRuta.Rows.Count > 0 Then
                drowDatosRuta = dtblDatosRuta.Rows(0)
                If fFechaIni <> drowDatosRuta("fecFechaSolicitud") Then
                    '//Comprobamos si se ha movido hacia delante
                    If fFechaIni > drowDatosRuta("fecFechaSolicitud") Then Return True
                End If

                If fFechaFin <> drowDatosRuta("fecFechaEntrega") Then
                    If fFechaFin < drowDatosRuta("fecFechaEntrega") Then Return True
                End If
            End If
        End If

        Return False
    End Function
    Public Sub EliminarHojaRuta(sTipoDoc As String, sNumDoc As String, sNombreCampoDoc As String)

        Dim sqlStr As String
        Dim drowRuta As DataRow
        Dim dtblRuta As DataTable
        Dim drowOpe As DataRow
        Dim dtblOpe As DataTable
        Dim nDia As Integer
        Dim nMes As Integer
        Dim nAño As Integer

        sqlStr = "SELECT strNumServicio FROM ServiciosAlqRuta WHERE " & sNombreCampoDoc & "='" & Replace(sNumDoc, "'", "''") & "' ORDER BY strNumServicio"
        dtblRuta = objFunciones.LlenarDataTable(sqlStr)

        If dtblRuta.Rows.Count > 0 Then
            For Each drowRuta In dtblRuta.Rows
                '-----------------------------------------------------------------
                'Nomina
                '-----------------------------------------------------------------

                sqlStr = "SELECT fecFechaDia, strNumServicio, numCdOperario, fecFechaDia, numImporteDia FROM ServiciosAlqRuta_Oper WHERE strNumServicio='" & Replace(drowRuta("strNumServicio").ToString(), "'", "''") & "' "
                dtblOpe = objFunciones.LlenarDataTable(sqlStr)

                If dtblOpe.Rows.Count > 0 Then
                    For Each drowOpe In dtblOpe.Rows
                        '//Borramos de la nomina los operarios
                        nDia = DateAndTime.Day(drowOpe("fecFechaDia"))
                        nMes = Month(drowOpe("fecFechaDia"))
                        nAño = Year(drowOpe("fecFechaDia"))

                        sqlStr = "UPDATE ServiciosAlqRuta_Nomina SET strNumOrdenDia" & nDia & "='', numDia" & nDia & "=0 WHERE numCdOperario=" & drowOpe("numCdOperario") & " AND numMes=" & nMes & " AND numAño=" & nAño
                        objFunciones.ExecuteSql(sqlStr)
                    Next
                End If

                ' Operator rows are deleted only after the payroll is cleared, because their dates
                ' and operator codes locate the payroll cells.
                sqlStr = "DELETE FROM ServiciosAlqRuta_Oper WHERE strNumServicio='" & Replace(drowRuta("strNumServicio").ToString(), "'", "''") & "' "
                objFunciones.ExecuteSql(sqlStr)
            Next
        End If

        ' Runs once after all the cells are cleared and recomputes every payroll row, not only the
        ' affected ones.
        TotalizarNomina()

        '-----------------------------------------------------------------
        'Hoja de Ruta
        '-----------------------------------------------------------------
        Select Case sTipoDoc
            ' Only "Pedido Venta" and "Albarán Venta" build the route delete. Each uses its own
            ' fixed column instead of sNombreCampoDoc.
            Case "Pedido Venta"
                sqlStr = "DELETE FROM ServiciosAlqRuta WHERE strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
            Case "Albarán Venta"
                sqlStr = "DELETE FROM ServiciosAlqRuta WHERE strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        End Select

        objFunciones.ExecuteSql(sqlStr)
    End Sub
    ''' <summary>
    ''' Has no WHERE, so it touches every payroll row. It first sets numImporteMes to the sum of
    ''' numDia1 to numDia31: 50 on day 3 plus 40 on day 4 gives 90. It then deletes the rows whose
    ''' 31 day amounts are all zero.
    ''' </summary>
    Public Sub TotalizarNomina()
        Dim sqlStr As String

        sqlStr = "UPDATE ServiciosAlqRuta_Nomina SET numImporteMes= numDia1 + numDia2 +  numDia3 + numDia4 + numDia5 + numDia6 + numDia7 + numDia8 + numDia9 + numDia10 + numDia11 + numDia12 + numDia13 + numDia14 + numDia15 + numDia16 + numDia17 + numDia18 + numDia19 + numDia20 + numDia21 + numDia22 + numDia23 + numDia24 + numDia25 + numDia26 + numDia27 + numDia28 + numDia29 + numDia30 + numDia31 "
        objFunciones.ExecuteSql(sqlStr)

        sqlStr = "DELETE FROM ServiciosAlqRuta_Nomina WHERE numDia1=0 AND numDia2=0 AND numDia3=0 AND numDia4=0 AND numDia5=0 AND numDia6=0 AND numDia7=0 AND numDia8=0 AND numDia9=0 AND numDia10=0 AND numDia11=0 AND numDia12=0 AND numDia13=0 AND numDia14=0 AND numDia15=0 AND numDia16=0 AND numDia17=0 AND numDia18=0 AND numDia19=0 AND numDia20=0 AND numDia21=0 AND numDia22=0 AND numDia23=0 AND numDia24=0 AND numDia25=0 AND numDia26=0 AND numDia27=0 AND numDia28=0 AND numDia29=0 AND numDia30=0 AND numDia31=0 "
        objFunciones.ExecuteSql(sqlStr)
    End Sub

#End Region

End Module
