' Builds and prints a yearly table, Modelo347, of customers (sales) or suppliers (purchases) whose
' combined invoice amounts for the year in txtAño exceed 3005.06. A click on nbVentas or nbCompras
' clamps the year and then runs Ventas or Compras. Those methods empty Modelo347, insert one row
' for each qualifying customer or supplier with its yearly total, then call DesglosarTR to fill
' the four quarterly columns and finally CargarRegistros. Every amount adds numTotalFactura of
' ordinary invoices to numIMPTOTALesp of invoices flagged bolUtilPREesp, and cboSerie can leave
' one invoice series out. The active mode is kept only as the LimeGreen back color of nbVentas,
' which nbImprimir reads to pick the sales or purchase report for each selected grid row.
Partial Public Class frmMod347
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Splits the yearly total of every row already in Modelo347 into the four quarters, so it must
    ''' run after Ventas or Compras has inserted the rows. For each row and quarter it runs the same
    ''' two sums as the yearly pass, limited to that quarter's dates, and writes the result back
    ''' with an UPDATE keyed by numCodigo.
    ''' </summary>
    Private Sub DesglosarTR()
        Dim sSql As String
        Dim rExp As DataRow
        Dim tsTrimesPres As DataTable
        Dim drTrimesPres As DataRow
        Dim tsTrimesCob As DataTable
        Dim drTrimesCob As DataRow
        ' Indexes 1 to 4 hold the first and last day of each quarter. Index 0 is never filled.
        Dim sFechaD(4), sFechaA(4), sYear As String
        Dim st As Decimal         'Salve el Total de cada Trimestre
        Dim nn As Integer

        ' TRIMESTRES only chooses the date-literal format. It is fixed at 0 here.
        Dim TRIMESTRES As Integer

        TRIMESTRES = 0

        ' A year of 0 is replaced by the current one. The year text then becomes the prefix of
        ' every quarter boundary.
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now)
        sYear = txtAño.EditValue

        'Calcular Fechas de Inicio y Fin del Trimestre
        If TRIMESTRES = 1 Then
            sFechaD(1) = sYear & "-01-01"
            sFechaA(1) = sYear & "-03-31"
            sFechaD(2) = sYear & "-04-01"
            sFechaA(2) = sYear & "-06-30"
            sFechaD(3) = sYear & "-07-01"
            sFechaA(3) = sYear & "-09-30"
            sFechaD(4) = sYear & "-10-01"
            sFechaA(4) = sYear & "-12-31"
        Else
            ' With TRIMESTRES at 0 this compact form is the one built. For year 2023, quarter 2
            ' runs from "20230401" to "20230630". The four ranges follow each other and together
            ' span the same first-to-last-day interval used by the yearly sums.
            sFechaD(1) = sYear & "0101"
            sFechaA(1) = sYear & "0331"
            sFechaD(2) = sYear & "0401"
            sFechaA(2) = sYear & "0630"
            sFechaD(3) = sYear & "0701"
            sFechaA(3) = sYear & "0930"
            sFechaD(4) = sYear & "1001"
            sFechaA(4) = sYear & "1231"
        End If

        'Seleccionar Registros de Clientes/Proveedores
        '-----------------------------------------------------------------------
        sSql = "SELECT * FROM Modelo347 ORDER BY numCodigo"
        ' Every row is read, of either type. The table was emptied by the caller, so it holds only
        ' the rows just inserted.
        Dim rs As DataTable = objFunciones.LlenarDataTable(sSql)

        For Each rExp In rs.Rows
            ' strTipo was written as 'Ventas' or 'Compras' by the insert pass. Any other value
            ' falls to the supplier branch.
            If rExp("strTipo") = "Ventas" Then
                For nn = 1 To 4
                    'Sumar los Importes desglosados Por Facturas Iva y Facturas de Riesgo
                    Dim strSeries As String
                    ' "#" means no series filter. Any letter excludes invoices of that series
                    ' through the not-equal test, and doubling quotes keeps the value inside its
                    ' SQL literal.
                    If cboSerie.Text <> "#" Then
                        strSeries = " AND FacClientes.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
                    End If
                    ' st is reset for each quarter. A quarter with no matching invoices therefore
                    ' writes 0 rather than the previous quarter's value.
                    st = 0
                    ' This query gives the ordinary-invoice part (bolUtilPREesp = 0). The
                    ' Clientes.bNoMod347 = 0 test in WHERE drops any invoice whose client has no
                    ' match, even though the join is LEFT OUTER.
                    sSql = "SELECT SUM(FacClientes.numTotalFactura) AS nTRIMESTRE, FacClientes.numCdCliente " &
                            "FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
                            "WHERE FacClientes.fecFecha>='" & sFechaD(nn) & "' AND FacClientes.fecFecha <='" & sFechaA(nn) & "' " & strSeries & " AND Clientes.bNoMod347 = 0 AND " &
                            "FacClientes.numCdCliente = " & rExp("numCodigo") &
                            " AND (FacClientes.bolUtilPREesp = 0) " &
                            "GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"

                    ' GROUP BY on a single customer code yields at most one row. No row means no
                    ' ordinary invoices in the quarter, and st stays 0.
                    tsTrimesPres = objFunciones.LlenarDataTable(sSql)
                    If tsTrimesPres.Rows.Count > 0 Then
                        drTrimesPres = tsTrimesPres.Rows(0)
                        st = drTrimesPres("nTRIMESTRE")
                    End If
                    ' This query gives the flagged-invoice part (bolUtilPREesp = 1), summing
                    ' numIMPTOTALesp instead of numTotalFactura.
                    sSql = "SELECT SUM(FacClientes.numIMPTOTALesp) AS nTRIMESTRE, FacClientes.numCdCliente " &
                            "FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
                            "WHERE FacClientes.fecFecha>='" & sFechaD(nn) & "' AND FacClientes.fecFecha <='" & sFechaA(nn) & "' " & strSeries & " AND Clientes.bNoMod347 = 0 AND " &
                            "FacClientes.numCdCliente = " & rExp("numCodigo") & " AND (FacClientes.bolUtilPREesp = 1) " &
                            "GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"

                    tsTrimesCob = objFunciones.LlenarDataTable(sSql)
                    If tsTrimesCob.Rows.Count > 0 Then
                        drTrimesCob = tsTrimesCob.Rows(0)
                        ' Adding rather than assigning keeps the ordinary part. For example, 1200
                        ' ordinary plus 300 flagged stores 1500 for that quarter.
                        st += drTrimesCob("nTRIMESTRE")
                    End If
                    ' The column name is built from the quarter index: nn = 3 targets num3Tr. The
                    ' amount is formatted through objFunciones.PuntosXComas before it goes into
                    ' the SQL text.
                    sSql = "UPDATE Modelo347 SET num" & nn & "Tr=" & objFunciones.PuntosXComas(st, 0) & " " &
                            "WHERE numCodigo=" & rExp("numCodigo")
                    objFunciones.ExecuteSql(sSql)
                Next
            Else
                ' Supplier rows repeat the same two-sum pattern against FacProveedores. Here no
                ' bNoMod347 condition is added, matching the yearly purchase pass.
                For nn = 1 To 4
                    'Sumar los Importes desglosados Por Facturas Iva y Facturas de Riesgo
                    Dim strSeries As String
                    If cboSerie.Text <> "#" Then
                        strSeries = " AND FacProveedores.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
                    End If
                    st = 0
                    ' Supplier invoices use the column spelled numCdProvedor, joined to
                    ' Proveedores.numCdProveedor. Both spellings must stay as written.
                    sSql = "SELECT SUM(FacProveedores.numTotalFactura) AS nTRIMESTRE, FacProveedores.numCdProvedor " &
                            "FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                            "WHERE FacProveedores.fecFecha>='" & sFechaD(nn) & "' AND FacProveedores.fecFecha <='" & sFechaA(nn) & "' " & strSeries & " AND " &
                            "FacProveedores.numCdProvedor = " & rExp("numCodigo") &
                            " AND (FacProveedores.bolUtilPREesp = 0) " &
                            "GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"

                    tsTrimesPres = objFunciones.LlenarDataTable(sSql)
                    If tsTrimesPres.Rows.Count > 0 Then
                        drTrimesPres = tsTrimesPres.Rows(0)
                        st = drTrimesPres("nTRIMESTRE")
                    End If
                    sSql = "SELECT SUM(FacProveedores.numIMPTOTALesp) AS nTRIMESTRE, FacProveedores.numCdProvedor " &
                            "FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                            "WHERE FacProveedores.fecFecha>='" & sFechaD(nn) & "' AND FacProveedores.fecFecha <='" & sFechaA(nn) & "' " & strSeries & " AND " &
                            "FacProveedores.numCdProvedor = " & rExp("numCodigo") & " AND (FacProveedores.bolUtilPREesp = 1) " &
                            "GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"

                    tsTrimesCob = objFunciones.LlenarDataTable(sSql)
                    If tsTrimesCob.Rows.Count > 0 Then
                        drTrimesCob = tsTrimesCob.Rows(0)
                        st += drTrimesCob("nTRIMESTRE")
                    End If
                    ' Writes num1Tr to num4Tr for the supplier row in the same way as the sales
                    ' branch.
                    sSql = "UPDATE Modelo347 SET num" & nn & "Tr=" & objFunciones.PuntosXComas(st, 0) & " " &
                            "WHERE numCodigo=" & rExp("numCodigo")
                    objFunciones.ExecuteSql(sSql)
                Next
            End If

        Next rExp
    End Sub
    ''' <summary>
    ''' Recomputes the sales declaration for the year in txtAño. It deletes every Modelo347 row,
    ''' inserts one row for each customer whose yearly total exceeds 3005.06, then splits those
    ''' totals by quarter and reloads.
    ''' </summary>
    Public Sub Ventas()
        Dim TRIMESTRES As Integer = 0
        ' The table is cleared first so that a sales run and a purchase run never mix rows.
        ' Whatever the other mode produced is lost.
        Dim sSql As String = "DELETE FROM Modelo347"
        objFunciones.ExecuteSql(sSql)
        Dim sCampos, sValores As String
        Dim nCodigo As Long
        Dim st As Decimal         'Salvará el Total Nº de Operaciones
        ' Unlike DesglosarTR, no check for 0 is made here. The click handlers clamp the year
        ' before calling.
        Dim sYear As String = txtAño.EditValue
        Dim sFecha1, sFecha2 As String

        ' TRIMESTRES is 0, so the range becomes, for example, "20230101" to "20231231".
        If TRIMESTRES = 1 Then
            sFecha1 = sYear & "-01-01"
            sFecha2 = sYear & "-12-31"
        Else
            sFecha1 = sYear & "0101"
            sFecha2 = sYear & "1231"
        End If

        'Seleccionar Registros de Exportación
        '-----------------------------------------------------------------------
        Dim strSeries As String = ""
        ' The same series exclusion is applied to the candidate list and to both sums, so they
        ' agree on which invoices count.
        If cboSerie.Text <> "#" Then
            strSeries = " AND FacClientes.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
        End If
        ' The candidate list is every distinct customer with at least one invoice in the year,
        ' excluding customers marked bNoMod347. The INNER JOIN drops invoices whose customer
        ' record is missing.
        sSql = "SELECT DISTINCT FacClientes.numCdCliente, Clientes.strNombre, Clientes.strNif, Clientes.strPoblaci, Clientes.strEmail, Clientes.strCodPos " &
            "FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
            "WHERE        (FacClientes.fecFecha >= '" & sFecha1 & "') AND (FacClientes.fecFecha <= '" & sFecha2 & "') AND (Clientes.bNoMod347 = 0) " & strSeries & " "

        ' An empty result skips the whole insert loop. DesglosarTR and CargarRegistros still run
        ' on the emptied table.
        Dim rsClientes As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim rCliente As DataRow
        If rsClientes.Rows.Count > 0 Then
            rCliente = rsClientes.Rows(0)

            For Each rCliente In rsClientes.Rows
                'Sumar los Importes desglosados Por Facturas Iva y Facturas de Riesgo
                st = 0
                ' Yearly sum of ordinary invoices (bolUtilPREesp = 0) for this one customer.
                sSql = "SELECT SUM(FacClientes.numTotalFactura) AS TOTAL, FacClientes.numCdCliente " &
                        "FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
                        "WHERE FacClientes.fecFecha>='" & sFecha1 & "' AND FacClientes.fecFecha <='" & sFecha2 & "' " & strSeries & " AND Clientes.bNoMod347 = 0 AND " &
                        "FacClientes.numCdCliente = " & rCliente("numCdCliente") &
                        " AND (FacClientes.bolUtilPREesp = 0) " &
                        "GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"

                ' No row means the customer has only flagged invoices, and st stays 0.
                Dim tsImporte As DataTable = objFunciones.LlenarDataTable(sSql)
                Dim drImporte As DataRow
                If tsImporte.Rows.Count > 0 Then
                    drImporte = tsImporte.Rows(0)
                    st = drImporte("TOTAL")
                End If
                ' Yearly sum of numIMPTOTALesp over flagged invoices (bolUtilPREesp = 1). This
                ' second sum is added to the first.
                sSql = "SELECT SUM(FacClientes.numIMPTOTALesp) AS TOTAL, FacClientes.numCdCliente " &
                        "FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
                        "WHERE FacClientes.fecFecha>='" & sFecha1 & "' AND FacClientes.fecFecha <='" & sFecha2 & "' " & strSeries & " AND Clientes.bNoMod347 = 0 AND " &
                        "FacClientes.numCdCliente = " & rCliente("numCdCliente") & " AND (FacClientes.bolUtilPREesp = 1) " &
                        "GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"

                Dim tsImporteEsp As DataTable = objFunciones.LlenarDataTable(sSql)
                Dim drImporteEsp As DataRow
                If tsImporteEsp.Rows.Count > 0 Then
                    drImporteEsp = tsImporteEsp.Rows(0)
                    ' For example, 2000 ordinary plus 1500 flagged gives st = 3500, which passes
                    ' the threshold below. A total of exactly 3005.06 is not inserted, because the
                    ' test is strictly greater.
                    st = st + drImporteEsp("TOTAL")
                End If
                'Miramos si el total de la operación > 3005,06
                If st > 3005.06 Then
                    'Calcular y Asignar Nº Factura---------------------------
                    sCampos = "numId"
                    ' Each inserted row gets a numId from objFunciones.ContadorPorMaximo over
                    ' Modelo347.numId, fetched just before its own INSERT.
                    nCodigo = objFunciones.ContadorPorMaximo("Modelo347", "numId")
                    sValores = CStr(nCodigo)

                    sCampos = sCampos & ",numCodigo"
                    ' numCodigo holds the customer code. DesglosarTR and the print filter both
                    ' locate the row by this value.
                    sValores = sValores & "," & rCliente("numCdCliente")

                    sCampos = sCampos & ",strNombre"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rCliente("strNombre")) & "'"

                    sCampos = sCampos & ",strNif"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rCliente("strNif")) & "'"

                    sCampos = sCampos & ",strCodPos"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rCliente("strCodPos")) & "'"

                    sCampos = sCampos & ",strPoblaci"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rCliente("strPoblaci")) & "'"
                    sCampos = sCampos & ",numTotal"
                    ' numTotal stores the combined yearly amount, formatted the same way as the
                    ' quarterly columns.
                    sValores = sValores & "," & objFunciones.PuntosXComas(st, 0)

                    sCampos = sCampos & ",strYear"
                    ' strYear records the year the row was computed for.
                    sValores = sValores & ",'" & txtAño.EditValue & "'"

                    sCampos = sCampos & ",strTipo"
                    sValores = sValores & ",'Ventas'"

                    sCampos = sCampos & ",strEmail"
                    ' Email goes through QuitarNulo and quote doubling, while the other text
                    ' fields go through CaracterNoValido.
                    sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(rCliente("strEmail")), "'", "''") & "'"

                    ' Column and value lists are built in step, so each added column must add its
                    ' value at the same point.
                    sSql = "INSERT INTO Modelo347 (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)
                End If
            Next
        End If
        ' The quarterly split must follow the inserts, because it only updates rows that already
        ' exist.
        DesglosarTR()
        CargarRegistros()
    End Sub
    ''' <summary>
    ''' Same process as Ventas for suppliers: clear Modelo347, insert suppliers above 3005.06 with
    ''' strTipo 'Compras', then split by quarter and reload.
    ''' </summary>
    Public Sub Compras()
        Dim TRIMESTRES As Integer = 0
        Dim sSql As String = "DELETE FROM Modelo347"
        objFunciones.ExecuteSql(sSql)
        Dim sCampos, sValores As String
        Dim nCodigo As Long
        Dim st As Decimal         'Salvará el Total Nº de Operaciones
        Dim sYear As String = txtAño.EditValue
        Dim sFecha1, sFecha2 As String

        If TRIMESTRES = 1 Then
            sFecha1 = sYear & "-01-01"
            sFecha2 = sYear & "-12-31"
        Else
            sFecha1 = sYear & "0101"
            sFecha2 = sYear & "1231"
        End If

        'Seleccionar Registros de Exportación
        '-----------------------------------------------------------------------
        Dim strSeries As String = ""
        If cboSerie.Text <> "#" Then
            strSeries = " AND FacProveedores.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
        End If
        ' Unlike the sales list, suppliers are not filtered by any bNoMod347 flag. Every supplier
        ' with an invoice in the year is a candidate.
        sSql = "SELECT DISTINCT FacProveedores.numCdProvedor, Proveedores.strNombre, Proveedores.strNif, Proveedores.strPoblaci, Proveedores.strEmail, Proveedores.strCodPos " &
                    "FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                    "WHERE        (FacProveedores.fecFecha >= '" & sFecha1 & "') AND (FacProveedores.fecFecha <= '" & sFecha2 & "') " & strSeries

        ' An empty supplier list leaves Modelo347 empty before the quarterly split and the reload.
        Dim rsProveedores As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim rProveedor As DataRow
        If rsProveedores.Rows.Count > 0 Then
            rProveedor = rsProveedores.Rows(0)

            For Each rProveedor In rsProveedores.Rows
                'Sumar los Importes desglosados Por Facturas Iva y Facturas de Riesgo
                st = 0
                sSql = "SELECT SUM(FacProveedores.numTotalFactura) AS TOTAL, FacProveedores.numCdProvedor " &
                        "FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                        "WHERE FacProveedores.fecFecha>='" & sFecha1 & "' AND FacProveedores.fecFecha <='" & sFecha2 & "' " & strSeries & " AND " &
                        "FacProveedores.numCdProvedor = " & rProveedor("numCdProvedor") &
                        " AND (FacProveedores.bolUtilPREesp = 0) " &
                        "GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"
                Dim tsImporte As DataTable = objFunciones.LlenarDataTable(sSql)
                Dim drImporte As DataRow
                If tsImporte.Rows.Count > 0 Then
                    drImporte = tsImporte.Rows(0)
                    st = drImporte("TOTAL")
                End If
                sSql = "SELECT SUM(FacProveedores.numIMPTOTALesp) AS TOTAL, FacProveedores.numCdProvedor " &
                        "FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                        "WHERE FacProveedores.fecFecha>='" & sFecha1 & "' AND FacProveedores.fecFecha <='" & sFecha2 & "' " & strSeries & " AND " &
                        "FacProveedores.numCdProvedor = " & rProveedor("numCdProvedor") & " AND (FacProveedores.bolUtilPREesp = 1) " &
                        "GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"

                Dim tsImporteEsp As DataTable = objFunciones.LlenarDataTable(sSql)
                Dim drImporteEsp As DataRow
                If tsImporteEsp.Rows.Count > 0 Then
                    drImporteEsp = tsImporteEsp.Rows(0)
                    ' Flagged supplier invoices add their numIMPTOTALesp to the ordinary total
                    ' before the threshold test.
                    st = st + drImporteEsp("TOTAL")
                End If
                'Miramos si el total de la operación > 3005,06
                If st > 3005.06 Then
                    'Calcular y Asignar Nº Factura---------------------------
                    sCampos = "numId"
                    ' The numId is fetched fresh for each INSERT, as in the sales pass.
                    nCodigo = objFunciones.ContadorPorMaximo("Modelo347", "numId")
                    sValores = CStr(nCodigo)

                    sCampos = sCampos & ",numCodigo"
                    sValores = sValores & "," & rProveedor("numCdProvedor")

                    sCampos = sCampos & ",strNombre"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rProveedor("strNombre")) & "'"

                    sCampos = sCampos & ",strNif"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rProveedor("strNif")) & "'"

                    sCampos = sCampos & ",strCodPos"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rProveedor("strCodPos")) & "'"

                    sCampos = sCampos & ",strPoblaci"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(rProveedor("strPoblaci")) & "'"

                    sCampos = sCampos & ",numTotal"
                    sValores = sValores & "," & objFunciones.PuntosXComas(st, 0)

                    sCampos = sCampos & ",strYear"
                    sValores = sValores & ",'" & txtAño.EditValue & "'"

                    sCampos = sCampos & ",strTipo"
                    sValores = sValores & ",'Compras'"

                    sCampos = sCampos & ",strEmail"
                    ' The strEmail column is filled from the Proveedores row.
                    sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(rProveedor("strEmail")), "'", "''") & "'"

                    sSql = "INSERT INTO Modelo347 (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)
                End If
            Next
        End If
        ' The split runs over the rows just inserted, which all carry strTipo 'Compras', so only
        ' DesglosarTR's supplier branch is used.
        DesglosarTR()
        CargarRegistros()
    End Sub
    ''' <summary>
    ''' Prepares the form: grid helpers for both banded views, the series list, the default year and
    ''' a read-only result grid. Modelo347 is not recalculated until a mode button is clicked.
    ''' </summary>
    Private Sub frmMod347_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")
        ' Both calls write to the same clsColorearRejilla field. Only the second object remains
        ' referenced there.
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView347, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView2, False)

        objBuscarGrid.InicializaControlBuscar(GridControl1, BandedGridView2, Me.Name, scBuscar2, False)
        objBuscarGrid.InicializaControlBuscar(GridControl347, BandedGridView347, Me.Name, scBuscar, False)

        ' The series list is "#" for no exclusion, then the letters A to Z from character codes 65
        ' to 90.
        cboSerie.Properties.Items.Add("#")
        For nn As Integer = 65 To 90
            cboSerie.Properties.Items.Add(Chr(nn))
        Next

        ' The year defaults to the current one. The "#" setting below means no series is excluded
        ' at first.
        txtAño.EditValue = Year(Now)
        BandedGridView347.OptionsBehavior.Editable = False
        cboSerie.Text = "#"
    End Sub

    ''' <summary>
    ''' Runs the sales calculation inside the wait form and then marks nbVentas as the active mode.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        AbrirFrmEspere()
        sGrupoDoc = "Factura de Ventas"
        LlenarFormatos()
        ' Clamps the year to the range 2002 to the current year. For example, 1999 or next year
        ' both become the current year before Ventas reads it.
        If txtAño.EditValue < 2002 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue > Year(Now) Then txtAño.EditValue = Year(Now)
        sCliPro = "CLIENTES"
        Ventas()
        ' Colors for nbCompras are chosen by palette name. With any other palette, nbCompras keeps
        ' whatever colors it had.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If
        ' LimeGreen on nbVentas is the marker nbImprimir checks to choose the sales report.
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White

        CerrarFrmEspere()


    End Sub

    ''' <summary>
    ''' Runs the purchase calculation after the same year clamp and then makes nbCompras the
    ''' highlighted button.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        AbrirFrmEspere()
        sGrupoDoc = "Factura de Compras"
        LlenarFormatos()
        If txtAño.EditValue < 2002 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue > Year(Now) Then txtAño.EditValue = Year(Now)
        sCliPro = "PROVEEDORES"
        ' Compras empties Modelo347 first, so any sales rows shown before are replaced.
        Compras()

        ' The other button is put back to its plain look, or to the Calmness or Sharpness one.
        ' The LimeGreen set below then marks the active mode for printing.
        nbVentas.Appearance.BackColor = Color.Empty
        nbVentas.Appearance.ForeColor = Color.Empty
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.BackColor = Color.WhiteSmoke
            nbVentas.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.BackColor = Color.Transparent
            nbVentas.Appearance.ForeColor = Color.White
        End If
        nbCompras.Appearance.BackColor = Color.LimeGreen
        nbCompras.Appearance.ForeColor = Color.White

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Prints one report for each grid row whose bolSelected cell is True, filtered to that row's
    ''' numCodigo. The report kind follows the mode last run.
    ''' </summary>
    Private Sub nbImprimir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimir.ElementClick
        Dim nCuantos, n As Integer
        Dim sNombreInf, sDescripInf, sFiltroInf As String
        Dim bDirectoImp As Boolean
        ' With no rows there is nothing to print, and no question is asked.
        If BandedGridView347.RowCount = 0 Then Return
        Dim result = objMsgBoxVoz.Show("¿Desea imprimir el Modelo 347?", False, True, False, "", "")
        ' Any answer other than Yes cancels before the wait form opens.
        If result <> MsgBoxResult.Yes Then Return

        AbrirFrmEspere()
        ' Only the LimeGreen back color of nbVentas selects sales. Every other state, including
        ' before any calculation, prints the purchase report.
        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            nCuantos = BandedGridView347.RowCount
            For n = 0 To nCuantos - 1
                ' Rows are visited by handle 0 to RowCount-1. Only rows whose bolSelected cell is
                ' True produce a report.
                If BandedGridView347.GetRowCellValue(n, "bolSelected") = True Then
                    sNombreInf = "Modelo 347 Ventas"
                    sDescripInf = "Modelo 347 Ventas"
                    ' The filter is handed to objInformes.MuestraFormatos as text. For a row with
                    ' numCodigo 57 it is " WHERE numCodigo=57".
                    sFiltroInf = " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(n, "numCodigo")
                    bDirectoImp = True
                    objInformes.MuestraFormatos(sNombreInf, sDescripInf, sFiltroInf, bDirectoImp, "")
                End If
            Next n
        Else
            nCuantos = BandedGridView347.RowCount
            For n = 0 To nCuantos - 1
                If BandedGridView347.GetRowCellValue(n, "bolSelected") = True Then
                    sNombreInf = "Modelo 347 Compras"
                    sDescripInf = "Modelo 347 Compras"
                    sFiltroInf = " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(n, "numCodigo")
                    ' The purchase report passes bDirectoImp as False, while the sales branch
                    ' passes True. This flag is the only argument, besides the names, that differs
                    ' between the two.
                    bDirectoImp = False
                    objInformes.MuestraFormatos(sNombreInf, sDescripInf, sFiltroInf, bDirectoImp, "")
                End If
            Next n
        End If
        CerrarFrmEspere()
    End Sub

End Class
