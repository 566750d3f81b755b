''' <summary>
''' Builds a per-user monthly calendar of ordered quantities per reference and warehouse for a
''' chosen date range, and lets the user open the orders behind any day. The filter button clears
''' the user's rows in MaterialPedido_tmp and MaterialPedidoDocs_tmp and reads ControlDisponibles.
''' For each grouped row it adds the ordered quantity to one day column of the summary table, and
''' InsertarInfoPedido writes a detail row carrying the order's header data. CargarResumen then
''' binds the summary grid to that table. Both tables share a yyyyMMdd day key, strIdDia, which the
''' cell click handler rebuilds to load matching details into the second grid. The style and draw
''' handlers mark day cells whose quantity exceeds stock and cells holding any nonzero quantity.
''' </summary>
Public Class frmControlDisponibilidad
    Private bNoCalcuPresuDispoActual As Boolean
    ''' <summary>
    ''' Passed to CrearColumnasGrid when the summary grid is built. It starts False, so the first
    ''' CargarResumen call passes False; it is set True at the end of that call, so every later
    ''' filter passes True.
    ''' </summary>
    Private bGridSoloconsulta As Boolean
    Sub New()

        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a 'InitializeComponent()'.

    End Sub
    ''' <summary>
    ''' Initialises the form through objFunciones and reads bNoCalcuPresuDispoActual from record 1
    ''' of ConfiguracionGeneral. It attaches the row colouring helper to both grid views and ties
    ''' the search box scBuscar to the summary grid. The summary itself is filled only by
    ''' btnFiltrar_Click.
    ''' </summary>
    Private Sub frmControlDisponibilidad_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, 0, 3, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdResumenRefView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdInfoPedidosView, False)

        objBuscarGrid.InicializaControlBuscar(grdResumenRef, grdResumenRefView, Me.Name, scBuscar, True)

    End Sub

    ''' <summary>
    ''' Rebuilds the user's summary and detail temp tables for the chosen range, then reloads the
    ''' summary grid. Both dates must be valid and the start must not be after the end; otherwise
    ''' the offending picker is reopened and no table is touched.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        If Not IsDate(dtDeFecha.EditValue) Then
            dtDeFecha.ShowPopup()
            Exit Sub
        End If
        If Not IsDate(dtAFecha.EditValue) Then
            dtAFecha.ShowPopup()
            Exit Sub
        End If
        If CDate(dtDeFecha.EditValue) > CDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If
        ' The wait form covers the deletes and the per-row queries below, which run one database
        ' call after another, and it is closed after CargarResumen.
        AbrirFrmEspere()

        Dim sSql As String

        ''Borramos Tmp de Pedido
        sSql = "DELETE FROM MaterialPedido_tmp WHERE nIdUsuario = " & objFunciones.UsuarioNum
        ' The user's earlier results in both temp tables are removed first, so each filter starts
        ' from empty and rows from a previous range never mix with the new ones. Rows of other
        ' users, which differ in nIdUsuario, are left alone.
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM MaterialPedidoDocs_tmp WHERE nIdUsuario = " & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql)

        ' Only rows with an ordered quantity above zero are read, summed per warehouse, reference,
        ' day and order number. Each result row is therefore the quantity of one order for one
        ' reference, warehouse and day. The dates go in as dd/MM/yyyy text literals, and results
        ' come back sorted by reference.
        sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, " _
                & "SUM(numPedidasProve) AS nPedProv, SUM(numAlquiladasProve) AS nAlqProv, " _
                & "strReferencia, strNumPedido FROM ControlDisponibles WHERE " _
                & "fecFecha >='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") _
                & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") _
                & "' AND numPedidas > 0 GROUP BY nIdAlmacen, strReferencia, fecFecha, strNumPedido ORDER BY strReferencia "

        Dim dttCarga As DataTable

        Dim row As DataRow

        dttCarga = objFunciones.LlenarDataTable(sSql)
        ' An empty result skips the loop, but CargarResumen still runs, so the grid shows the now
        ' empty table for this user.
        If dttCarga.Rows.Count > 0 Then

            Dim nStock As Single


            row = dttCarga.Rows(0)
            ' Each source row adds its quantity to one day cell of the summary and writes one
            ' detail row. numStock is read from the per-warehouse table named Almacen plus the
            ' warehouse id, keyed by IdArticulo equal to the reference. For example, two orders
            ' for the same reference in warehouse 2, both on 5 March 2024, with nPed 3 and 2, give
            ' one summary row. Its numDia5 is first inserted as 3 and then updated to 5, and the
            ' two orders produce two detail rows keyed 20240305.
            For Each row In dttCarga.Rows

                ''Buscamos el Stock e Inc Pedido
                nStock = objFunciones.Vinculo("Almacen" & row("nIdAlmacen"), "numStock", "IdArticulo", row("strReferencia"), 1, 0, "")
                Dim nStock2 As Single = objFunciones.Vinculo("Almacen" & row("nIdAlmacen"), "nReparaciones", "IdArticulo", row("strReferencia"), 1, 0, "")
                Dim nCPreparar As Single = objFunciones.Vinculo("Almacen" & row("nIdAlmacen"), "nAgendaPend", "IdArticulo", row("strReferencia"), 1, 0, "")

                ' The warehouse code is part of the summary key and of every detail row, so the
                ' same reference in two warehouses produces separate summary rows.
                Dim nCdAlmacen As Integer = row("nIdAlmacen")
                Dim nDispo As Single


                If Not bNoCalcuPresuDispoActual Then
                    nDispo = nStock - nStock2 - nCPreparar - row("nPre") - row("nPed") - row("nAlq") + row("nPedProv") + row("nAlqProv")
                Else
                    nDispo = nStock - nStock2 - nCPreparar - row("nPed") - row("nAlq") + row("nPedProv") + row("nAlqProv")

                End If

                ''Introducimos en el TMP
                Dim fecFecha As Date
                ' The date's year, month and day are concatenated, month and day padded to two
                ' digits, to form strIdDia. For example, 15 March 2024 gives "20240315". The click handler rebuilds
                ' the key the same way, so both places must stay in step.
                fecFecha = row("fecFecha")
                Dim sIdDia As String = fecFecha.Year.ToString & fecFecha.Month.ToString("00") & fecFecha.Day.ToString("00")

                ' The summary keeps one row per reference, warehouse, year and month for this user, so
                ' each row's quantities sit beside the stock of its own warehouse.
                sSql = "SELECT strReferencia FROM MaterialPedido_tmp WHERE strReferencia='" & Replace(row("strReferencia") & "", "'", "''") _
                                            & "' AND numAño=" & fecFecha.Year.ToString _
                                            & " AND numMes=" & fecFecha.Month.ToString _
                                            & " AND numCdAlma=" & nCdAlmacen _
                                            & " AND nIdUsuario = " & objFunciones.UsuarioNum
                Dim dttDia As DataTable

                dttDia = objFunciones.LlenarDataTable(sSql)
                ' A match means an earlier source row already created the summary row for this
                ' reference, warehouse, year and month, so the quantity is merged into it.
                ' Otherwise a new row is inserted.
                If dttDia.Rows.Count > 0 Then
                    'Mezclamos
                    'Introducimos en el Tmp
                    sSql = "UPDATE MaterialPedido_tmp SET numDia" & fecFecha.Day.ToString & "=numDia" & fecFecha.Day.ToString _
                                                & "+" & row("nPed") _
                                                & ", strIdDia" & fecFecha.Day.ToString _
                                                & "='" & sIdDia _
                                                & "', numCdAlma=" & nCdAlmacen _
                                                & " WHERE strReferencia='" & Replace(row("strReferencia") & "", "'", "''") _
                                                & "' AND numAño=" & fecFecha.Year.ToString _
                                                & " AND numMes=" & fecFecha.Month.ToString _
                                                & " AND numCdAlma=" & nCdAlmacen _
                                                & " AND nIdUsuario = " & objFunciones.UsuarioNum
                    ' The day column name is built from the day number, numDia1 to numDia31, so
                    ' the quantity is added to whatever earlier orders already put on that same
                    ' day. The matching strIdDia column receives the yyyyMMdd key, while numStock
                    ' and the description keep their values from the insert.
                    objFunciones.ExecuteSql(sSql)

                    ' InsertarInfoPedido is called in both branches, so every source row, merged
                    ' or new, gets its own detail row.
                    InsertarInfoPedido(row("strReferencia"), sIdDia, row("nPed"), row("strNumPedido"), nCdAlmacen)

                Else
                    'Introducimos en el TMP
                    Dim nIdCodigo As Long = objFunciones.Contador("MaterialPedido_tmp", "A")
                    ' The insert is assembled as parallel column and value lists, each step
                    ' appending to both, so their order must match. numID comes from
                    ' objFunciones.Contador for this table.
                    Dim strCampos As String = "numID"
                    Dim strValores As String = nIdCodigo
                    strCampos = strCampos & ",numStock"
                    ' numStock is written only here, from the first source row of this key; the
                    ' UPDATE branch never changes it. The lookup depends only on reference and
                    ' warehouse, both of which are part of the key.
                    strValores = strValores & "," & nStock
                    strCampos = strCampos & ",strReferencia"
                    strValores = strValores & ",'" & Replace(row("strReferencia") & "", "'", "''") & "'"
                    strCampos = strCampos & ",strDescripcion"
                    ' The description is looked up in Articulos by reference, and its quotes are
                    ' doubled before it is embedded in the SQL.
                    Dim strDescripcion As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", row("strReferencia"), 1, 1, "")
                    strValores = strValores & ",'" & Replace(strDescripcion, "'", "''") & "'"
                    strCampos = strCampos & ",numAño"
                    strValores = strValores & "," & fecFecha.Year.ToString
                    strCampos = strCampos & ",numMes"
                    strValores = strValores & "," & fecFecha.Month.ToString
                    strCampos = strCampos & ",strMes"
                    ' strMes holds the upper-cased month name from MonthName, which follows the
                    ' current culture, and is what the Mes column displays.
                    strValores = strValores & ",'" & UCase(MonthName(fecFecha.Month, False)) & "'"
                    ' Only the day column for this row's date is set on insert. The other day
                    ' columns keep the table's defaults until later rows for the same month update
                    ' them.
                    strCampos = strCampos & ",numDia" & fecFecha.Day.ToString
                    strValores = strValores & "," & row("nPed")
                    strCampos = strCampos & ",strIdDia" & fecFecha.Day.ToString
                    strValores = strValores & ",'" & sIdDia & "'"
                    strCampos = strCampos & ",nIdUsuario"
                    strValores = strValores & "," & objFunciones.UsuarioNum
                    strCampos = strCampos & ",numCdAlma"
                    strValores = strValores & "," & nCdAlmacen

                    sSql = "INSERT INTO MaterialPedido_tmp (" & strCampos & ") VALUES (" & strValores & ")"
                    objFunciones.ExecuteSql(sSql)

                    InsertarInfoPedido(row("strReferencia"), sIdDia, row("nPed"), row("strNumPedido"), nCdAlmacen)


                End If

            Next


        End If
        ' The summary is reloaded even when no rows were found, so the grid always reflects the
        ' freshly rebuilt temp table.
        CargarResumen()
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Writes one detail row per order and day into MaterialPedidoDocs_tmp, keyed by strIdDia,
    ''' reference, warehouse and user. These are the same fields the click handler filters on.
    ''' </summary>
    Private Sub InsertarInfoPedido(sRef As String, strIdDia As String, nCPedidas As Integer, strNumPedido As String, nCdalma As Integer)

        ' numID comes from objFunciones.Contador for the detail table. Columns and values are
        ' built as two parallel lists that must stay in the same order.
        Dim nIdCodigo As Long = objFunciones.Contador("MaterialPedidoDocs_tmp", "A")
        Dim strCampos As String = "numID"
        Dim strValores As String = nIdCodigo
        strCampos = strCampos & ",nIdUsuario"
        strValores = strValores & "," & objFunciones.UsuarioNum
        strCampos = strCampos & ",strIdDia"
        strValores = strValores & ",'" & strIdDia & "'"
        strCampos = strCampos & ",numCantidad"
        ' nCPedidas is declared Integer, so the summed nPed passed by the caller is converted to
        ' Integer at the call.
        strValores = strValores & "," & nCPedidas
        strCampos = strCampos & ",strReferencia"
        strValores = strValores & ",'" & Replace(sRef, "'", "''") & "'"
        strCampos = strCampos & ",strNumPedido"
        strValores = strValores & ",'" & Replace(strNumPedido, "'", "''") & "'"
        strCampos = strCampos & ",numCdAlma"
        strValores = strValores & "," & nCdalma

        Dim sSql As String

        ''Sacamos Datos
        sSql = "SELECT strNomCliente, fecFecha, fecFechaEntrega, fecFechaSolicitud, strObserva, strNumPedido, memNotas FROM PedClientes WHERE strNumPedido='" & Replace(strNumPedido, "'", "''") & "'"
        Dim dttAux As DataTable
        Dim drRow As DataRow
        dttAux = objFunciones.LlenarDataTable(sSql)
        ' Only the first matching PedClientes header is used. If no header matches, the detail row
        ' is still inserted, but without event, customer and date fields.
        If dttAux.Rows.Count > 0 Then
            drRow = dttAux.Rows(0)
            ' The header's strObserva is stored as the event text. fecFechaSolicitud and
            ' fecFechaEntrega become the start and end dates shown as F. Inicio and F. Fin.
            strCampos = strCampos & ",strEvento"
            strValores = strValores & ",'" & Replace(drRow("strObserva") & "", "'", "''") & "'"
            strCampos = strCampos & ",strNomCliente"
            strValores = strValores & ",'" & Replace(drRow("strNomCliente") & "", "'", "''") & "'"
            strCampos = strCampos & ",fFechaInicio"
            ' Dates are written as dd/MM/yyyy text literals, the same format the filter query
            ' uses.
            strValores = strValores & ",'" & Format(drRow("fecFechaSolicitud"), "dd/MM/yyyy") & "'"
            strCampos = strCampos & ",fFechaFin"
            strValores = strValores & ",'" & Format(drRow("fecFechaEntrega"), "dd/MM/yyyy") & "'"
            strCampos = strCampos & ",fFecha"
            strValores = strValores & ",'" & Format(drRow("fecFecha"), "dd/MM/yyyy") & "'"

        End If


        ' Runs once per call, so a reference with several orders on one day gets one detail row
        ' per order.
        sSql = "INSERT INTO MaterialPedidoDocs_tmp (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(sSql)
    End Sub


    ''' <summary>
    ''' Binds the summary grid to the user's rows of MaterialPedido_tmp. It only displays what
    ''' btnFiltrar_Click wrote and adds nothing to the tables.
    ''' </summary>
    Private Sub CargarResumen()
        Dim sSql As String
        Dim TDGrid As Funciones.DiseñoGrid

        ' Only this user's rows are selected, since other users can hold their own rows in the
        ' same temp table.
        sSql = "SELECT * FROM MaterialPedido_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum

        ' Each of the 36 rows of the array describes one column: caption, field name, width and a
        ' type keyword. Rows 0 to 4 are reference, description, stock, year and month name. Rows 5
        ' to 35 map to numDia1 to numDia31, so the row index minus 4 is the day number; for
        ' example, row 9 is numDia5.
        ReDim TDGrid.sDatosGridView(35, 3)
        TDGrid.sDatosGridView(0, 0) = "Referencia" : TDGrid.sDatosGridView(0, 1) = "strReferencia" : TDGrid.sDatosGridView(0, 2) = "95" : TDGrid.sDatosGridView(0, 3) = "Texto"
        TDGrid.sDatosGridView(1, 0) = "Descripción" : TDGrid.sDatosGridView(1, 1) = "strDescripcion" : TDGrid.sDatosGridView(1, 2) = "200" : TDGrid.sDatosGridView(1, 3) = "Texto"
        TDGrid.sDatosGridView(2, 0) = "Stock" : TDGrid.sDatosGridView(2, 1) = "numStock" : TDGrid.sDatosGridView(2, 2) = "70" : TDGrid.sDatosGridView(2, 3) = "Entero"
        TDGrid.sDatosGridView(3, 0) = "Año" : TDGrid.sDatosGridView(3, 1) = "numAño" : TDGrid.sDatosGridView(3, 2) = "70" : TDGrid.sDatosGridView(3, 3) = "Entero"
        TDGrid.sDatosGridView(4, 0) = "Mes" : TDGrid.sDatosGridView(4, 1) = "strMes" : TDGrid.sDatosGridView(4, 2) = "90" : TDGrid.sDatosGridView(4, 3) = "Texto"
        TDGrid.sDatosGridView(5, 0) = "1" : TDGrid.sDatosGridView(5, 1) = "numDia1" : TDGrid.sDatosGridView(5, 2) = "50" : TDGrid.sDatosGridView(5, 3) = "Texto"
        TDGrid.sDatosGridView(6, 0) = "2" : TDGrid.sDatosGridView(6, 1) = "numDia2" : TDGrid.sDatosGridView(6, 2) = "50" : TDGrid.sDatosGridView(6, 3) = "Texto"
        TDGrid.sDatosGridView(7, 0) = "3" : TDGrid.sDatosGridView(7, 1) = "numDia3" : TDGrid.sDatosGridView(7, 2) = "50" : TDGrid.sDatosGridView(7, 3) = "Texto"
        TDGrid.sDatosGridView(8, 0) = "4" : TDGrid.sDatosGridView(8, 1) = "numDia4" : TDGrid.sDatosGridView(8, 2) = "50" : TDGrid.sDatosGridView(8, 3) = "Texto"
        TDGrid.sDatosGridView(9, 0) = "5" : TDGrid.sDatosGridView(9, 1) = "numDia5" : TDGrid.sDatosGridView(9, 2) = "50" : TDGrid.sDatosGridView(9, 3) = "Texto"
        TDGrid.sDatosGridView(10, 0) = "6" : TDGrid.sDatosGridView(10, 1) = "numDia6" : TDGrid.sDatosGridView(10, 2) = "50" : TDGrid.sDatosGridView(10, 3) = "Texto"
        TDGrid.sDatosGridView(11, 0) = "7" : TDGrid.sDatosGridView(11, 1) = "numDia7" : TDGrid.sDatosGridView(11, 2) = "50" : TDGrid.sDatosGridView(11, 3) = "Texto"
        TDGrid.sDatosGridView(12, 0) = "8" : TDGrid.sDatosGridView(12, 1) = "numDia8" : TDGrid.sDatosGridView(12, 2) = "50" : TDGrid.sDatosGridView(12, 3) = "Texto"
        TDGrid.sDatosGridView(13, 0) = "9" : TDGrid.sDatosGridView(13, 1) = "numDia9" : TDGrid.sDatosGridView(13, 2) = "50" : TDGrid.sDatosGridView(13, 3) = "Texto"
        TDGrid.sDatosGridView(14, 0) = "10" : TDGrid.sDatosGridView(14, 1) = "numDia10" : TDGrid.sDatosGridView(14, 2) = "55" : TDGrid.sDatosGridView(14, 3) = "Texto"
        TDGrid.sDatosGridView(15, 0) = "11" : TDGrid.sDatosGridView(15, 1) = "numDia11" : TDGrid.sDatosGridView(15, 2) = "55" : TDGrid.sDatosGridView(15, 3) = "Texto"
        TDGrid.sDatosGridView(16, 0) = "12" : TDGrid.sDatosGridView(16, 1) = "numDia12" : TDGrid.sDatosGridView(16, 2) = "55" : TDGrid.sDatosGridView(16, 3) = "Texto"
        TDGrid.sDatosGridView(17, 0) = "13" : TDGrid.sDatosGridView(17, 1) = "numDia13" : TDGrid.sDatosGridView(17, 2) = "55" : TDGrid.sDatosGridView(17, 3) = "Texto"
        TDGrid.sDatosGridView(18, 0) = "14" : TDGrid.sDatosGridView(18, 1) = "numDia14" : TDGrid.sDatosGridView(18, 2) = "55" : TDGrid.sDatosGridView(18, 3) = "Texto"
        TDGrid.sDatosGridView(19, 0) = "15" : TDGrid.sDatosGridView(19, 1) = "numDia15" : TDGrid.sDatosGridView(19, 2) = "55" : TDGrid.sDatosGridView(19, 3) = "Texto"
        TDGrid.sDatosGridView(20, 0) = "16" : TDGrid.sDatosGridView(20, 1) = "numDia16" : TDGrid.sDatosGridView(20, 2) = "55" : TDGrid.sDatosGridView(20, 3) = "Texto"
        TDGrid.sDatosGridView(21, 0) = "17" : TDGrid.sDatosGridView(21, 1) = "numDia17" : TDGrid.sDatosGridView(21, 2) = "55" : TDGrid.sDatosGridView(21, 3) = "Texto"
        TDGrid.sDatosGridView(22, 0) = "18" : TDGrid.sDatosGridView(22, 1) = "numDia18" : TDGrid.sDatosGridView(22, 2) = "55" : TDGrid.sDatosGridView(22, 3) = "Texto"
        TDGrid.sDatosGridView(23, 0) = "19" : TDGrid.sDatosGridView(23, 1) = "numDia19" : TDGrid.sDatosGridView(23, 2) = "55" : TDGrid.sDatosGridView(23, 3) = "Texto"
        TDGrid.sDatosGridView(24, 0) = "20" : TDGrid.sDatosGridView(24, 1) = "numDia20" : TDGrid.sDatosGridView(24, 2) = "55" : TDGrid.sDatosGridView(24, 3) = "Texto"
        TDGrid.sDatosGridView(25, 0) = "21" : TDGrid.sDatosGridView(25, 1) = "numDia21" : TDGrid.sDatosGridView(25, 2) = "55" : TDGrid.sDatosGridView(25, 3) = "Texto"
        TDGrid.sDatosGridView(26, 0) = "22" : TDGrid.sDatosGridView(26, 1) = "numDia22" : TDGrid.sDatosGridView(26, 2) = "55" : TDGrid.sDatosGridView(26, 3) = "Texto"
        TDGrid.sDatosGridView(27, 0) = "23" : TDGrid.sDatosGridView(27, 1) = "numDia23" : TDGrid.sDatosGridView(27, 2) = "55" : TDGrid.sDatosGridView(27, 3) = "Texto"
        TDGrid.sDatosGridView(28, 0) = "24" : TDGrid.sDatosGridView(28, 1) = "numDia24" : TDGrid.sDatosGridView(28, 2) = "55" : TDGrid.sDatosGridView(28, 3) = "Texto"
        TDGrid.sDatosGridView(29, 0) = "25" : TDGrid.sDatosGridView(29, 1) = "numDia25" : TDGrid.sDatosGridView(29, 2) = "55" : TDGrid.sDatosGridView(29, 3) = "Texto"
        TDGrid.sDatosGridView(30, 0) = "26" : TDGrid.sDatosGridView(30, 1) = "numDia26" : TDGrid.sDatosGridView(30, 2) = "55" : TDGrid.sDatosGridView(30, 3) = "Texto"
        TDGrid.sDatosGridView(31, 0) = "27" : TDGrid.sDatosGridView(31, 1) = "numDia27" : TDGrid.sDatosGridView(31, 2) = "55" : TDGrid.sDatosGridView(31, 3) = "Texto"
        TDGrid.sDatosGridView(32, 0) = "28" : TDGrid.sDatosGridView(32, 1) = "numDia28" : TDGrid.sDatosGridView(32, 2) = "55" : TDGrid.sDatosGridView(32, 3) = "Texto"
        TDGrid.sDatosGridView(33, 0) = "29" : TDGrid.sDatosGridView(33, 1) = "numDia29" : TDGrid.sDatosGridView(33, 2) = "55" : TDGrid.sDatosGridView(33, 3) = "Texto"
        TDGrid.sDatosGridView(34, 0) = "30" : TDGrid.sDatosGridView(34, 1) = "numDia30" : TDGrid.sDatosGridView(34, 2) = "55" : TDGrid.sDatosGridView(34, 3) = "Texto"
        TDGrid.sDatosGridView(35, 0) = "31" : TDGrid.sDatosGridView(35, 1) = "numDia31" : TDGrid.sDatosGridView(35, 2) = "55" : TDGrid.sDatosGridView(35, 3) = "Texto"

        ' CrearColumnasGrid receives the column array, the SQL and bGridSoloconsulta, and its
        ' result becomes the grid's data source.
        grdResumenRef.DataSource = objDesignerGridBand.CrearColumnasGrid(grdResumenRef, grdResumenRefView, "Resumen", _
                                                           TDGrid.sDatosGridView, "Resumen", "MaterialPedido_tmp", _
                                                           sSql, False, bGridSoloconsulta, False, False, False, Nothing)


        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Adds a lookup column tied to the numCdAlma field, built from numCdAlmacen and
        ' strNomAlmacen in Almacenes. It is added after CrearColumnasGrid has created the grid
        ' columns.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdResumenRefView, "numCdAlmacen", "Almacen", 80,
                                             "strNomAlmacen", "Almacen", 150, "numCdAlma", False, False, False, "", "", 0, False, Nothing)

        ' Set after the first build, so from the second filter onward CrearColumnasGrid receives
        ' True.
        bGridSoloconsulta = True

    End Sub

    ''' <summary>
    ''' Colours a day cell red with white text when the row's stock is less than that day's
    ''' quantity. For example, numStock 10 and numDia5 12 turn the day-5 cell red, while 10 and 10
    ''' leave it unchanged. Non-day columns match none of the 31 names and keep their default look.
    ''' Both values go through QuitarNuloN before the comparison.
    ''' </summary>
    Private Sub grdResumenRefView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdResumenRefView.RowCellStyle
        For i As Integer = 1 To 31
            If e.Column.FieldName = "numDia" & i.ToString Then
                If objFunciones.QuitarNuloN(grdResumenRefView.GetRowCellValue(e.RowHandle, "numStock")) < objFunciones.QuitarNuloN(grdResumenRefView.GetRowCellValue(e.RowHandle, "numDia" & i.ToString)) Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White

                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' For a day column whose value is not zero, draws the default cell and then the Insert_16x16
    ''' icon one pixel in from the top-left corner. This marks days that hold orders to open with a
    ''' click. The row whose handle equals the constant in the condition never gets the icon.
    ''' </summary>
    Private Sub grdResumenRefView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdResumenRefView.CustomDrawCell
        For i As Integer = 1 To 31
            If e.RowHandle <> -2147483647 AndAlso e.Column.FieldName = "numDia" & i.ToString AndAlso e.CellValue.ToString <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        Next

    End Sub
    Private Sub grdResumenRefView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdResumenRefView.RowCellClick
        ' The key is the year, the month padded to two digits and the day padded to two digits,
        ' the same form as sIdDia in btnFiltrar_Click. For example, numAño 2024, numMes 3 and
        ' column numDia5 give 20240305.
        Dim strIdDia As String
        ' Removing numDia from the field name leaves the day number; numDia5 gives 5. For any
        ' other column the whole field name remains, so the key matches no detail row and the
        ' panel is hidden.
        Dim nPos As String = Replace(e.Column.FieldName, "numDia", "")

        ''Primero Averiguamos STRIDDIA
        strIdDia = grdResumenRefView.GetRowCellValue(e.RowHandle, "numAño") & CStr(grdResumenRefView.GetRowCellValue(e.RowHandle, "numMes") & "").PadLeft(2, "0"c) & nPos.PadLeft(2, "0"c)
        Dim strRef As String = objFunciones.QuitarNulo(grdResumenRefView.GetRowCellValue(e.RowHandle, "strReferencia"))
        ' Details are filtered by day key, reference, warehouse and user, the same fields
        ' InsertarInfoPedido writes, and they are ordered by order number.
        Dim sSql As String = "SELECT strIdDia, numCantidad, strEvento, strNomCliente, strNumPedido, fFecha, fFechaInicio, fFechaFin, numCdAlma " _
                    & "FROM MaterialPedidoDocs_tmp  WHERE strIdDia='" & Replace(strIdDia, "'", "''") & "' AND strReferencia='" & Replace(strRef, "'", "''") _
                    & "' AND numCdAlma=" & objFunciones.QuitarNuloN(grdResumenRefView.GetRowCellValue(e.RowHandle, "numCdAlma")) & " AND nIdUsuario=" & objFunciones.UsuarioNum & " ORDER BY strNumPedido"

        Dim TDGrid As Funciones.DiseñoGrid

        ' Eight column definitions, rows 0 to 7, in the same caption, field, width and type layout
        ' as the summary grid.
        ReDim TDGrid.sDatosGridView(7, 3)
        TDGrid.sDatosGridView(0, 0) = "Almacen" : TDGrid.sDatosGridView(0, 1) = "numCdAlma" : TDGrid.sDatosGridView(0, 2) = "100" : TDGrid.sDatosGridView(0, 3) = "Entero"
        TDGrid.sDatosGridView(1, 0) = "Cantidad" : TDGrid.sDatosGridView(1, 1) = "numCantidad" : TDGrid.sDatosGridView(1, 2) = "95" : TDGrid.sDatosGridView(1, 3) = "Entero"
        TDGrid.sDatosGridView(2, 0) = "Evento" : TDGrid.sDatosGridView(2, 1) = "strEvento" : TDGrid.sDatosGridView(2, 2) = "250" : TDGrid.sDatosGridView(2, 3) = "Texto"
        TDGrid.sDatosGridView(3, 0) = "Cliente" : TDGrid.sDatosGridView(3, 1) = "strNomCliente" : TDGrid.sDatosGridView(3, 2) = "250" : TDGrid.sDatosGridView(3, 3) = "Texto"
        TDGrid.sDatosGridView(4, 0) = "Nº Pedido" : TDGrid.sDatosGridView(4, 1) = "strNumPedido" : TDGrid.sDatosGridView(4, 2) = "110" : TDGrid.sDatosGridView(4, 3) = "Texto"
        TDGrid.sDatosGridView(5, 0) = "Fecha" : TDGrid.sDatosGridView(5, 1) = "fFecha" : TDGrid.sDatosGridView(5, 2) = "90" : TDGrid.sDatosGridView(5, 3) = "Fecha"
        TDGrid.sDatosGridView(6, 0) = "F. Inicio" : TDGrid.sDatosGridView(6, 1) = "fFechaInicio" : TDGrid.sDatosGridView(6, 2) = "80" : TDGrid.sDatosGridView(6, 3) = "Fecha"
        TDGrid.sDatosGridView(7, 0) = "F. Fin" : TDGrid.sDatosGridView(7, 1) = "fFechaFin" : TDGrid.sDatosGridView(7, 2) = "80" : TDGrid.sDatosGridView(7, 3) = "Fecha"

        grdInfoPedidos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdInfoPedidos, grdInfoPedidosView, "Listado de Pedidos",
                                                                          TDGrid.sDatosGridView, "Listado de Pedidos", "MaterialPedidoDocs_tmp",
                                                                          sSql, False, False, False, False, False, Nothing)


        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The same warehouse lookup as the summary grid, this time on the detail view's numCdAlma
        ' column.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdInfoPedidosView, "numCdAlmacen", "Almacen", 80,
                                             "strNomAlmacen", "Almacen", 150, "numCdAlma", False, False, False, "", "", 0, False, Nothing)

        ' RowCount is read after binding, so an empty result hides the panel instead of showing an
        ' empty list.
        If grdInfoPedidosView.RowCount = 0 Then
            PanelPedidos.Visible = False
        Else
            PanelPedidos.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Shows frmDisponibilidadMultiAlmacen as a modal dialog and disposes it once it closes, since
    ''' ShowDialog leaves the form undisposed.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Dim frm As New frmDisponibilidadMultiAlmacen
        frm.ShowDialog()
        frm.Dispose()

    End Sub
End Class
