' Maintains document line tables (quotes, orders, delivery notes and invoices for both customers
' and suppliers) by building SQL text and running it through objFunciones, and also hides grid
' columns per record type. Most editing entry points, namely AplicarDescuento, AplicarCoeficiente,
' RecalcularIva and AnularPendientes, first write a per-line value or log entry and then call
' RecalcularPrecios. RecalcularPrecios rebuilds importe, discount, IVA, RE and margin columns in a
' fixed order, where each step reads what the previous one wrote. CambiarSerie renumbers a
' document in its header, its lines and every table that points back to it.
' DuplicarLineasDocumentoVenta copies lines into another document and can then create availability
' records, move stock and relink lot lines. The module holds no state of its own; it relies on the
' shared objects objFunciones, objConfiguracion and objDisponibilidad.
Option Explicit On
Imports Funciones
Imports Informes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors

Module modCalculos

    ''' <summary>
    ''' Walks every view of the grid, treats each one as a BandedGridView and hides the columns
    ''' chosen by sFicha. Any error while doing so is swallowed, so it ends the work on that view
    ''' and the loop moves to the next one; a column that cannot be hidden also leaves the later
    ''' columns of that view visible. An sFicha that matches no case hides nothing.
    ''' </summary>
    Public Sub OcultaColumnas(ByVal GridControl As GridControl, ByVal sFicha As String)
        Dim dgvListado As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        For intIntento = 0 To GridControl.ViewCollection.Count - 1
            Try
                dgvListado = GridControl.ViewCollection(intIntento)
                Select Case sFicha
                    Case "Articulos"
                        ' Articulos only hides the reference and description columns.
                        CType(dgvListado.Columns("strReferencia"), GridColumn).Visible = False
                        CType(dgvListado.Columns("strDescripcion"), GridColumn).Visible = False
                    ' The customer document types hide the customer name and code columns. The
                    ' four rental columns are hidden only when the company is not configured for
                    ' rentals, so rental companies keep seeing them.
                    Case "Clientes", "PreClientes", "PedClientes", "AlbClientes", "FacClientes", "VtosClientes"
                        CType(dgvListado.Columns("strNomCliente"), GridColumn).Visible = False
                        CType(dgvListado.Columns("numCdCliente"), GridColumn).Visible = False

                        'Volvier a mostrarlas para los desgoles
                        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                            CType(dgvListado.Columns("numCoeficiente"), GridColumn).Visible = False
                            CType(dgvListado.Columns("numDiasAlq"), GridColumn).Visible = False
                            CType(dgvListado.Columns("fecFechaFin"), GridColumn).Visible = False
                            CType(dgvListado.Columns("fecFechaInicio"), GridColumn).Visible = False
                        End If

                    ' Mirrors the customer branch for the supplier document types, with the
                    ' supplier name and code columns and the same rental condition.
                    Case "Proveedores", "PreProveedores", "PedProveedores", "AlbProveedores", "FacProveedores", "VtosProveedores"
                        CType(dgvListado.Columns("strNomProve"), GridColumn).Visible = False
                        CType(dgvListado.Columns("numCdProve"), GridColumn).Visible = False

                        'Volvier a mostrarlas para los desgoles
                        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                            CType(dgvListado.Columns("numCoeficiente"), GridColumn).Visible = False
                            CType(dgvListado.Columns("numDiasAlq"), GridColumn).Visible = False
                            CType(dgvListado.Columns("fecFechaFin"), GridColumn).Visible = False
                            CType(dgvListado.Columns("fecFechaInicio"), GridColumn).Visible = False
                        End If
                End Select
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Inserts one row in Anulaciones_Docu for a line that is being cancelled, with no return
    ''' value. Column names and values are built as two parallel strings, so any new field must be
    ''' appended to both in the same position. Text values are quoted after passing through
    ''' QuitarNulo, or CaracterNoValido for the name and description. Numeric values go through
    ''' QuitarNuloN or PuntosXComas before being placed in the SQL text.
    ''' </summary>
    Public Sub AnotarAnulaciones(ByVal sNumDoc As String,
                                 ByVal fFechaDoc As Date,
                                 ByVal sTipoDoc As String,
                                 ByVal nCdCliPro As Long,
                                 ByVal sNomCliPro As String,
                                 ByVal sRefe As String,
                                 ByVal sDescri As String,
                                 ByVal numCantPedida As Single,
                                 ByVal numCantServida As Single,
                                 ByVal nPrecio As Single,
                                 ByVal numCdAlma As Integer,
                                 ByVal sUsuario As String)

        Dim lSql As String
        Dim sCampos As String = "strNumDocumento"
        Dim sVAlores As String = "'" & objFunciones.QuitarNulo(sNumDoc) & "'"
        ' The cancellation date is always today, formatted as day/month/year. The document date on
        ' the next line is concatenated with its default string conversion instead, so its text
        ' follows the current culture.
        sCampos = sCampos & ",fecFechaAnulacion" : sVAlores = sVAlores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",fecFechadocumento" : sVAlores = sVAlores & ",'" & fFechaDoc & "'"
        sCampos = sCampos & ",strTipoDocu" : sVAlores = sVAlores & ",'" & objFunciones.QuitarNulo(sTipoDoc) & "'"
        sCampos = sCampos & ",numCodCliPro" : sVAlores = sVAlores & "," & objFunciones.QuitarNuloN(nCdCliPro)
        sCampos = sCampos & ",strNombreCliPro" : sVAlores = sVAlores & ",'" & objFunciones.CaracterNoValido(sNomCliPro) & "'"
        sCampos = sCampos & ",strReferencia" : sVAlores = sVAlores & ",'" & objFunciones.QuitarNulo(sRefe) & "'"
        sCampos = sCampos & ",strDescripcion" : sVAlores = sVAlores & ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        ' The cancelled amount is ordered minus served, for example 10 − 4 = 6. It is not clamped,
        ' so if served exceeds ordered a negative amount is stored.
        sCampos = sCampos & ",numCantiAnulada" : sVAlores = sVAlores & "," & objFunciones.PuntosXComas(numCantPedida - numCantServida, False)
        sCampos = sCampos & ",numCantPedida" : sVAlores = sVAlores & "," & objFunciones.PuntosXComas(numCantPedida, False)
        sCampos = sCampos & ",numCantServida" : sVAlores = sVAlores & "," & objFunciones.PuntosXComas(numCantServida, False)
        sCampos = sCampos & ",numPrecio" : sVAlores = sVAlores & "," & objFunciones.PuntosXComas(nPrecio, False)
        sCampos = sCampos & ",numCdAlmacen" : sVAlores = sVAlores & "," & objFunciones.QuitarNuloN(numCdAlma)
        sCampos = sCampos & ",strUsuario" : sVAlores = sVAlores & ",'" & objFunciones.QuitarNulo(sUsuario) & "'"
        lSql = "INSERT INTO Anulaciones_Docu (" & sCampos & ") VALUES (" & sVAlores & ")"
        objFunciones.ExecuteSql(lSql)
    End Sub

    ''' <summary>
    ''' Recomputes the amounts of every line whose sNombreCampo equals sNumDoc. The query in lSql is
    ''' only used to check that rows exist: when it returns none, nothing at all is updated. The
    ''' updates then run in a fixed order (gross amount, rental coefficient, discount, optional
    ''' surcharges, IVA, RE and, for customer tables, net price and margins). The order matters
    ''' because each step reads the column the previous step wrote.
    ''' </summary>
    Public Sub RecalcularPrecios(ByVal lSql As String, ByVal sNombreCampo As String, ByVal sNomCampoId As String,
                                 ByVal sNumDoc As String, ByVal sNombreTabla As String, ByVal bAlquiler As Boolean, ByVal sNombrePrecio As String,
                                 Optional ByVal bGastosGenerales As Boolean = False)
        ' An empty document number is replaced by objFunciones.UsuarioNum, so all later statements
        ' target the lines stored under that value.
        If sNumDoc = "" Then sNumDoc = objFunciones.UsuarioNum
        Dim dtsConsulta As DataTable = objFunciones.LlenarDataTable(lSql)


        If dtsConsulta.Rows.Count > 0 Then
            Dim drLinea As DataRow
            drLinea = dtsConsulta.Rows.Item(0)

            'Recalculamos el total
            lSql = " UPDATE " & sNombreTabla &
                   " SET numImporte = numCantidad * " & sNombrePrecio &
                   ", numTotal = numCantidad * " & sNombrePrecio &
                   " WHERE " & sNombreCampo & " = '" & sNumDoc & "'"
            ' numImporte and numTotal both become quantity × the price column named by
            ' sNombrePrecio, for example 3 × 20 = 60. numTotal keeps this gross figure, because
            ' the later steps change only numImporte. Each run starts again from quantity here,
            ' which is why the discount subtraction further down is not applied twice across
            ' calls.
            objFunciones.ExecuteSql(lSql)

            ' For rentals, numImporte is rebuilt including numCoeficiente, for example 3 × 20 ×
            ' 1.5 = 90, while numTotal stays at 60.
            If bAlquiler = True Then
                lSql = " UPDATE " & sNombreTabla &
                       " SET numImporte = numCantidad * " & sNombrePrecio & " * numCoeficiente" &
                       " WHERE " & sNombreCampo & " = '" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
            End If

            'Calculamos el descuento
            lSql = "UPDATE " & sNombreTabla &
                " SET numDescuento = 0 " &
                " WHERE " & sNombreCampo & " = '" & sNumDoc & "' "
            objFunciones.ExecuteSql(lSql)
            lSql = "UPDATE " & sNombreTabla &
                " SET numDescuento = (numImporte * numDto) / 100 " &
                " WHERE " & sNombreCampo & " = '" & sNumDoc & "' "
            ' The discount amount is derived from the current importe, for example 90 × 10 / 100 =
            ' 9.
            objFunciones.ExecuteSql(lSql)

            lSql = "UPDATE " & sNombreTabla &
                " SET numImporte =numImporte-numDescuento " &
                " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numDto>0"
            ' Subtracts the discount only on lines with a positive percentage, giving 90 − 9 = 81
            ' in the example. This must run after the discount amount is computed and after
            ' importe has been rebuilt.
            objFunciones.ExecuteSql(lSql)

            ' With bGastosGenerales, the lines are read back after the discount step and each one
            ' gets two cascaded percentage amounts added to its importe.
            If bGastosGenerales Then
                'Calculamos el Nuevo Importe despues de aplicar los Descuentos de Partidas
                lSql = "SELECT * FROM " & sNombreTabla & " WHERE " & sNombreCampo & " = '" & sNumDoc & "'"
                Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)
                If dt.Rows.Count > 0 Then
                    Dim df As DataRow
                    df = dt.Rows.Item(0)
                    Dim numImporte, nPcDto1, nPcDto2, nDto1, nDto2 As Single
                    For Each df In dt.Rows
                        numImporte = df("numImporte")
                        nPcDto1 = df("numPorDtoGasto1")
                        nPcDto2 = df("numPorDtoGasto2")
                        nDto1 = 0 : nDto2 = 0
                        ' The first amount is a plain percentage of the discounted importe, for
                        ' example 81 × 5 / 100 = 4.05.
                        nDto1 = CSng((numImporte * nPcDto1) / 100)

                        ' The second percentage applies to importe plus the first amount, for
                        ' example (81 + 4.05) × 2 / 100 ≈ 1.70, so about 5.75 is added in total.
                        If nPcDto2 > 0 Then
                            nDto2 = CSng(((numImporte + nDto1) * nPcDto2) / 100)
                        End If
                        ' The update is limited to this one line by its id, which is quoted in the
                        ' WHERE clause. It also requires numPorDtoGasto1 > 0, so a line with only
                        ' the second percentage set gets nothing added even though nDto2 was
                        ' computed.
                        lSql = "UPDATE " & sNombreTabla &
                            " SET numImporte =numImporte+" & objFunciones.PuntosXComas(nDto1 + nDto2, False) &
                            " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND " & sNomCampoId & "='" & df(sNomCampoId) & "' AND numPorDtoGasto1>0"
                        objFunciones.ExecuteSql(lSql)
                    Next
                End If
            End If

            'Calculamos los Iva y RE normal
            lSql = "UPDATE " & sNombreTabla &
                   " SET numIva = numImporte * numTipoIVA / 100 " &
                   " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numTipoIVA>0"
            ' IVA is taken from the already-discounted importe, for example 81 × 21 / 100 = 17.01.
            ' Lines with a zero rate are skipped and keep their previous numIva, which is why
            ' RecalcularIva zeroes numIva and numRe before it calls this method.
            objFunciones.ExecuteSql(lSql)

            lSql = "UPDATE " & sNombreTabla &
                   " SET numRe = numImporte * numTipoRE / 100" &
                   " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numTipoRE>0 "
            ' RE follows the same rule, for example 81 × 5.2 / 100 ≈ 4.21, and only lines with a
            ' positive rate are touched.
            objFunciones.ExecuteSql(lSql)

            ' Only the four customer line tables have their net price and margin columns
            ' recalculated. These steps use the numPrecio column literally, not the column named
            ' by sNombrePrecio.
            Select Case sNombreTabla
                Case "ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConFacClientes"
                    lSql = "UPDATE " & sNombreTabla &
                           " SET numPrecioNeto =numPrecio-(numPrecio * numDto / 100)" &
                           " WHERE " & sNombreCampo & " = '" & sNumDoc & "' "
                    ' The net price is the unit price less its discount percentage, for example 20
                    ' − 20 × 10 / 100 = 18.
                    objFunciones.ExecuteSql(lSql)

                    lSql = "UPDATE " & sNombreTabla &
                           " SET nTpcSobreCoste = (numPrecioNeto - numPrecioCoste) / numPrecioCoste * 100" &
                           " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numPrecioCoste<>0 "
                    ' The markup over cost is (18 − 12) / 12 × 100 = 50. Lines with a zero cost
                    ' are excluded, so there is no division by zero.
                    objFunciones.ExecuteSql(lSql)

                    lSql = "UPDATE " & sNombreTabla &
                           " SET nTpcSobreVenta = (numPrecioNeto - numPrecioCoste) / numPrecioNeto * 100" &
                           " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numPrecioNeto<>0 "
                    ' The margin over sale is (18 − 12) / 18 × 100 ≈ 33.33. Lines with a zero net
                    ' price are excluded for the same reason.
                    objFunciones.ExecuteSql(lSql)

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Chooses the IVA and RE percentages for each line of the document according to sRegimen and
    ''' writes them, with numIva and numRe zeroed. It then calls RecalcularPrecios, without the
    ''' surcharge step, so the amounts are rebuilt from the new rates. nTpciva and nTpcRe are
    ''' declared outside the loop and start at 0. Because the regime is the same for every row of
    ''' one call, "General" always writes an RE rate of 0, and a regime string other than the three
    ''' handled writes 0 for both rates.
    ''' </summary>
    Public Sub RecalcularIva(ByVal nCodigo As Long,
                               ByVal sRegimen As String,
                               ByVal bMonoIva As Boolean,
                               ByVal sNumDoc As String,
                               ByVal bAlquiler As Boolean,
                                ByVal sTablaCon As String,
                                ByVal sNombreCampoTabla As String,
                               ByVal sNombreCampoId As String,
                               ByVal nCodTipoIva As Integer,
                               ByVal sTablaCliPro As String,
                               ByVal sNombreCampoTablaCliPro As String,
                               ByVal sNombreCampoPrecio As String)

        Dim lSql As String
        If sNumDoc = "" Then sNumDoc = objFunciones.UsuarioNum

        lSql = "SELECT * FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        Dim dtsConsulta As DataTable = objFunciones.LlenarDataTable(lSql)

        Dim nTpciva, nTpcRe As Single
        Dim nTipoIva As Integer

        For Each drLinea As DataRow In dtsConsulta.Rows

            Select Case sRegimen
                Case "General"
                    ' Without bMonoIva, the type code comes from the article of each line. With
                    ' it, the code is read from sTablaCliPro for nCodigo, so every line receives
                    ' the same rate.
                    If Not bMonoIva Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drLinea("strReferencia"), NumTipoDato.CaracteresBD, NumTipoDato.Entero, "")
                    Else
                        nTipoIva = objFunciones.Vinculo(sTablaCliPro, "numTipoIva", sNombreCampoTablaCliPro, nCodigo, NumTipoDato.Entero, NumTipoDato.Entero, "")
                    End If
                    ' The code is then turned into a percentage through the TiposIva table.
                    nTpciva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Entero, NumTipoDato.Entero, "")

                Case "Recargo"
                    If Not bMonoIva Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drLinea("strReferencia"), NumTipoDato.CaracteresBD, NumTipoDato.Entero, "")
                    Else
                        ' In the "Recargo" regime with bMonoIva, the code passed in nCodTipoIva is
                        ' used directly instead of reading the customer or supplier table.
                        nTipoIva = nCodTipoIva
                    End If
                    nTpciva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Entero, NumTipoDato.Entero, "")
                    ' The RE percentage is read from the same TiposIva row as the IVA percentage.
                    nTpcRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, NumTipoDato.Entero, NumTipoDato.Entero, "")
                Case "Exento"
                    nTpciva = 0 : nTpcRe = 0

            End Select
            ' The update targets a single line through sNombreCampoId, whose value is concatenated
            ' without quotes.
            lSql = "UPDATE " & sTablaCon & " SET numTipoIva=" & objFunciones.PuntosXComas(nTpciva, False) &
                                            ", numTipoRe=" & objFunciones.PuntosXComas(nTpcRe, False) &
                                            ", numIva=0" &
                                            ", numRe=0 WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND " & sNombreCampoId & "=" & drLinea(sNombreCampoId)
            objFunciones.ExecuteSql(lSql)

        Next

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)
    End Sub

    ''' <summary>
    ''' Document-wide form: sets the same discount percentage on every line with a non-zero importe
    ''' and then recalculates the whole document. Lines whose importe is 0 keep their current
    ''' percentage.
    ''' </summary>
    Public Sub AplicarDescuento(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, sNombreCampoPrecio As String)

        Dim lSql As String
        lSql = "UPDATE " & sTablaCon & " SET numDto=" & objFunciones.PuntosXComas(nDto, False) &
               "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0"
        objFunciones.ExecuteSql(lSql)

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)
    End Sub

    ''' <summary>
    ''' Single-line form: the new percentage is written only to line nIdLinea, and only when the
    ''' article sRef does not have bolSinDto set. The whole document is recalculated in either case.
    ''' </summary>
    Public Sub AplicarDescuento(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, sNombreCampoPrecio As String, ByVal nIdLinea As Long, ByVal sRef As String)
        Dim lSql As String
        Dim bolSinDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sRef, NumTipoDato.CaracteresBD, NumTipoDato.NumericoDecimalLogico, "")
        If bolSinDto = False Then
            lSql = "UPDATE " & sTablaCon & " SET numDto=" & objFunciones.PuntosXComas(nDto, False) &
                   "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0 AND " & sNombreCampoId & "=" & nIdLinea
            objFunciones.ExecuteSql(lSql)
        End If
        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)
    End Sub

    ''' <summary>
    ''' The value passed in nDto is written to numCoeficiente on every line with a non-zero importe.
    ''' The coefficient only changes importe in RecalcularPrecios when bAlquiler is True.
    ''' </summary>
    Public Sub AplicarCoeficiente(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, sNombreCampoPrecio As String)

        Dim lSql As String
        lSql = "UPDATE " & sTablaCon & " SET numCoeficiente=" & objFunciones.PuntosXComas(nDto, False) &
               "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0 "
        objFunciones.ExecuteSql(lSql)

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)
    End Sub

    ''' <summary>
    ''' Same as the document-wide form, but restricted to line nIdLinea.
    ''' </summary>
    Public Sub AplicarCoeficiente(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, sNombreCampoPrecio As String, ByVal nIdLinea As Long)

        Dim lSql As String
        lSql = "UPDATE " & sTablaCon & " SET numCoeficiente=" & objFunciones.PuntosXComas(nDto, False) &
               "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0 AND " & sNombreCampoId & "=" & nIdLinea
        objFunciones.ExecuteSql(lSql)

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)
    End Sub

    ''' <summary>
    ''' Renames document sNumDoc to numDocuNuevo in its header, its lines, ResumenIva, the
    ''' statistics tables and, depending on sTipoDoc, in the documents and records that point back
    ''' to it. Each statement is a separate ExecuteSql call run in sequence.
    ''' </summary>
    Public Sub CambiarSerie(ByVal sNumDoc As String, ByVal numDocuNuevo As String, ByVal sNombreTabla As String, ByVal sNombreTablaCon As String, ByVal sNombreCampo As String, ByVal sTipoDoc As String)
        Dim lSql As String
        ' The header's strSerie becomes the first character of the new number, for example
        ' "B00015" gives "B".
        lSql = "UPDATE " & sNombreTabla & " SET " & sNombreCampo & "='" & numDocuNuevo & "', strSerie='" & Left(numDocuNuevo, 1) & "' WHERE " & sNombreCampo & "='" & sNumDoc & "'"
        objFunciones.ExecuteSql(lSql)
        ' The lines table is keyed by the same column name as the header, so sNombreCampo serves
        ' both updates.
        lSql = "UPDATE " & sNombreTablaCon & " SET " & sNombreCampo & "='" & numDocuNuevo & "' WHERE " & sNombreCampo & "='" & sNumDoc & "'"
        objFunciones.ExecuteSql(lSql)

        'actualizamos resumenIva
        lSql = "UPDATE ResumenIva SET strNumDocumento='" & numDocuNuevo & "' WHERE strNumDocumento='" & sNumDoc & "' AND strTipoDocumento='" & sTipoDoc & "'"
        ' ResumenIva and the statistics tables also filter on the document type, so the same
        ' number used by a document of another type is left untouched.
        objFunciones.ExecuteSql(lSql)

        'Partidas Estadisticas
        lSql = "UPDATE PartEstad_Docu SET strNumDocumento='" & numDocuNuevo & "' WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='" & sTipoDoc & "'"
        objFunciones.ExecuteSql(lSql)
        lSql = "UPDATE PartEstad_Total SET strNumDocumento='" & numDocuNuevo & "' WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='" & sTipoDoc & "'"
        objFunciones.ExecuteSql(lSql)

        ' Each case updates the follow-on lines that store this document's number, plus
        ' ControlDisponibles and, for sales orders, OrdenesCargaEAN. These codes ("Pre Ven", "Alb
        ' Com" and so on) differ from the ones DuplicarLineasDocumentoVenta checks. Any other
        ' type, such as an invoice, only gets the shared updates above.
        Select Case sTipoDoc
            Case "Pre Ven"
                ' Sales order lines keep their source quote in sNumPresupuesto.
                lSql = "UPDATE ConPedClientes SET sNumPresupuesto='" & numDocuNuevo & "' WHERE sNumPresupuesto='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE ControlDisponibles SET strNumPresupuesto='" & numDocuNuevo & "' WHERE strNumPresupuesto='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
            Case "Ped Ven"
                ' Sales delivery note lines keep their source order in sNumPedido.
                lSql = "UPDATE ConAlbClientes SET sNumPedido='" & numDocuNuevo & "' WHERE sNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE ControlDisponibles SET strNumPedido='" & numDocuNuevo & "' WHERE strNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE OrdenesCargaEAN SET strNumPedido='" & numDocuNuevo & "' WHERE strNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Alb Ven"
                ' Sales invoice lines keep their source delivery note in sNumAlbaran.
                lSql = "UPDATE ConFacClientes SET sNumAlbaran='" & numDocuNuevo & "' WHERE sNumAlbaran='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE ControlDisponibles SET strNumAlbaran='" & numDocuNuevo & "' WHERE strNumAlbaran='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Pre Com"
                ' The purchase side repeats the pattern with the supplier line tables and the
                ' *Prove columns of ControlDisponibles.
                lSql = "UPDATE ConPedProveedores SET sNumPresupuesto='" & numDocuNuevo & "' WHERE sNumPresupuesto='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)


            Case "Ped Com"
                lSql = "UPDATE ConAlbProveedores SET sNumPedido='" & numDocuNuevo & "' WHERE sNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE ControlDisponibles SET strNumPedidoProve='" & numDocuNuevo & "' WHERE strNumPedidoProve='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Alb Com"
                lSql = "UPDATE ConFacProveedores SET sNumAlbaran='" & numDocuNuevo & "' WHERE sNumAlbaran='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE ControlDisponibles SET strNumAlbaranProve='" & numDocuNuevo & "' WHERE strNumAlbaranProve='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

        End Select
    End Sub

    ''' <summary>
    ''' Logs through AnotarAnulaciones every line of the document whose served quantity is below its
    ''' ordered quantity, and then recalculates the document. For example, 10 ordered and 7 served
    ''' logs 3. This method does not change the lines' quantities itself.
    ''' </summary>
    Public Sub AnularPendientes(ByVal nCodigo As Long, ByVal sNombre As String, ByVal dFecha As Date,
                         ByVal sNumDoc As String, ByVal sNombreTablaCon As String, ByVal sNombreIdLinea As String,
                         ByVal sNombreCampo As String, ByVal bAlquiler As Boolean, ByVal sTipoClaveDoc As String, ByVal sRealizadoPor As String,
                         ByVal sNombreCampoPrecio As String)

        Dim lSql As String
        Dim rRecorre As DataRow
        'Anotamos en la anulacion lo pendiente
        lSql = "SELECT strReferencia" &
                   ", strDescripcion" &
                   ", numCantidad" &
                   ", numServidas" &
                   ", " & sNombreCampoPrecio &
                   ", numCdAlmacen" &
                   ", " & sNombreIdLinea &
                   " FROM " & sNombreTablaCon &
                   " WHERE numServidas <numCantidad AND " & sNombreCampo & "='" & sNumDoc & "'"

        Dim dtsConsultaAnular As DataTable = objFunciones.LlenarDataTable(lSql)
        For Each rRecorre In dtsConsultaAnular.Rows
            ' Null numeric columns go through QuitarNuloN before being passed in. The reference is
            ' passed as read, while the description goes through QuitarNulo.
            AnotarAnulaciones(sNumDoc, dFecha, sTipoClaveDoc, nCodigo, sNombre, rRecorre("strReferencia"), objFunciones.QuitarNulo(rRecorre("strDescripcion")),
                              objFunciones.QuitarNuloN(rRecorre("numCantidad")),
                              objFunciones.QuitarNuloN(rRecorre("numServidas")),
                              objFunciones.QuitarNuloN(rRecorre(sNombreCampoPrecio)),
                              objFunciones.QuitarNuloN(rRecorre("numCdAlmacen")), sRealizadoPor)

        Next
        ' This query selects every line of the document. RecalcularPrecios only uses it to confirm
        ' that the document has rows.
        lSql = "SELECT strReferencia" &
                   ", strDescripcion" &
                   ", numCantidad" &
                   ", numServidas" &
                   ", " & sNombreCampoPrecio &
                   ", numCdAlmacen" &
                   ", " & sNombreIdLinea &
                   " FROM " & sNombreTablaCon &
                   " WHERE " & sNombreCampo & "='" & sNumDoc & "'"

        RecalcularPrecios(lSql, sNombreCampo, sNombreIdLinea, sNumDoc, sNombreTablaCon, bAlquiler, sNombreCampoPrecio)
    End Sub

    ''' <summary>
    ''' For each line of the document whose reference is not ".", stores that line's price and
    ''' discount as the special conditions for article, nCodigo and sTipoCliPro in DtosEspeciales.
    ''' The price comes from numPrecio when the type is "Cliente" and from numCoste for any other
    ''' type.
    ''' </summary>
    Public Sub ActualizarPreciosDtosEspeciales(ByVal sNumDoc As String,
                                               ByVal sTablaCon As String,
                                               ByVal sNombreCampo As String,
                                               ByVal nCodigo As Long,
                                               ByVal sTipoCliPro As String)

        Dim lSql As String
        lSql = "SELECT * FROM " & sTablaCon & " WHERE " & sNombreCampo & "='" & sNumDoc & "' AND strReferencia<>'.'"

        Dim drLinea As DataRow
        Dim dtsConsulta As DataTable = objFunciones.LlenarDataTable(lSql)
        For Each drLinea In dtsConsulta.Rows

            lSql = "SELECT * FROM DtosEspeciales WHERE strReferencia='" & drLinea("strReferencia") & "' AND numCodigo=" & nCodigo & " AND sTipo='" & sTipoCliPro & "'"

            Dim dtsConsulta2 As DataTable = objFunciones.LlenarDataTable(lSql)

            'Si ya existe el articulo y el cliente modificamos el precio
            If dtsConsulta2.Rows.Count = 1 Then
                If drLinea("strReferencia") <> "." Then
                    lSql = "UPDATE DtosEspeciales SET numPrecio=" & objFunciones.PuntosXComas(drLinea(If(sTipoCliPro = "Cliente", "numPrecio", "numCoste")), False) &
                                    ", numDtoReal=" & objFunciones.PuntosXComas(drLinea("numDto"), False) &
                                    " WHERE strReferencia='" & drLinea("strReferencia") & "' AND numCodigo=" & nCodigo & " AND sTipo='" & sTipoCliPro & "'"
                    objFunciones.ExecuteSql(lSql)
                End If
            Else
                If drLinea("strReferencia") <> "." Then
                    'Buscamos el nuevo id 
                    Dim nId As Long = objFunciones.ContadorPorMaximo("DtosEspeciales", "numID")

                    Dim sCampos As String = "numID"
                    Dim sValores As String = nId
                    sCampos = sCampos & ",numCodigo" : sValores = sValores & "," & nCodigo
                    ' The line's strFormulaDto is stored as the condition, after passing through
                    ' CaracterNoValido.
                    sCampos = sCampos & ",strCondicion" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(drLinea("strFormulaDto")) & "'"
                    sCampos = sCampos & ",strSubFamilia"
                    ' The sub-family and the unit of measure are not taken from the line; they are
                    ' looked up in Articulos by reference.
                    Dim sSubFamilia As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", drLinea("strReferencia"), NumTipoDato.CaracteresBD, NumTipoDato.CaracteresBD, "")
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(sSubFamilia) & "'"
                    sCampos = sCampos & ",strReferencia" : sValores = sValores & ",'" & drLinea("strReferencia") & "'"
                    sCampos = sCampos & ",numDtoReal" : sValores = sValores & "," & objFunciones.PuntosXComas(drLinea("numDto"), False)
                    sCampos = sCampos & ",numPrecio"
                    If sTipoCliPro = "Cliente" Then
                        sValores = sValores & "," & objFunciones.PuntosXComas(drLinea("numPrecio"), False)
                    Else
                        sValores = sValores & "," & objFunciones.PuntosXComas(drLinea("numCoste"), False)
                    End If
                    sCampos = sCampos & ",sTipo" : sValores = sValores & ",'" & sTipoCliPro & "'"
                    sCampos = sCampos & ",strUdesMedida"
                    Dim sUdesMedida As String = objFunciones.Vinculo("Articulos", "strUdesMedida", "strReferencia", drLinea("strReferencia"), NumTipoDato.CaracteresBD, NumTipoDato.CaracteresBD, "")
                    sValores = sValores & ",'" & sUdesMedida & "'"
                    sCampos = sCampos & ",strDescripcion" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(drLinea("strDescripcion")) & "'"
                    lSql = "INSERT INTO DtosEspeciales (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(lSql)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the lines returned by lSql into sTablaCon under document sNumDoc, giving each one a
    ''' new id. With bOrden True, only the basic fields are copied; otherwise pricing, tax, rental
    ''' and font fields follow as well. bAlquiler controls which rental columns are copied, while
    ''' bolAlquiler together with the ControlDisponibilidad setting decides whether availability
    ''' records are created. After every line is inserted, lot lines of the new document are
    ''' relinked to their new parent ids.
    ''' </summary>
    Public Sub DuplicarLineasDocumentoVenta(ByVal sTipoDoc As String,
                                            ByVal lSql As String,
                                            ByVal sNombreCampoID As String,
                                            ByVal nAño As Long,
                                            ByVal sSerie As String,
                                            ByVal sNombreCampoDoc As String,
                                            ByVal sNumDoc As String,
                                            ByVal bAlquiler As Boolean,
                                            ByVal sTablaCon As String,
                                            ByVal fFechaI As Date, ByVal fFechaF As Date, sCampoPrecio As String, ByVal bolAlquiler As Boolean,
                                            Optional ByVal bOrden As Boolean = False,
                                            Optional ByVal lstInfoProcesos As ListBoxControl = Nothing)

        Dim dtsConsulta As DataTable = objFunciones.LlenarDataTable(lSql)

        'Cargamos las Lineas y las duplicamos
        For Each rConsulta As DataRow In dtsConsulta.Rows
            ' One counter value per copied row serves as the new line's key and is also passed to
            ' CrearDisponibilidad, so each availability record refers to the copy rather than the
            ' source line.
            Dim nid As Long = objFunciones.Contador("ContadorLineasDocs", "A")
            Dim sCampos1, sCampos2 As String
            sCampos1 = sNombreCampoID : sCampos2 = nid
            sCampos1 = sCampos1 & "," & sNombreCampoDoc : sCampos2 = sCampos2 & ",'" & sNumDoc & "'"

            sCampos1 = sCampos1 & ",strReferencia" : sCampos2 = sCampos2 & ",'" & rConsulta("strReferencia") & "'"

            sCampos1 = sCampos1 & ",strDescripcion" : sCampos2 = sCampos2 & ",'" & objFunciones.CaracterNoValido(rConsulta("strDescripcion")) & "'"

            ' nNumLineaDocumento is copied unchanged, so the copy keeps the source line order.
            sCampos1 = sCampos1 & ",nNumLineaDocumento" : sCampos2 = sCampos2 & "," & objFunciones.QuitarNuloN(rConsulta("nNumLineaDocumento"))

            sCampos1 = sCampos1 & ",numCdAlmacen" : sCampos2 = sCampos2 & "," & objFunciones.QuitarNuloN(rConsulta("numCdAlmacen"))
            sCampos1 = sCampos1 & ",numCantidad" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numCantidad"), False)
            sCampos1 = sCampos1 & "," & sCampoPrecio : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta(sCampoPrecio), False)

            sCampos1 = sCampos1 & ",numDto" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numDto"), False)
            sCampos1 = sCampos1 & ",numImporte" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numImporte"), False)
            sCampos1 = sCampos1 & ",bolLote" : sCampos2 = sCampos2 & "," & CLng(objFunciones.QuitarNuloN(rConsulta("bolLote")))
            sCampos1 = sCampos1 & ",strLote" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strLote")) & "'"
            ' nIdLoteCon is copied as is. Only copies where it is 0 are relinked at the end.
            sCampos1 = sCampos1 & ",nIdLoteCon" : sCampos2 = sCampos2 & "," & objFunciones.QuitarNuloN(rConsulta("nIdLoteCon"))
            sCampos1 = sCampos1 & ",bolNoMostrar" : sCampos2 = sCampos2 & "," & CLng(objFunciones.QuitarNuloN(rConsulta("bolNoMostrar")))
            If bOrden = False Then
                sCampos1 = sCampos1 & ",strRefFabricante" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strRefFabricante")) & "'"
                ' Served quantity restarts at 0, so the new document begins with nothing served.
                sCampos1 = sCampos1 & ",numServidas" : sCampos2 = sCampos2 & ",0"

                sCampos1 = sCampos1 & ",numValorDivisa" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numValorDivisa"), False)

                ' Only customer line tables carry cost, net price, margins and the two surcharge
                ' percentages.
                Select Case sTablaCon
                    Case "ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConFacClientes"
                        sCampos1 = sCampos1 & ",numPrecioCoste" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numPrecioCoste"), False)

                        sCampos1 = sCampos1 & ",numPrecioNeto" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numPrecioNeto"), False)

                        sCampos1 = sCampos1 & ",nTpcSobreCoste" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("nTpcSobreCoste"), False)

                        sCampos1 = sCampos1 & ",nTpcSobreVenta" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("nTpcSobreVenta"), False)

                        sCampos1 = sCampos1 & ",numPorDtoGasto1" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numPorDtoGasto1"), False)

                        sCampos1 = sCampos1 & ",numPorDtoGasto2" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numPorDtoGasto2"), False)

                End Select
                sCampos1 = sCampos1 & ",numDescuento" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numDescuento"), False)
                sCampos1 = sCampos1 & ",strCtaConta" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strCtaConta")) & "'"
                sCampos1 = sCampos1 & ",numTipoIVA" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numTipoIVA"), False)
                sCampos1 = sCampos1 & ",numTipoRE" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numTipoRE"), False)

                sCampos1 = sCampos1 & ",numIva" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numIva"), False)

                sCampos1 = sCampos1 & ",numRe" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numRe"), False)

                sCampos1 = sCampos1 & ",numTotal" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numTotal"), False)

                'Duplicamos los Datos de Preclientes
                If sTablaCon = "ConPreClientes" Then
                    sCampos1 = sCampos1 & ",numPorDtoProve" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numPorDtoProve"), False)
                    sCampos1 = sCampos1 & ",numSubTotal" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numSubTotal"), False)
                    sCampos1 = sCampos1 & ",numBene" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numBene"), False)

                End If

                'Duplicamos datos si es Alquiler
                If bAlquiler = True Then
                    sCampos1 = sCampos1 & ",numDiasAlq" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numDiasAlq"), False)

                    sCampos1 = sCampos1 & ",numCoeficiente" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numCoeficiente"), False)

                    ' A Date parameter is a value type, so these tests always pass and both dates,
                    ' taken from the parameters rather than from the source row, are always
                    ' written as day/month/year.
                    If IsNothing(fFechaI) = False Then
                        sCampos1 = sCampos1 & " ,fecFechaInicio" : sCampos2 = sCampos2 & ",'" & Format(fFechaI, "dd/MM/yyyy") & "'"
                    End If

                    If IsNothing(fFechaF) = False Then
                        sCampos1 = sCampos1 & " ,fecFechaFin" : sCampos2 = sCampos2 & ",'" & Format(fFechaF, "dd/MM/yyyy") & "'"
                    End If
                End If

                sCampos1 = sCampos1 & ",strGrupoRef" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strGrupoRef")) & "'"

                sCampos1 = sCampos1 & ",strSubGrupoRef" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strSubGrupoRef")) & "'"

                sCampos1 = sCampos1 & ",strFormulaDto" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strFormulaDto")) & "'"

                'Datos para Control Opciones Recarga

                sCampos1 = sCampos1 & ",bolAnotacion" : sCampos2 = sCampos2 & "," & CLng(rConsulta("bolAnotacion"))

                'Duplicamos los datos de Negrita....
                sCampos1 = sCampos1 & ",bolNegrita" : sCampos2 = sCampos2 & "," & CLng(rConsulta("bolNegrita"))

                sCampos1 = sCampos1 & ",bolSubRayado" : sCampos2 = sCampos2 & "," & CLng(rConsulta("bolSubRayado"))

                sCampos1 = sCampos1 & ",bolTachado" : sCampos2 = sCampos2 & "," & CLng(rConsulta("bolTachado"))

                sCampos1 = sCampos1 & ",bolItalica" : sCampos2 = sCampos2 & "," & CLng(rConsulta("bolItalica"))

                sCampos1 = sCampos1 & ",strFuenteDescri" : sCampos2 = sCampos2 & ",'" & objFunciones.QuitarNulo(rConsulta("strFuenteDescri")) & "'"

                sCampos1 = sCampos1 & ",numFuenteSize" : sCampos2 = sCampos2 & "," & objFunciones.PuntosXComas(rConsulta("numFuenteSize"), False)

                ' Str writes the number with a period as decimal separator and a leading space for
                ' non-negative values.
                sCampos1 = sCampos1 & ",numColorFuente" : sCampos2 = sCampos2 & "," & Str(rConsulta("numColorFuente"))
            End If

            lSql = "INSERT INTO " & sTablaCon & " (" & sCampos1 & ") VALUES (" & sCampos2 & ")"
            objFunciones.ExecuteSql(lSql)

            ' The new item is selected so the list scrolls to the latest entry. DoEvents lets the
            ' form repaint while a long copy runs.
            If lstInfoProcesos IsNot Nothing Then
                lstInfoProcesos.Items.Add("Duplicando la Referencia " & rConsulta("strReferencia") & " " & rConsulta("strDescripcion") & "...")
                lstInfoProcesos.SelectedIndex = lstInfoProcesos.Items.Count - 1
            End If
            Application.DoEvents()

            ' And does not short-circuit, so the reference comparison is evaluated even when
            ' availability control is off.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bolAlquiler = True And rConsulta("strReferencia") <> "." Then
                If lstInfoProcesos IsNot Nothing Then
                    lstInfoProcesos.Items.Add("Creando la Disponibilidad de la Referencia " & rConsulta("strReferencia") & " " & rConsulta("strDescripcion") & "...")
                    lstInfoProcesos.SelectedIndex = lstInfoProcesos.Items.Count - 1
                End If
                Application.DoEvents()

                ' Only these five tables map to an availability type; any other table creates
                ' none. The dates passed in are the method's parameters.
                Select Case sTablaCon
                    Case "ConPreClientes"
                        objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumDoc, rConsulta("strReferencia"), nid,
                                                                  objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")),
                                                                  Format(fFechaI, "dd/MM/yyyy"), Format(fFechaF, "dd/MM/yyyy"),
                                                                  objFunciones.QuitarNuloN(rConsulta("numCantidad")),
                                                                  "CREAR", Nothing)
                    Case "ConPedClientes"
                        objDisponibilidad.CrearDisponibilidad("Pedido", sNumDoc, rConsulta("strReferencia"), nid,
                                                            objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")),
                                                            Format(fFechaI, "dd/MM/yyyy"), Format(fFechaF, "dd/MM/yyyy"),
                                                            objFunciones.QuitarNuloN(rConsulta("numCantidad")),
                                                                  "CREAR", Nothing)
                    Case "ConPedProveedores"
                        objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumDoc, rConsulta("strReferencia"), nid,
                                                            objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")),
                                                            Format(fFechaI, "dd/MM/yyyy"), Format(fFechaF, "dd/MM/yyyy"),
                                                            objFunciones.QuitarNuloN(rConsulta("numCantidad")),
                                                                  "CREAR", Nothing)

                    Case "ConAlbClientes"
                        objDisponibilidad.CrearDisponibilidad("Albarán", sNumDoc, rConsulta("strReferencia"), nid,
                                                           objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")),
                                                           Format(fFechaI, "dd/MM/yyyy"), Format(fFechaF, "dd/MM/yyyy"),
                                                           objFunciones.QuitarNuloN(rConsulta("numCantidad")),
                                                           "CREAR", Nothing)
                    Case "ConAlbProveedores"
                        objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumDoc, rConsulta("strReferencia"), nid,
                                                           objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")),
                                                           Format(fFechaI, "dd/MM/yyyy"), Format(fFechaF, "dd/MM/yyyy"),
                                                           objFunciones.QuitarNuloN(rConsulta("numCantidad")),
                                                           "CREAR", Nothing)
                End Select
            End If

            'Revisamos si el articulo es Todo
            Dim bolCompraVenta As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", rConsulta("strReferencia"), NumTipoDato.CaracteresBD, NumTipoDato.NumericoDecimalLogico, "")
            If bolCompraVenta = True Then
                Select Case sTipoDoc
                    Case "Albarán Venta"
                        objFunciones.MoverAlmacenCompraVenta("SALIDA", rConsulta("strReferencia"), objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")), objFunciones.QuitarNuloN(rConsulta("numCantidad")), 0)
                    Case "Albarán Compra"
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", rConsulta("strReferencia"), objFunciones.QuitarNuloN(rConsulta("numCdAlmacen")), objFunciones.QuitarNuloN(rConsulta("numCantidad")), 0)
                End Select
            End If

        Next

        'Montamos los números de lote (para ello usaremos el id, contador). 
        'Cargamos el lSql en los datas
        lSql = "SELECT strReferencia, " & sNombreCampoID & " FROM " & sTablaCon &
               " WHERE " & sNombreCampoDoc & "='" & sNumDoc & "' AND strLote='' AND nIdLoteCon = 0 AND bolLote = 1"
        ' Finds the lot parent lines of the new document: lines with bolLote = 1, no lot text and
        ' no link yet.
        dtsConsulta = objFunciones.LlenarDataTable(lSql)

        For Each rConsulta As DataRow In dtsConsulta.Rows
            ' Each parent's new id is written into the unlinked child lines (bolLote = 0) whose
            ' strLote holds the parent's reference. Children that already had a non-zero
            ' nIdLoteCon after the copy are not touched.
            lSql = "UPDATE " & sTablaCon & " SET nIdLoteCon=" & rConsulta(sNombreCampoID) &
                " WHERE " & sNombreCampoDoc & " = '" & sNumDoc & "'" &
                           " AND strLote = '" & rConsulta("strReferencia") & "' AND nIdLoteCon = 0" &
                           " AND bolLote = 0"
            objFunciones.ExecuteSql(lSql)
        Next


    End Sub

End Module
