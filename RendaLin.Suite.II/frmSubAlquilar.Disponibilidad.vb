' Adds rental lines to a supplier purchase order and checks stock availability day by day for the
' form's items. AltasLineasDetalle inserts one line into ConPedProveedores, may register it in the
' availability control, then calls CalcularPartidasEstadisticas to rebuild the order's per-group
' and total weight, power, volume and pallet figures. CargarRef runs
' AnalizarDisponibilidadReferencia for every row of grdArticulosView, which fills the shared
' dtDispo table shown in grdFaltas. Presupuestos lists the quotations that reserve one reference
' on one day. The form-level flags bPrimeraVezview and bPrimeraPre tell first loads apart from
' reloads.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Funciones.Auxiliares
Imports System.Security.Principal

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the INSERT for one purchase-order line in sNumPedido from parallel column and value
    ''' strings that must stay in the same order. After the insert it creates the availability
    ''' entry, recomputes the order's statistics and logs the change, so the new line is already
    ''' stored when those steps read the order.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sRef As String, ByVal sDescri As String, ByVal nCanti As Integer, ByVal fInicio As Date, ByVal fFin As Date)
        Dim sSql As String

        Dim sCampos As String
        Dim sValores As String

        Dim nAlma As Integer

        ' Single quotes are doubled so that a reference or order number containing a quote still
        ' forms a valid SQL literal.
        Dim sRefSql As String = Replace(sRef, "'", "''")
        Dim sPedidoSql As String = Replace(sNumPedido, "'", "''")

        ' The warehouse comes from the item record, not from the form, so the line is stored
        ' against the item's own warehouse.
        nAlma = objFunciones.Vinculo("Articulos", "numCdAlmacen", "strReferencia", sRef)

        Dim nTipoIva As Integer = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sRef)
        ' Resolves the item's VAT type code into its value in TiposIva; the value, not the code,
        ' is written to numTipoIVA.
        Dim nTipoIvaVal As Single = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numero, NumTipoDato.Numero)

        ' A single counter value identifies the line. It is written to both nIdConPedProve and
        ' nNumLineaDocumento and is passed to CrearDisponibilidad, which links the availability
        ' entry to this line.
        Dim IdLineaArt As Long = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConPedProve"
        sValores = IdLineaArt

        sCampos &= ",strNumPedido"
        sValores &= ",'" & sPedidoSql & "'"

        sCampos &= ",nNumLineaDocumento"
        sValores &= "," & IdLineaArt

        sCampos &= ",strReferencia"
        sValores &= ",'" & sRefSql & "'"

        Dim strRefFabri As String = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)

        sCampos &= ",strRefFabricante"
        sValores &= ",'" & objFunciones.QuitarNulo(strRefFabri) & "'"

        sCampos &= ",strDescripcion"
        sValores &= ",'" & objFunciones.CaracterNoValido(sDescri) & "'"

        sCampos &= ",numCdAlmacen"
        sValores &= "," & nAlma

        sCampos &= ",numCantidad"
        sValores &= "," & objFunciones.PuntosXComas(nCanti)

        sCampos &= ",numTipoIVA"
        sValores &= "," & objFunciones.PuntosXComas(nTipoIvaVal)

        sCampos &= ",numDiasAlq"
        ' Rental days count both ends of the period: a start and end two days apart give DateDiff
        ' 2, so 3 days are stored.
        sValores &= "," & DateDiff(DateInterval.Day, fInicio, fFin) + 1

        sCampos &= ",numCoeficiente"
        sValores &= ",1"

        sCampos &= ",fecFechaInicio"
        ' The date is turned into its string form and only its first 10 characters are kept, which
        ' drops any time part that follows.
        sValores &= ",'" & Microsoft.VisualBasic.Left(fInicio, 10) & "'"

        sCampos &= ",fecFechaFin"
        sValores &= ",'" & Microsoft.VisualBasic.Left(fFin, 10) & "'"

        sSql = "INSERT INTO ConPedProveedores" & _
        " (" & sCampos & ")" & _
        " VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql)

        ' Availability is recorded only when the general configuration turns availability control
        ' on and the reference is not ".". The entry is created with the same line id, warehouse,
        ' dates and quantity that were inserted above.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sRef <> "." Then
            objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumPedido, sRef, IdLineaArt, nAlma, fInicio, fFin, nCanti, "CREAR")
        End If

        ' The statistics are rebuilt for the whole order, not only for the new line.
        CalcularPartidasEstadisticas(sNumPedido)

        ' Writes a change-log entry for the order under the current user, naming the added
        ' reference and description.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", sNumPedido, "Referencia Añadida DESDE SubAlquiler " & vbNewLine & sRef & " " & sDescri)
    End Sub

    ''' <summary>
    ''' Rebuilds the statistical-group rows in PartEstad_Docu and the totals row in PartEstad_Total
    ''' for document type 'Ped Ven', then writes the totals into PedClientes. The figures come from
    ''' the ConPedClientes lines of the given number grouped by the items' statistical group. Each
    ''' group row is updated if it exists and inserted if not, so repeated calls overwrite the
    ''' figures rather than adding to them.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String

        Dim odrPart As DataRow
        Dim dtPart As DataTable

        Dim odrParDo As DataRow
        Dim dtParDo As DataTable

        Dim nPeso As Single
        Dim nVolumen As Single
        Dim nPallet As Single
        Dim nVatios As Single

        Dim sNumeroSql As String = Replace(sNumero, "'", "''")

        ' Pallets per line is quantity × b / (b + 0.00001)², where b is numBultosPalets; this is
        ' close to quantity / b and is 0 when b is 0. For quantity 10 and b 5 the term is about
        ' 1.99999, which rounds to 2.
        sSql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPedClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConPedClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConPedClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConPedClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConPedClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets FROM (ConPedClientes INNER JOIN Articulos ON ConPedClientes.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad WHERE ConPedClientes.strNumPedido='" & sNumeroSql & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        dtPart = objFunciones.LlenarDataTable(sSql)
        If dtPart.Rows.Count > 0 Then
            ' Every grouped row is stored and totalled.
            For Each odrPart In dtPart.Rows

            ' Looks for an existing PartEstad_Docu row for this order, type and group, which
            ' decides between the UPDATE and the INSERT below.
            sSql = "SELECT * FROM PartEstad_Docu" & _
            " WHERE strNumDocumento='" & sNumeroSql & "'" & _
            " AND sTipoDoc='Ped Ven'" & _
            " AND strCdPartEstad='" & odrPart("strCdPartEstad") & "'"
            dtParDo = objFunciones.LlenarDataTable(sSql)
            If dtParDo.Rows.Count > 0 Then
                odrParDo = dtParDo.Rows(0)

                sCampos = "Importe = " & objFunciones.PuntosXComas(CSng(odrPart("Importe")))
                sCampos &= ",Peso=" & objFunciones.PuntosXComas(CSng(odrPart("Peso")))
                sCampos &= ",Volumen=" & objFunciones.PuntosXComas(CSng(odrPart("Volumen")))
                sCampos &= ",Pallets=" & objFunciones.PuntosXComas(CSng(odrPart("Pallets")))
                sCampos &= ",Vatios=" & objFunciones.PuntosXComas(CSng(odrPart("Vatios")))

                sSql = "UPDATE PartEstad_Docu" & _
                    " SET " & sCampos & _
                    " WHERE strNumDocumento='" & sNumeroSql & "'" & _
                    " AND sTipoDoc='Ped Ven'" & _
                    " AND strCdPartEstad='" & odrPart("strCdPartEstad") & "'"
                objFunciones.ExecuteSql(sSql)

            Else
                ' A new group row also stores the group code and its description, with quotes
                ' doubled in the description.
                sCampos = "strNumDocumento"
                sValores = "'" & sNumeroSql & "'"

                sCampos &= ",sTipoDoc"
                sValores &= ",'Ped Ven'"

                sCampos &= ",strCdPartEstad"
                sValores &= ",'" & objFunciones.QuitarNulo(odrPart("strCdPartEstad")) & "'"

                sCampos &= ",strDescripcion"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(odrPart("strDescripcion")), "'", "''") & "'"


                sCampos &= ",Importe"
                sValores &= "," & objFunciones.PuntosXComas(CSng(odrPart("Importe")))

                sCampos &= ",Peso"
                sValores &= "," & objFunciones.PuntosXComas(CSng(odrPart("PESO")))

                sCampos &= ",Volumen"
                sValores &= "," & objFunciones.PuntosXComas(CSng(odrPart("Volumen")))

                sCampos &= ",Pallets"
                sValores &= "," & objFunciones.PuntosXComas(CSng(odrPart("Pallets")))

                sCampos &= ",Vatios"
                sValores &= "," & objFunciones.PuntosXComas(CSng(odrPart("Vatios")))

                sSql = "INSERT INTO PartEstad_Docu" & _
                    " (" & sCampos & ")" & _
                    " VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
            End If

            ' The accumulators start at 0, so after these lines they hold the sum of every row's
            ' values. Volume and pallets are not rounded again.
            nVatios += objFunciones.QuitarNuloN(odrPart("Vatios"))
            nPeso += objFunciones.QuitarNuloN(odrPart("PESO"))
            nVolumen += objFunciones.QuitarNuloN(odrPart("Volumen"))
            nPallet += objFunciones.QuitarNuloN(odrPart("Pallets"))
            Next

            ' Only weight and power are passed through Redondear before they are stored.
            nPeso = objFunciones.Redondear(nPeso)
            nVatios = objFunciones.Redondear(nVatios)

            ' Whether the order already has a PartEstad_Total row decides the totals row: "I"
            ' inserts a new PartEstad_Total row and "U" updates the existing one.
            Select Case AccionPartEstadTotal(sNumero, "Ped Ven")
                Case "I"
                    sCampos = "strNumDocumento"
                    sValores = "'" & sNumeroSql & "'"

                    sCampos &= ",sTipoDoc"
                    sValores &= ",'Ped Ven'"

                    sCampos &= ",Peso"
                    sValores &= "," & objFunciones.PuntosXComas(nPeso)

                    sCampos &= ",Vatios"
                    sValores &= "," & objFunciones.PuntosXComas(nVatios)

                    sCampos &= ",Volumen"
                    sValores &= "," & objFunciones.PuntosXComas(nVolumen)

                    sCampos &= ",Pallets"
                    sValores &= "," & objFunciones.PuntosXComas(nPallet)


                    sSql = "INSERT INTO PartEstad_Total" & _
                        " (" & sCampos & ")" & _
                        " VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)
                Case "U"
                    sCampos = "Peso=" & objFunciones.PuntosXComas(nPeso)
                    sCampos &= ",Volumen=" & objFunciones.PuntosXComas(nVolumen)
                    sCampos &= ",Pallets=" & objFunciones.PuntosXComas(nPallet)
                    sCampos &= ",Vatios=" & objFunciones.PuntosXComas(nVatios)

                    sSql = "UPDATE PartEstad_Total" & _
                        " SET " & sCampos & _
                        " WHERE strNumDocumento='" & sNumeroSql & "'" & _
                        " AND sTipoDoc='Ped Ven'"
                    objFunciones.ExecuteSql(sSql)
            End Select

        End If

        ' This update runs even when the order has no grouped lines; the accumulators then keep
        ' their starting value 0, so power, weight and numBultos are written as 0. numBultos
        ' receives the pallet total.
        sSql = "UPDATE PedClientes" & _
            " SET numVatios=" & objFunciones.PuntosXComas(nVatios) & _
            ", numPeso=" & objFunciones.PuntosXComas(nPeso) & _
            ", numBultos=" & objFunciones.PuntosXComas(nPallet) & _
            " WHERE strNumPedido='" & sNumeroSql & "'"
        objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Recomputes availability for every item row in grdArticulosView using the form's current
    ''' warehouse nIdAlmacen and binds the result to grdFaltas. The return value of each analysis is
    ''' not used here; only the rows it adds to dtDispo are.
    ''' </summary>
    Private Sub CargarRef()
        ' The table is cleared only on later calls, once bPrimeraVezview is True. On the first
        ' call dtDispo is used as it stands.
        If bPrimeraVezview = True Then
            Call dtDispo.Clear()
        End If
        Dim i As Integer

        For i = 0 To grdArticulosView.RowCount - 1
            AnalizarDisponibilidadReferencia(grdArticulosView.GetRowCellValue(i, "strReferencia"), grdArticulosView.GetRowCellValue(i, "strDescripcion"), grdArticulosView.GetRowCellValue(i, "fecFechaInicio"), grdArticulosView.GetRowCellValue(i, "fecFechaFin"), 0, nIdAlmacen, True)
        Next i
        grdFaltas.DataSource = dtDispo
        If bPrimeraVezview = False Then
            Dim sSql As String = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' The warehouse lookup column, and the grouping by reference when
            ' bNoCalcuPresuDispoActual is set, are configured only on the first load, because
            ' bPrimeraVezview is set to True at the end.
            Call objDesignerGridBand.LlenarSlueEnGridView(sSql, grdDisponibilidadView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen")
            If bNoCalcuPresuDispoActual = True Then
                objFunciones.CrearGrupoGRIDView(grdFaltas, grdDisponibilidadView, "strReferencia", , 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If
        End If
        ' A new check-mark selection helper is attached to grdDisponibilidadView on every call.
        GridCheckGroupGridview = New GridCheckMarksSelectionGridView(Me.grdDisponibilidadView)
        bPrimeraVezview = True
    End Sub

    ''' <summary>
    ''' Walks each day from start to end date inclusive and computes the free quantity of the
    ''' reference in warehouse nAlma. When bUtilizarRejilla is set, one dtDispo row is added per
    ''' day, marked with an image for complete or short. Returns the largest absolute daily balance,
    ''' so a large surplus and a large shortage both raise the result.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sDescri As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Integer
        Dim sSql As String

        Dim dtControl As DataTable
        Dim odrControl As DataRow

        Dim nTotal As Single

        Dim nPedidasProve As Single
        Dim nAPedirProve As Single

        Dim nReparalciones As Single

        Dim nAgendaPend As Single

        Dim iCanti As Integer

        Dim bFalta As Boolean

        Dim iFalta As Integer

        Dim nMaxCantidad As Integer

        Dim dFSelct As Date

        Dim bNoControlDispo As Boolean

        bNoControlDispo = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Si_No)

        ' Items flagged bNoControlDispo leave at once, so the function returns 0 and adds no rows.
        If bNoControlDispo = True Then
            Exit Function
        End If

        Dim sRefSql As String = Replace(sRef, "'", "''")

        ' Formatting each date to day/month/year and assigning it back to a Date drops the time of
        ' day, so the tick loop below starts and ends on day boundaries.
        sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
        sFechaFin = Format(sFechaFin, "dd/MM/yyyy")

        ' Sets the form-level nIdAlmacen to the analysed warehouse, so later code that reads that
        ' field uses this warehouse.
        nIdAlmacen = nAlma

        ' nPaso is the number of ticks in one day, so the loop visits each calendar day once,
        ' including both the start and the end day.
        Dim nPaso As Long = sFechaInicio.AddDays(1).Ticks - sFechaInicio.Ticks
        Dim nTicks As Long

        For nTicks = sFechaInicio.Ticks To sFechaFin.Ticks Step nPaso
            dFSelct = New Date(nTicks)

            ' Reserved quantities are read from ControlDisponibles for that single day. Only when
            ' quotations count (bNoCalcuPresuDispoActual False) and BloquearPedDispo is off are
            ' rows limited to sDispo='SI'; the other two queries take every row.
            If bNoCalcuPresuDispoActual = False Then
                If objConfiguracion.struConfiGeneral.BloquearPedDispo = False Then
                    sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve" & _
                              " FROM ControlDisponibles " & _
                                        "WHERE fecFecha >='" & Format(dFSelct, "dd/MM/yyyy") & "' " & _
                                        "AND fecFecha<='" & Format(dFSelct, "dd/MM/yyyy") & "' " & _
                                        "AND strReferencia='" & sRefSql & "' AND sDispo='SI' AND nIdAlmacen=" & nAlma & " " & _
                                        "GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                Else
                    sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve" & _
                           " FROM ControlDisponibles " & _
                                     "WHERE fecFecha >='" & Format(dFSelct, "dd/MM/yyyy") & "' " & _
                                     "AND fecFecha<='" & Format(dFSelct, "dd/MM/yyyy") & "' " & _
                                     "AND strReferencia='" & sRefSql & "' AND nIdAlmacen=" & nAlma & " " & _
                                     "GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                End If
            Else
                sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve" & _
                                           " FROM ControlDisponibles " & _
                                                     "WHERE fecFecha >='" & Format(dFSelct, "dd/MM/yyyy") & "' " & _
                                                     "AND fecFecha<='" & Format(dFSelct, "dd/MM/yyyy") & "' " & _
                                                     "AND strReferencia='" & sRefSql & "' AND nIdAlmacen=" & nAlma & " " & _
                                                     "GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            End If

            dtControl = objFunciones.LlenarDataTable(sSql)
            If dtControl.Rows.Count > 0 Then
                odrControl = dtControl.Rows(0)

                ' Stock, items under repair and pending agenda quantities are read from the
                ' per-warehouse table named "Almacen" followed by the warehouse id, keyed by the
                ' reference.
                nTotal = objFunciones.Vinculo("Almacen" & odrControl("nIdAlmacen"), "numStock", "IdArticulo", sRef)
                nReparalciones = objFunciones.Vinculo("Almacen" & odrControl("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef)
                nAgendaPend = objFunciones.Vinculo("Almacen" & odrControl("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef)

                If bNoCalcuPresuDispoActual = False Then
                    ' Free quantity is usable stock minus quoted, ordered and rented units, plus
                    ' units ordered or rented from suppliers, minus nCanti. Stock 10, repairs 1,
                    ' agenda 0, quoted 2, ordered 3, rented 1, supplier orders 2 and nCanti 0 give
                    ' 10-1-0-2-3-1+2+0-0 = 5. The result is stored in an Integer, so a fractional
                    ' result is rounded.
                    iCanti = (nTotal - nReparalciones - nAgendaPend) - odrControl("nPre") - odrControl("nPed") - odrControl("nAlq") + odrControl("nPediProve") + odrControl("nAlquiProve") - nCanti
                Else
                    iCanti = (nTotal - nReparalciones - nAgendaPend) - odrControl("nPed") - odrControl("nAlq") + odrControl("nPediProve") + odrControl("nAlquiProve") - nCanti
                End If

                ' A balance of exactly 0 still counts as available; only a negative balance marks
                ' the day as short.
                If iCanti >= 0 Then
                    If bUtilizarRejilla = True Then
                        Call dtDispo.Rows.Add(sRef, sDescri, odrControl("fecFecha"), nTotal, My.Resources.Resources.Completado, iCanti, _
                                              odrControl("nPre"), odrControl("nPed"), odrControl("nAlq"), odrControl("nPediProve"), odrControl("nAlquiProve"), odrControl("nIdAlmacen"))
                    End If
                Else
                    If bUtilizarRejilla = True Then
                        Call dtDispo.Rows.Add(sRef, sDescri, odrControl("fecFecha"), nTotal, My.Resources.Resources.NoDisponibles, iCanti, _
                                              odrControl("nPre"), odrControl("nPed"), odrControl("nAlq"), odrControl("nPediProve"), odrControl("nAlquiProve"), odrControl("nIdAlmacen"))
                    End If
                    bFalta = True
                End If
            Else
                nTotal = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef)
                nReparalciones = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef)
                nAgendaPend = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef)

                ' With no reservations on that day, only stock less repairs, agenda and nCanti
                ' counts.
                iCanti = (nTotal - nReparalciones - nAgendaPend) - nCanti

                ' In this branch a grid row is added whether or not bUtilizarRejilla is set, and
                ' all reservation columns are 0.
                Call dtDispo.Rows.Add(sRef, sDescri, dFSelct, nTotal, If(iCanti < 0, My.Resources.Resources.NoDisponibles, My.Resources.Resources.Completado), iCanti, _
                                  0, 0, 0, 0, 0, nAlma)

                If iCanti < 0 Then
                    bFalta = True
                Else
                    bFalta = False
                End If

            End If

            ' The balance is turned into its absolute value before the maximum is taken: a day at
            ' -4 and a day at 3 give a result of 4.
            If iCanti < 0 Then
                iCanti = iCanti * -1
            End If

            If iCanti > nMaxCantidad Then
                nMaxCantidad = iCanti
            End If
        Next


        Return nMaxCantidad
    End Function

    ''' <summary>
    ''' Fills GridPresupuestos with the quotation lines that reserve sRef on the day sDia, grouped
    ''' by warehouse. The Presupuestos tab is shown only when rows are found.
    ''' </summary>
    Private Sub Presupuestos(ByVal sDia As Date, ByVal sRef As String)
        Dim sSql As String
        Dim struDiseGrid As Funciones.DiseñoGrid

        Dim sRefSql As String = Replace(sRef, "'", "''")

        ' The date is written as day/month/year with the invariant culture, so the literal does
        ' not change with the machine's regional settings. Only lines with a positive quoted
        ' quantity are listed.
        sSql = "SELECT PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, " & _
            "ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumPresupuesto, ControlDisponibles.numPresupuestadas, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " & _
             " PreClientes.strIdOperario, PreClientes.strNomCliente " & _
                      "FROM ControlDisponibles LEFT OUTER JOIN PreClientes ON ControlDisponibles.strNumPresupuesto = PreClientes.strNumPresupuesto " & _
                      "LEFT OUTER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID " & _
                      "WHERE ControlDisponibles.fecFecha = '" & sDia.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "' AND ControlDisponibles.numPresupuestadas > 0 AND ControlDisponibles.strReferencia = '" & sRefSql & "'" &
                      " ORDER BY ControlDisponibles.fecFecha"

        With struDiseGrid
            ' Each of the 14 rows describes one grid column as caption, field name, width and data
            ' type. The ReDim bounds must be raised if a column is added.
            ReDim .sDatosGridView(13, 3)

            .sDatosGridView(0, 0) = " "
            .sDatosGridView(0, 1) = "imgNoDisponibles"
            .sDatosGridView(0, 2) = "25"
            .sDatosGridView(0, 3) = "Object"

            .sDatosGridView(1, 0) = "Disponibles"
            .sDatosGridView(1, 1) = "sDispo"
            .sDatosGridView(1, 2) = "80"
            .sDatosGridView(1, 3) = "Texto"

            .sDatosGridView(2, 0) = "Cantidad"
            .sDatosGridView(2, 1) = "numPresupuestadas"
            .sDatosGridView(2, 2) = "90"
            .sDatosGridView(2, 3) = "Entero"

            .sDatosGridView(3, 0) = "Evento"
            .sDatosGridView(3, 1) = "strNombreCliente"
            .sDatosGridView(3, 2) = "250"
            .sDatosGridView(3, 3) = "Texto"

            .sDatosGridView(4, 0) = "Lugar"
            .sDatosGridView(4, 1) = "sLugar"
            .sDatosGridView(4, 2) = "200"
            .sDatosGridView(4, 3) = "Texto"

            .sDatosGridView(5, 0) = "Almacen"
            .sDatosGridView(5, 1) = "nIdAlmacen"
            .sDatosGridView(5, 2) = "120"
            .sDatosGridView(5, 3) = "Entero"

            .sDatosGridView(6, 0) = "Referencia"
            .sDatosGridView(6, 1) = "strReferencia"
            .sDatosGridView(6, 2) = "100"
            .sDatosGridView(6, 3) = "Texto"

            .sDatosGridView(7, 0) = "Descripción"
            .sDatosGridView(7, 1) = "strDescripcion"
            .sDatosGridView(7, 2) = "90"
            .sDatosGridView(7, 3) = "Texto"

            .sDatosGridView(8, 0) = "Fecha"
            .sDatosGridView(8, 1) = "fecFecha"
            .sDatosGridView(8, 2) = "90"
            .sDatosGridView(8, 3) = "Fecha"

            .sDatosGridView(9, 0) = "Cliente"
            .sDatosGridView(9, 1) = "strNomCliente"
            .sDatosGridView(9, 2) = "250"
            .sDatosGridView(9, 3) = "Texto"

            .sDatosGridView(10, 0) = "F. Inicio"
            .sDatosGridView(10, 1) = "fecFechaSolicitud"
            .sDatosGridView(10, 2) = "90"
            .sDatosGridView(10, 3) = "Fecha"

            .sDatosGridView(11, 0) = "F. Fin"
            .sDatosGridView(11, 1) = "fecFechaEntrega"
            .sDatosGridView(11, 2) = "74"
            .sDatosGridView(11, 3) = "Fecha"

            .sDatosGridView(12, 0) = "Usuario"
            .sDatosGridView(12, 1) = "strIdOperario"
            .sDatosGridView(12, 2) = "120"
            .sDatosGridView(12, 3) = "Texto"

            .sDatosGridView(13, 0) = "Nº Presupuesto"
            .sDatosGridView(13, 1) = "strNumPresupuesto"
            .sDatosGridView(13, 2) = "120"
            .sDatosGridView(13, 3) = "Texto"

        End With

        ' bPrimeraPre is passed before it is set to True, so CrearColumnasGrid can tell the first
        ' build of the grid from later refreshes.
        GridPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, Me.GridPresupuestosView, "Presupuestos", struDiseGrid.sDatosGridView, "Presupuestos", "ConPreClientes", sSql, False, bPrimeraPre)

        bPrimeraPre = True

        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        Call objDesignerGridBand.LlenarSlueEnGridView(sSql, GridPresupuestosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        Call objDesignerGridBand.LlenarSlueEnGrid(sSql, GridPresupuestosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen")

        GridPresupuestosView.Columns("numPresupuestadas").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceHeader.Options.UseTextOptions = True
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceCell.Options.UseTextOptions = True

        ' These columns are loaded but hidden because they repeat the day and reference already
        ' chosen.
        GridPresupuestosView.Columns("strReferencia").Visible = False
        GridPresupuestosView.Columns("strDescripcion").Visible = False
        GridPresupuestosView.Columns("fecFecha").Visible = False
        GridPresupuestosView.Columns("sDispo").Visible = False

        GridPresupuestosView.OptionsView.ShowViewCaption = False
        GridPresupuestosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        GridPresupuestos.UseEmbeddedNavigator = False
        GridPresupuestosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        Call objFunciones.CrearGrupoGRID(GridPresupuestos, GridPresupuestosView, "nIdAlmacen")
        GridPresupuestosView.ExpandAllGroups()

        ' Hides the quotations tab when the grid is empty. Otherwise the tab pane is shown with
        ' its first page selected.
        If GridPresupuestosView.RowCount = 0 Then
            TabPresupuestos.PageVisible = False
        Else
            TabPresupuestos.PageVisible = True

            Me.TabPane.Visible = True
            Me.TabPane.SelectedPageIndex = 0
        End If

    End Sub
End Class
