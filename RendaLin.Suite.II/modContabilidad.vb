' Turns invoices into accounting data: a schedule of due instalments with matching calendar
' reminders, and journal entries for sales and purchase invoices. GeneraVencimientos calls
' CalculaVtos, which fills the shared arrays FechaVtos and ImporteVtos, and then reads them index
' by index, so the two arrays must stay in step. Each of the four posting routines first deletes
' the document's earlier journal and subaccount rows and takes one entry number from
' ContadorPorMaximo. It then writes one line per non-zero amount through InsertarLineaAsiento for
' customers or InsertarLineaAsientoPro for suppliers. SQL is built as text, with apostrophes in
' values doubled by TextoSql or Replace.
Imports Funciones
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering

Module modContabilidad

    ''' <summary>
    ''' Due date of each instalment, index 0 for the first. CalculaVtos re-dimensions it to the
    ''' instalment count on every call, and GeneraVencimientos may shift an entry in place by a day
    ''' before storing it, so the array only holds meaningful values right after a CalculaVtos call
    ''' for the same invoice.
    ''' </summary>
    Public FechaVtos() As Date
    ''' <summary>
    ''' Amount of each instalment, at the same indices as FechaVtos. Every entry is the total
    ''' divided by the count and rounded to two decimals, except the last, which also takes the
    ''' rounding remainder.
    ''' </summary>
    Public ImporteVtos() As Single

    ''' <summary>
    ''' Rebuilds the whole schedule of one invoice: removes its reminders and instalment rows, reads
    ''' the payment method, computes dates and amounts, then inserts one instalment row and one
    ''' calendar entry per instalment. TablaRec equal to "VtosProveedores" selects the supplier
    ''' branch everywhere below; any other value is handled as the customer side, writing
    ''' numCdCliente and reading Clientes and FacClientes. Calling it again for the same invoice
    ''' replaces rather than adds, because of the deletions at the start.
    ''' </summary>
    Public Sub GeneraVencimientos(ByVal TablaRec As String, ByVal nFormaPago As Integer, ByVal nDiaPago1 As Integer,
                                  ByVal nDiaPago2 As Integer, ByVal nMesNoPago As Byte, ByVal sNumFactura As String,
                                  ByVal nImporteTotal As Single, ByVal fFechaFactura As Date, ByVal CdCliePro As Long,
                                  ByVal sNomCliPro As String, ByVal nCdCtaBanco As Integer)
        Dim sSql As String, dt As DataTable
        Dim Fila As DataRow, sCampos As String, sValores As String
        Dim i As Integer, nDiaVto1 As Byte, nNumVtos As Integer, nInterVtos As Byte, nDiasPriVto As Byte, nCodigo As Long
        Dim dtVtos As DataTable, sTitulo As String, dtEventos As DataTable, nIdCalendG As Integer, sEvento As String

        If TablaRec = "VtosProveedores" Then
            sTitulo = "PAGO"
            ' Calendar ids are written below as invoice number, "·", instalment number, "/" and
            ' count. Their prefix up to and including the "·" is compared with the invoice number
            ' here, so this clears every reminder of this invoice.
            sSql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND LEFT(nIdDocumento, " & Len(sNumFactura) + 1 & ")='" & TextoSql(sNumFactura) & "·'"
            objFunciones.ExecuteSql(sSql)
        Else
            sTitulo = "COBRO"
            ' The customer branch clears 'COBRO PENDIENTE' reminders with the same prefix match as
            ' the supplier branch; the type text must stay identical to the one written when the
            ' reminders are inserted further down.
            sSql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND LEFT(nIdDocumento, " & Len(sNumFactura) + 1 & ")='" & TextoSql(sNumFactura) & "·'"
            objFunciones.ExecuteSql(sSql)
        End If

        ' Old instalments of the invoice are removed before the new ones are computed, so a
        ' changed total or payment method leaves no stale receipts. The filter is only
        ' strNumFactura, so rows go whatever their bolPendiente or numPendienteVto values.
        sSql = "DELETE FROM " & TablaRec & " WHERE strNumFactura='" & TextoSql(sNumFactura) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT * FROM FormasPago WHERE numCdFormaPago=" & nFormaPago
        dt = objFunciones.LlenarDataTable(sSql)

        ' A zero total ends here, after the deletions, so an invoice whose total drops to zero is
        ' left with no instalments and no reminders, and no missing-payment-method message is
        ' shown.
        If nImporteTotal = 0 Then Exit Sub

        ' With no FormasPago row for nFormaPago the user gets a message and the invoice stays
        ' without instalments, since the old ones are already deleted.
        If dt.Rows.Count > 0 Then
            Fila = dt.Rows(0)
        Else
            objMsgBoxVoz.Show("No se ha encontrado la Forma de Pago, no se generará el vencimiento.", False, False, False,
                              "", "")
            Exit Sub
        End If

        ' If the query returned several rows, the values of the last one are kept. num1erVto and
        ' numInterVtos go into Byte variables, so they must lie between 0 and 255, and a zero
        ' numVtos counts as one instalment.
        For Each Fila In dt.Rows
            nDiaVto1 = objFunciones.QuitarNuloN(Fila("num1erVto"))
            nNumVtos = objFunciones.QuitarNuloN(Fila("numVtos"))
            If nNumVtos = 0 Then nNumVtos = 1
            nInterVtos = objFunciones.QuitarNuloN(Fila("numInterVtos"))
        Next

        ' Must run before the loop, because it resizes and fills FechaVtos and ImporteVtos for
        ' nNumVtos instalments.
        CalculaVtos(nNumVtos, nDiaVto1, nInterVtos, 0, nMesNoPago, nDiaPago1, nDiaPago2, nImporteTotal, fFechaFactura)

        For i = 0 To nNumVtos - 1
            sCampos = "strNumRecibo"
            ' The receipt number is the invoice number, a middle dot, the instalment position
            ' counted from 1, a slash and the count: invoice F0042 split into three gives
            ' F0042·1/3, F0042·2/3 and F0042·3/3. The same string is the calendar entry's
            ' nIdDocumento and the key of the existence check before inserting.
            sValores = "'" & TextoSql(sNumFactura) & "·" & i + 1 & "/" & nNumVtos & "'"
            sCampos += ",strNumFactura"
            sValores += ",'" & TextoSql(sNumFactura) & "'"

            If TablaRec = "VtosProveedores" Then
                sCampos += ",numCdProveedor"
                sValores += "," & CdCliePro
            Else
                sCampos += ",numCdCliente"
                sValores += "," & CdCliePro
            End If

            sCampos += ",strNombre"
            ' The name goes through QuitarNulo and is then quoted with Replace, which doubles
            ' apostrophes just as TextoSql does.
            sValores += ",'" & Replace(objFunciones.QuitarNulo(sNomCliPro), "'", "''") & "'"

            ' A new id is drawn for each instalment from a counter named after the table and the
            ' year of the current date, not of the invoice, so an invoice dated in one year but
            ' processed in the next draws from the later year's counter. It is taken before the
            ' existence check, so an instalment that is not inserted still uses one value.
            nCodigo = objFunciones.Contador(TablaRec & Year(Now), "A")
            sCampos += ",numIdVencimiento"
            sValores += ",'" & objFunciones.QuitarNuloN(nCodigo) & "'"

            sCampos += ",numCdFormaPago"
            sValores += ",'" & objFunciones.QuitarNuloN(nFormaPago) & "'"

            sCampos += ",numCdCtaBancaria"
            ' The bank account is the one passed in when it is non-zero; otherwise the customer's
            ' or supplier's own account is looked up and, when found, also written onto the
            ' invoice header. Because nCdCtaBanco is reassigned, once a lookup finds an account
            ' the later instalments take the first branch and skip the lookup; when it finds none,
            ' each instalment repeats it and stores 0.
            If objFunciones.QuitarNuloN(nCdCtaBanco) <> 0 Then
                sValores += ",'" & objFunciones.QuitarNuloN(nCdCtaBanco) & "'"
            Else
                If TablaRec <> "VtosProveedores" Then
                    nCdCtaBanco = objFunciones.Vinculo("Clientes", "numCdCtaBancaria", "numCdCliente", CdCliePro, 0, 0)
                    If nCdCtaBanco <> 0 Then
                        sSql = "UPDATE FacClientes SET numCdCtaBancaria=" & nCdCtaBanco &
                               " WHERE strNumFactura='" & TextoSql(sNumFactura) & "'"
                        objFunciones.ExecuteSql(sSql)
                    End If
                    sValores += ",'" & objFunciones.QuitarNuloN(nCdCtaBanco) & "'"
                Else
                    nCdCtaBanco = objFunciones.Vinculo("Proveedores", "numCdCtaBancaria", "numCdProveedor", CdCliePro, 0,
                                                       0)
                    If nCdCtaBanco <> 0 Then
                        sSql = "UPDATE FacProveedores SET numCdCtaBancaria=" & nCdCtaBanco &
                               " WHERE strNumFactura='" & TextoSql(sNumFactura) & "'"
                        objFunciones.ExecuteSql(sSql)
                    End If
                    sValores += ",'" & objFunciones.QuitarNuloN(nCdCtaBanco) & "'"
                End If
            End If

            sCampos += ",fecFechaFactura"
            ' Dates are sent as day-first text, so the stored value depends on the database
            ' reading dd/MM/yyyy literals day-first.
            sValores += ",'" & Format(fFechaFactura, "dd/MM/yyyy") & "'"
            sCampos += ",fecFechaVto"
            ' With bRedonDiaVto set, a due day one short of or one past a multiple of five moves
            ' onto it: 4, 9, 14, 19, 24 and 29 move forward a day, and 6, 11, 16, 21, 26 and 31
            ' move back. So day 29 becomes 30, day 31 becomes 30 and day 6 becomes 5, while other
            ' days stay. The array entry is changed in place, so the calendar entry below uses the
            ' moved date too.
            If objConfiguracion.struConfiGeneral.bRedonDiaVto = True Then
                Dim Dia As Single = Format(FechaVtos(i), "dd")
                If Format(FechaVtos(i), "dd") <> 2 Then
                    Select Case Dia
                        Case 4
                            FechaVtos(i) = FechaVtos(i).AddDays(1)
                        Case 6
                            FechaVtos(i) = FechaVtos(i).AddDays(-1)
                        Case 9
                            FechaVtos(i) = FechaVtos(i).AddDays(1)
                        Case 11
                            FechaVtos(i) = FechaVtos(i).AddDays(-1)
                        Case 14
                            FechaVtos(i) = FechaVtos(i).AddDays(1)
                        Case 16
                            FechaVtos(i) = FechaVtos(i).AddDays(-1)
                        Case 19
                            FechaVtos(i) = FechaVtos(i).AddDays(1)
                        Case 21
                            FechaVtos(i) = FechaVtos(i).AddDays(-1)
                        Case 24
                            FechaVtos(i) = FechaVtos(i).AddDays(1)
                        Case 26
                            FechaVtos(i) = FechaVtos(i).AddDays(-1)
                        ' AddDays crosses month ends, so in a leap year a due date of 29 February
                        ' becomes 1 March.
                        Case 29
                            FechaVtos(i) = FechaVtos(i).AddDays(1)
                        Case 31
                            FechaVtos(i) = FechaVtos(i).AddDays(-1)
                    End Select
                End If
            End If
            sValores += ",'" & Format(FechaVtos(i), "dd/MM/yyyy") & "'"
            sCampos += ",numImporteVto"
            sValores += "," & objFunciones.PuntosXComas(ImporteVtos(i), False)
            ' The pending amount equals the instalment amount and bolPendiente is 1, so every new
            ' instalment starts fully outstanding.
            sCampos += ",numPendienteVto"
            sValores += "," & objFunciones.PuntosXComas(ImporteVtos(i), False)
            sCampos += ",bolPendiente"
            sValores += ",1"
            sCampos += ",strConcepto"
            ' Invoice numbers starting with "RN" get a concept with only the invoice date and the
            ' name; all others read "Fra.Nº", the number, "de", the date and the name.
            If Left(sNumFactura, 2) = "RN" Then
                sValores += ",'Fecha: " & Format(fFechaFactura, "dd/MM/yyyy") & "-" & Replace(sNomCliPro, "'", "''") & "'"
            Else
                sValores += ",'Fra.Nº " & TextoSql(sNumFactura) & " de " & Format(fFechaFactura, "dd/MM/yyyy") & "-" & Replace(sNomCliPro, "'", "''") & "'"
            End If

            ' The row and its calendar entry are written only when no instalment with this exact
            ' receipt number exists. Since the invoice's own rows were deleted above, a match can
            ' only come from a row whose strNumFactura differs but whose receipt number is the
            ' same.
            sSql = "SELECT strNumRecibo FROM " & TablaRec & " WHERE strNumRecibo='" & TextoSql(sNumFactura) & "·" & i + 1 & "/" & nNumVtos & "'"
            Dim dsVtos As DataTable = objFunciones.LlenarDataTable(sSql)

            If dsVtos.Rows.Count = 0 Then
                sSql = "INSERT INTO " & TablaRec & " (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)

                ' The calendar entry gets its own counter id and covers the single due day as an
                ' all-day event. Its dates are concatenated with the default Date-to-text
                ' conversion, unlike the dd/MM/yyyy format used for the instalment row.
                nIdCalendG = objFunciones.Contador("CalendarioGeneral", "A")
                sCampos = "numId"
                sValores = nIdCalendG
                sCampos += ",numCdOperario"
                sValores += ",0"
                sCampos += ",fFechaIni"
                sValores += ",'" & FechaVtos(i) & "'"
                sCampos += ",fFechaFin"
                sValores += ",'" & FechaVtos(i) & "'"
                sCampos += ",strTitulo"
                ' The title is the counterpart name, passed through CaracterNoValido rather than
                ' TextoSql.
                sValores += ",'" & objFunciones.CaracterNoValido(sNomCliPro) & "'"
                sCampos += ",strDescripcion"
                If TablaRec = "VtosProveedores" Then
                    ' The strObserva notes of the supplier or customer invoice header are appended
                    ' to the description under "Evento:".
                    sEvento = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, 1, 1)
                Else
                    sEvento = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura",
                                                   sNumFactura, 1, 1)
                End If
                ' For an instalment of 33.34 on receipt F0042·3/3 the description is "IMPORTE:
                ' 33.34€ (Recibo Nº F0042·3/3", a line break, "Evento:", another line break and
                ' the notes. The amount uses default number formatting, so its decimal separator
                ' follows the current culture.
                sValores += ",'IMPORTE: " & ImporteVtos(i) & "€ (" & "Recibo Nº " &
                            TextoSql(sNumFactura) & "·" & i + 1 & "/" & nNumVtos & vbCrLf & "Evento:" & vbCrLf & Replace(sEvento, "'", "''") & " '"
                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"
                sCampos += ",sTipoCita"
                ' sTipoCita must match the filters of the deletes at the start of this routine; a
                ' different text would leave the reminder behind when the schedule is rebuilt.
                If TablaRec = "VtosProveedores" Then
                    sValores += ",'PAGO PENDIENTE'"
                    sCampos += ",nColor"
                    sValores += ",-2031617"
                    sCampos += ",nColorF"
                    sValores += ",-16777216"
                Else
                    sValores += ",'COBRO PENDIENTE'"
                    sCampos += ",nColor"
                    sValores += ",-65536"
                    sCampos += ",nColorF"
                    sValores += ",-1"
                End If
                sCampos += ",nIdDocumento"
                ' The id matches the receipt number. The LEFT(nIdDocumento, ...) delete at the top
                ' of this routine relies on it starting with the invoice number and "·".
                sValores += ",'" & TextoSql(sNumFactura) & "·" & i + 1 & "/" & nNumVtos & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits nImporteTotal into nNumVtos amounts and works out each due date, writing both into
    ''' the module arrays. The first date is the invoice date plus the days to the first due date,
    ''' and each later one is the previous date plus the interval. Each date is then moved onto a
    ''' payment day and out of the month nMesNoPago when those are set, and the moved date is the
    ''' base for the next instalment, so the moves accumulate.
    ''' </summary>
    Private Sub CalculaVtos(ByVal nNumVtos As Integer, ByVal nDiasPriVto As Byte, ByVal nInterVtos As Byte,
                            ByVal nTpcEntrada As Single, ByVal nMesNoPago As Byte, ByVal nDia1Pago As Integer,
                            ByVal nDia2Pago As Integer, ByVal nImporteTotal As Single, ByVal fFechaFactura As Date)

        Dim Importe As Single, nImporteVto As Single, FechaVenci As Date, nDiaVto As Byte
        Dim nMesVto As Byte, nAňoVto As Integer, i As Integer, nImporteResto As Single
        Dim nBaseVto As Single, nIvaVto As Single, nReVto As Single, nPrimerDia As Integer
        Dim MesTemp As Byte, PrimerDiv As Single, DiasPriVto As Byte, IntervalosVtos As Byte, bTemp As Boolean
        Dim sSql As String, nDiaDefecto As Integer

        ' nDiaDefecto is read from the customer-side setting nDiaDefectoVtoCli, and it applies to
        ' supplier schedules as well, since GeneraVencimientos calls this for both.
        nDiaDefecto = objConfiguracion.struConfiGeneral.nDiaDefectoVtoCli
        DiasPriVto = nDiasPriVto
        IntervalosVtos = nInterVtos

        ' A count of zero becomes one, which keeps the division below defined and the arrays
        ' non-empty.
        If nNumVtos = 0 Then nNumVtos = 1
        ' With a total of 100 in 3 instalments each share rounds to 33.33, and the remainder 100 −
        ' 99.99 = 0.01 is added to the last, giving 33.33, 33.33 and 33.34. The arithmetic is in
        ' Single, so the remainder can carry a tiny binary error.
        Importe = nImporteTotal / nNumVtos
        Importe = objFunciones.Redondear(Importe, 2)
        nImporteResto = nImporteTotal - (Importe * nNumVtos)
        Importe = objFunciones.Redondear((nImporteTotal / nNumVtos), 2)

        PrimerDiv = Importe

        ' ReDim without Preserve discards the previous invoice's values; index nNumVtos − 1 is the
        ' last instalment.
        ReDim ImporteVtos(nNumVtos - 1)
        ReDim FechaVtos(nNumVtos - 1)

        For i = 0 To nNumVtos - 1
            ' Only the last index adds the remainder; with a single instalment index 0 is also the
            ' last and receives the whole total. PrimerDiv equals Importe, so the first instalment
            ' of a longer schedule gets the same share as the middle ones.
            If i = 0 Then
                If i = nNumVtos - 1 Then
                    ImporteVtos(i) = Importe + nImporteResto
                Else
                    ImporteVtos(i) = PrimerDiv
                End If
            Else
                If i = nNumVtos - 1 Then
                    ImporteVtos(i) = Importe + nImporteResto
                Else
                    ImporteVtos(i) = Importe
                End If
            End If

            If i = 0 Then
                ' With a first-due-date offset of zero the first instalment falls on the invoice
                ' date itself, before the payment-day and nMesNoPago moves.
                If nDiasPriVto > 0 Then
                    FechaVenci = fFechaFactura
                    nMesVto = Month(FechaVenci)
                    nDiasPriVto = DiasPriVto
                    FechaVenci = FechaVenci.AddDays(nDiasPriVto)
                    ' With bRestaDiaFebrero on, an invoice dated in February that has a first
                    ' payment day loses one day from its first due date. For example, 10 February
                    ' in a non-leap year plus 30 days gives 12 March, which becomes 11 March
                    ' before the payment-day move.
                    If objConfiguracion.struConfiGeneral.bRestaDiaFebrero = True Then
                        If Month(fFechaFactura) = 2 Then
                            If nDia1Pago > 0 Then
                                FechaVenci = FechaVenci.AddDays(-1)
                            End If
                        End If
                    End If
                Else
                    FechaVenci = fFechaFactura
                End If
            Else
                ' With an interval of zero, later instalments start from the previous due date
                ' unchanged, so they can all fall on the same day.
                If nInterVtos > 0 Then
                    nMesVto = Month(FechaVenci)
                    ' When the previous due date is in January, an interval of 29 to 31 days is
                    ' cut to 28, or to 29 if that date's year is a leap year. For
                    ' example, 31 Jan + 30 days would give 2 Mar; with the cut it gives 28 Feb.
                    If nMesVto = 1 And nInterVtos > 28 And nInterVtos <= 31 Then
                        bTemp = objFunciones.Es_Bisiesto(Year(FechaVenci))
                        If bTemp Then
                            nInterVtos = 29
                        Else
                            nInterVtos = 28
                        End If
                    Else
                        ' IntervalosVtos holds the configured interval, so the January cut applies
                        ' to one step only and the next step outside January restores it.
                        nInterVtos = IntervalosVtos
                    End If
                    FechaVenci = FechaVenci.AddDays(nInterVtos)
                End If
            End If

            bTemp = False
            ' The date moves forward to the first payment day if that is on or after the due day,
            ' else to the second under the same test; if neither is, it goes to the next month, on
            ' the first payment day if non-zero, else the second. With days 10 and 25, a due day
            ' of 12 goes to the 25th and 27 goes to the 10th of the next month. Day 1 is tested
            ' first, so days 25 and 10 with a due day of 5 give the 25th.
            If nDia1Pago > 0 Or nDia2Pago > 0 Then
                nDiaVto = Format(FechaVenci, "dd")
                nMesVto = Month(FechaVenci)
                nAňoVto = Year(FechaVenci)
                If nDia1Pago >= nDiaVto And nDia1Pago > 0 Then
                    nDiaVto = nDia1Pago
                    bTemp = True
                Else
                    If nDia2Pago >= nDiaVto And nDia2Pago > 0 Then
                        nDiaVto = nDia2Pago
                        bTemp = True
                    End If
                End If
                If bTemp = False Then
                    nMesVto = Month(FechaVenci)
                    nMesVto = nMesVto + 1
                    ' December rolls over to January of the following year; the nMesNoPago move
                    ' below uses the same rollover.
                    If nMesVto > 12 Then
                        nMesVto = 1
                        nAňoVto = nAňoVto + 1
                    End If
                    nDiaVto = 1
                    bTemp = True
                    If nDia1Pago >= nDiaVto And nDia1Pago > 0 Then
                        nDiaVto = nDia1Pago
                    Else
                        If nDia2Pago >= nDiaVto And nDia2Pago > 0 Then nDiaVto = nDia2Pago
                    End If
                End If

                If bTemp = True Then
                    ' The new date is rebuilt from day, month and year through CompruebaFecha
                    ' rather than by adding days.
                    FechaVenci = objFunciones.CompruebaFecha(nDiaVto, nMesVto, nAňoVto)
                End If
            End If

            bTemp = False

            ' When the due month equals nMesNoPago the date moves to the next month; zero disables
            ' this. The day used is the due day, or nDiaDefecto when it is positive and no payment
            ' day is set, or nDia1Pago when it is lower than nDia2Pago. With nMesNoPago 8, a due
            ' date of 15 August, no payment days and nDiaDefecto 5, the result is 5 September.
            If nMesNoPago > 0 Then
                nDiaVto = Format(FechaVenci, "dd")
                If nDiaDefecto > 0 Then
                    If nDia1Pago = 0 And nDia2Pago = 0 Then
                        nDiaVto = nDiaDefecto
                    End If
                End If
                nMesVto = Month(FechaVenci)
                nAňoVto = Year(FechaVenci)
                ' Only one month is skipped: the moved date is not tested again against nMesNoPago
                ' or the payment days. With payment days 10 and 25, a due date of 25 August
                ' becomes 10 September.
                If nMesVto = nMesNoPago Then
                    If nDia1Pago < nDia2Pago Then
                        nDiaVto = nDia1Pago
                    End If
                    nMesVto = nMesVto + 1
                    If nMesVto > 12 Then
                        nMesVto = 1
                        nAňoVto = nAňoVto + 1
                    End If
                    bTemp = True
                End If
                If bTemp = True Then
                    FechaVenci = objFunciones.CompruebaFecha(nDiaVto, nMesVto, nAňoVto)
                End If
            End If
            FechaVtos(i) = FechaVenci
        Next
    End Sub

    ''' <summary>
    ''' Posts the journal entry of a sales invoice from its ResumenIva summary row. The customer
    ''' account is debited with the invoice total. Income, the VAT and Re amounts of brackets 1 to
    ''' 4, nPortes and nImpRecFin are credited, and nImpRectencion and, with bDesgloAsien,
    ''' nDescuentoPP are debited. Every line shares one entry number and has the customer account as
    ''' counterpart. Earlier lines of the same document are deleted first, so posting again replaces
    ''' the entry.
    ''' </summary>
    Public Sub AsientoFacturaVenta(ByVal sNumDoc As String, ByVal nCodigo As Long, ByVal sNombre As String,
                                   ByVal nTipoIva As Integer, ByVal sRegiIva As String, ByVal nImpRectencion As Single,
                                   ByVal nImpRecFin As Single, ByVal nDescuentoPP As Single, ByVal fFechaFactura As Date,
                                   ByVal nPortes As Single)

        Dim sSql As String, nCtaAsiento As Long, nBase1 As Single, nImpo1 As Single, nIvaCli1 As Integer
        Dim nReCli1 As Single, nBase2 As Single, nImpo2 As Single, nIvaCli2 As Integer, nReCli2 As Single,
            nBase3 As Single
        Dim nImpo3 As Single, nIvaCli3 As Integer, nReCli3 As Single, nBase4 As Single, nImpo4 As Single,
            nIvaCli4 As Integer
        Dim nReCli4 As Single, CtaCliente As String, CtaIVA As String, CtaRE As String, nTotalFactura As Single
        Dim sSubCta As String, sTitulo As String, sVtoIva As String, dt As DataTable, Fila As DataRow

        ' The filter uses the document number, its first character as key and the source table,
        ' which are what InsertarLineaAsiento writes into sDOCUMENTO, sCLAVE and TABLA; the
        ' XSubCta delete matches on number and first character only.
        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacClientes'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)
        ' One entry number serves every line below, which groups them into a single entry.
        nCtaAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        ' sVtoIva holds a column name, not an account: under the "Recargo" regime the second
        ' bracket's Re line may take its account from strCtaIvaReVentas, otherwise from
        ' strCtaIvaVentas.
        If sRegiIva = "Recargo" Then sVtoIva = "strCtaIvaReVentas" Else sVtoIva = "strCtaIvaVentas"

        sSql = "SELECT * FROM ResumenIva WHERE strNumDocumento='" & TextoSql(sNumDoc) & "' AND strTipoDocumento='Fac Ven'"
        dt = objFunciones.LlenarDataTable(sSql)
        ' Every amount below is read from Fila. Without a ResumenIva row of type 'Fac Ven' nothing is
        ' posted (the old lines are already deleted), as in AsientoFacturaVentaPreEsp.
        If dt.Rows.Count > 0 Then Fila = dt.Rows(0) Else Exit Sub

        ' The customer total sums TotalBase1 to TotalBase5 and subtracts nImpRecFin and
        ' nImpRectencion. For example, TotalBase1 121 and TotalBase2 55 with a retention of 15
        ' give a debit of 161.
        nTotalFactura = Fila("TotalBase1") + Fila("TotalBase2") + Fila("TotalBase3") + Fila("TotalBase4") +
                        Fila("TotalBase5") - nImpRecFin - nImpRectencion
        ' A zero total stops after the deletions, leaving the document with no entry.
        If nTotalFactura = 0 Then Exit Sub

        If nTotalFactura <> 0 Then '---Insertamos total factura (sin retenciones):
            ' This account is the counterpart of every later line; it is read again before the VAT
            ' lines.
            CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", nCodigo, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaCliente, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaCliente, CtaCliente, sTitulo, nTotalFactura,
                                 0, 0, 0, 0, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        ' Without bDesgloAsien the income is a single credit of Base1 to Base4 together on the
        ' sales account of nTipoIva, with Base5 left out; with it, each article line is credited
        ' to its own account.
        If objConfiguracion.struConfiGeneral.bDesgloAsien = False Then
            nImpo1 = Fila("Base1") + Fila("Base2") + Fila("Base3") + Fila("Base4")

            If nImpo1 <> 0 Then
                ' A zero nTipoIva is replaced by the customer's numTipoIva. The new value carries
                ' into the Re account lookups further down, which search TiposIva by percentage
                ' only while nTipoIva is still zero.
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCodigo,
                                                                     0, 0)
                CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", nTipoIva, 0, 1)
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
                InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                     nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
            End If
        Else
            ' Invoice lines are joined to Articulos by reference with an inner join, so a line
            ' whose reference has no article is not returned and gets no income line.
            sSql = "SELECT ConFacClientes.strDescripcion, ConFacClientes.strReferencia, Articulos.numCdTipoIva, " &
                   "ConFacClientes.numImporte, Articulos.strCtaVentas FROM ConFacClientes INNER JOIN Articulos ON " &
                   "ConFacClientes.strReferencia = Articulos.strReferencia WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
            Dim dsSubCta As DataTable = objFunciones.LlenarDataTable(sSql)
            For Each FilaArt As DataRow In dsSubCta.Rows
                nImpo1 = FilaArt("numImporte")
                If nImpo1 <> 0 Then
                    ' The article's own strCtaVentas wins; without it the sales account of the
                    ' article's VAT type is used, and when the chosen account has no subaccount
                    ' title the line description takes its place. nTipoIva ends as the VAT type of
                    ' the last article with a non-zero amount and is used by the Re lookups below.
                    nTipoIva = FilaArt("numCdTipoIva")
                    If objFunciones.QuitarNulo(FilaArt("strCtaVentas")) <> "" Then
                        CtaIVA = objFunciones.QuitarNulo(FilaArt("strCtaVentas"))
                        nTipoIva = FilaArt("numCdTipoIva")
                    Else
                        CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", nTipoIva, 0, 1)
                    End If
                    sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
                    If sTitulo = "" Then sTitulo = FilaArt("strDescripcion")
                    InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                         nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                    nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
                End If
            Next
        End If
        CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", nCodigo, 0, 1)
        ' Bracket 5 is merged into bracket 1: base Base1 + Base5 and VAT ImpoIva1 + ImpoIva5 go on
        ' one line at the Iva1 percentage. The line depends on Base1 alone, so with Base1 zero
        ' bracket 5 is not posted either.
        nImpo2 = Fila("Base1") + Fila("Base5")
        nImpo1 = Fila("ImpoIva1") + Fila("ImpoIva5")
        nIvaCli2 = Fila("Iva1")
        If Fila("Base1") <> 0 Then
            nReCli1 = Fila("Re1")
            ' The VAT account comes from the ConfiguracionGeneral row with Id 1, from the column
            ' named sCuentaIvaVentas followed by the percentage: an Iva1 of 21 reads
            ' sCuentaIvaVentas21, 10 reads sCuentaIvaVentas10. nIvaCli2 is an Integer, so the
            ' percentage is a whole number by the time it becomes part of the name.
            CtaIVA = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nIvaCli2, "Id", 1, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli1, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        ' The Re line needs both a base and a Re percentage. Because the VAT line above resets the
        ' work variables, it carries only the ImpoRe1 amount, with zero base and percentages.
        nImpo1 = Fila("ImpoRe1")
        If Fila("Base1") <> 0 And Fila("Re1") <> 0 Then
            ' While nTipoIva is still zero, the VAT type is found as the one whose numTpcRe
            ' matches the Re percentage, written through PuntosXComas.
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re1"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaRE, CtaCliente, sTitulo, nBase2, nImpo1, nIvaCli2,
                                 nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0 : CtaRE = ""
        End If


        ' Brackets 2 to 4 repeat the bracket 1 pattern without any merge: a VAT line when the base
        ' is non-zero, then a Re line when base and Re percentage are both non-zero.
        nImpo2 = Fila("Base2")
        nImpo1 = Fila("ImpoIva2")
        nIvaCli2 = Fila("Iva2")
        If Fila("Base2") <> 0 Then
            nReCli2 = Fila("Re2")
            CtaIVA = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nIvaCli2, "Id", 1, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0 : CtaRE = ""
        End If
        nImpo1 = Fila("ImpoRe2")
        If Fila("Base2") <> 0 And Fila("Re2") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re2"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", nCodigo, 0, 1)
            ' The second bracket's Re account is chosen twice: first strCtaReVentas, whose
            ' subaccount title is kept, then it is replaced by strCtaIvaReVentas when ImpoRe1 is
            ' non-zero, or by the sVtoIva column otherwise.
            If Fila("ImpoRe1") <> 0 Then
                CtaRE = objFunciones.Vinculo("TiposIva", "strCtaIvaReVentas", "numCodigo", nTipoIva, 0, 1)
            Else
                CtaRE = objFunciones.Vinculo("TiposIva", sVtoIva, "numCodigo", nTipoIva, 0, 1)
            End If
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaRE, CtaCliente, sTitulo, nBase2, nImpo1, nIvaCli2,
                                 nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0 : CtaRE = ""
        End If

        nImpo2 = Fila("Base3")
        nImpo1 = Fila("ImpoIva3")
        nIvaCli2 = Fila("Iva3")
        If Fila("Base3") <> 0 Then
            nReCli3 = Fila("Re3")
            CtaIVA = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nIvaCli2, "Id", 1, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli3, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0 : CtaRE = ""
        End If
        nImpo1 = Fila("ImpoRe3")
        If Fila("Base3") <> 0 And Fila("Re3") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re3"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaRE, CtaCliente, sTitulo, nBase2, nImpo1, nIvaCli2,
                                 nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If


        nImpo2 = Fila("Base4")
        nImpo1 = Fila("ImpoIva4")
        nIvaCli2 = Fila("Iva4")
        If Fila("Base4") <> 0 Then
            nReCli4 = Fila("Re4")
            CtaIVA = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nIvaCli2, "Id", 1, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli4, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        nImpo1 = Fila("ImpoRe4")
        If Fila("Base4") <> 0 And Fila("Re4") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re4"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaRE, CtaCliente, sTitulo, nBase2, nImpo1, nIvaCli2,
                                 nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        ' nPortes, nImpRecFin and nImpRectencion each post one line, on accounts from the general
        ' configuration, only when non-zero. The percentage and base arguments are passed as they
        ' stand; each posted bracket line resets them to zero.
        nImpo1 = nPortes
        If nImpo1 <> 0 Then
            CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaVentaPortes)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo1 = nImpRecFin
        If nImpo1 <> 0 Then
            CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRecFinan)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        ' The retention goes in the debit slot, mirroring its subtraction from the customer total.
        nBase2 = nImpRectencion
        If nBase2 <> 0 Then
            CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRectencion)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                 nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        ' nDescuentoPP is posted, as a debit on sCtaProntoPago, only when bDesgloAsien is set;
        ' otherwise it produces no line.
        If objConfiguracion.struConfiGeneral.bDesgloAsien = True Then
            nBase2 = nDescuentoPP
            If nBase2 <> 0 Then
                CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaProntoPago)
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
                InsertarLineaAsiento(nCtaAsiento, fFechaFactura, sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1,
                                     nIvaCli2, nReCli2, nImpo2, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Posts the journal entry of a purchase invoice from its 'Fac Com' summary: the supplier
    ''' account is credited with the total, and the expense, VAT and Re amounts, nPortes and
    ''' nImpRecFin are debited. It follows the same steps as AsientoFacturaVenta, writing through
    ''' InsertarLineaAsientoPro. VAT accounts come from TiposIva by percentage, and the concept
    ''' carries the supplier's own document number. The amount subtracted from the total and
    ''' credited on its own line is numImporteIrpf of the invoice header.
    ''' </summary>
    Public Sub AsientoFacturaCompra(ByVal sNumDoc As String, ByVal nCodigo As Long, ByVal sNombre As String,
                                    ByVal nTipoIva As Integer, ByVal sRegiIva As String, ByVal nImpRectencion As Single,
                                    ByVal nImpRecFin As Single, ByVal nDescuentoPP As Single, ByVal fFechaFactura As Date,
                                    ByVal nPortes As Single)
        Dim sSql As String, nIdDoc As Long, nBase1 As Single, nImpo1 As Single, nIvaCli1 As Integer
        Dim nReCli1 As Single, nBase2 As Single, nImpo2 As Single, nIvaCli2 As Integer, nReCli2 As Single,
            nBase3 As Single
        Dim nImpo3 As Single, nIvaCli3 As Integer, nReCli3 As Single, nBase4 As Single, nImpo4 As Single,
            nIvaCli4 As Integer
        Dim nReCli4 As Single, CtaProveedor As String, CtaIVA As String, CtaRE As String, nTotalFactura As Single
        Dim sSubCta As String, sTitulo As String, sVtoIva As String, dt As DataTable, Fila As DataRow, dsSubCta As DataTable

        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacProveedores'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        ' Read before the total, since it is subtracted from it and credited as its own line at
        ' the end.
        Dim nDtoPP As Single = objFunciones.Vinculo("FacProveedores", "numImporteIrpf", "strNumFactura", sNumDoc, 1, 0)

        nIdDoc = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        If sRegiIva = "Recargo" Then sVtoIva = "strCtaIvaReCompras" Else sVtoIva = "strCtaIvaCompras"

        ' The supplier's own document number starts the concept of every line, as number, " - ",
        ' name.
        Dim SuDocumento As String = objFunciones.Vinculo("FacProveedores", "strSuDocumento", "strNumFactura", sNumDoc, 1, 1)

        sSql = "SELECT * FROM ResumenIva WHERE strNumDocumento='" & TextoSql(sNumDoc) & "' AND strTipoDocumento='Fac Com'"
        dt = objFunciones.LlenarDataTable(sSql)
        ' As on the sales side: without a 'Fac Com' summary row nothing is posted.
        If dt.Rows.Count > 0 Then Fila = dt.Rows(0) Else Exit Sub

        ' For example, TotalBase1 121, nImpRecFin 0 and numImporteIrpf 15 credit the supplier with
        ' 106.
        nTotalFactura = Fila("TotalBase1") + Fila("TotalBase2") + Fila("TotalBase3") + Fila("TotalBase4") +
                        Fila("TotalBase5") - nImpRecFin - nDtoPP
        If nTotalFactura = 0 Then Exit Sub

        If nTotalFactura <> 0 Then '---Insertamos total factura (sin retenciones):
            CtaProveedor = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", nCodigo, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaProveedor, 1, 1)
            ' The total sits in the credit slot with a zero debit, the reverse of the sales
            ' posting.
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaProveedor, CtaProveedor, sTitulo, 0, nTotalFactura,
                                 0, 0, 0, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        ' Without bDesgloAsien the bases go to the purchases account of nTipoIva, which becomes
        ' the supplier's numTipoIva when zero, and the line title is the supplier document number
        ' and name instead of a subaccount title. With it, each article line goes to its
        ' strCtaCompras or to its VAT type's purchases account.
        If objConfiguracion.struConfiGeneral.bDesgloAsien = False Then
            nImpo1 = Fila("Base1") + Fila("Base2") + Fila("Base3") + Fila("Base4")

            If nImpo1 <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor",
                                                                     nCodigo, 0, 0)
                CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nTipoIva, 0, 1)
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
                InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, SuDocumento & " " & sNombre, nImpo1, 0,
                                        0, 0, 0, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
                nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
            End If
        Else
            sSql = "SELECT ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, " &
                   "Articulos.numCdTipoIva, ConFacProveedores.numImporte, Articulos.strCtaCompras " &
                   "FROM ConFacProveedores INNER JOIN Articulos ON ConFacProveedores.strReferencia = " &
                   "Articulos.strReferencia WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
            dsSubCta = objFunciones.LlenarDataTable(sSql)
            For Each FilaArt As DataRow In dsSubCta.Rows
                nImpo1 = FilaArt("numImporte")
                If nImpo1 <> 0 Then
                    nTipoIva = FilaArt("numCdTipoIva")
                    If objFunciones.QuitarNulo(FilaArt("strCtaCompras")) <> "" Then
                        CtaIVA = objFunciones.QuitarNulo(FilaArt("strCtaCompras"))
                        nTipoIva = FilaArt("numCdTipoIva")
                    Else
                        CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nTipoIva, 0, 1)
                    End If
                    sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
                    If sTitulo = "" Then sTitulo = objFunciones.QuitarNulo(FilaArt("strDescripcion"))
                    InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                            nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
                    nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
                End If
            Next
        End If

        CtaProveedor = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", nCodigo, 0, 1)
        ' As on the sales side, bracket 5 joins bracket 1, but the VAT account is the
        ' strCtaIvaCompras of the TiposIva row whose numTpcIva equals the percentage, such as 21.
        nImpo2 = Fila("Base1") + Fila("Base5")
        nImpo1 = Fila("ImpoIva1") + Fila("ImpoIva5")
        nIvaCli2 = Fila("Iva1")
        If Fila("Base1") <> 0 Then
            nReCli1 = Fila("Re1")
            CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nIvaCli2, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli1, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        ' Re accounts come from strCtaReCompras of nTipoIva, found by Re percentage while nTipoIva
        ' is still zero; unlike sales, the second bracket has no alternative account.
        nImpo1 = Fila("ImpoRe1")
        If Fila("Base1") <> 0 And Fila("Re1") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re1"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaRE, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo2 = Fila("Base2")
        nImpo1 = Fila("ImpoIva2")
        nIvaCli2 = Fila("Iva2")
        If Fila("Base2") <> 0 Then
            nReCli2 = Fila("Re2")
            CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nIvaCli2, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        nImpo1 = Fila("ImpoRe2")
        If Fila("Base2") <> 0 And Fila("Re2") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re2"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaRE, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo2 = Fila("Base3")
        nImpo1 = Fila("ImpoIva3")
        nIvaCli2 = Fila("Iva3")
        If Fila("Base3") <> 0 Then
            nReCli3 = Fila("Re3")
            CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nIvaCli2, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli3, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        nImpo1 = Fila("ImpoRe3")
        If Fila("Base3") <> 0 And Fila("Re3") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re3"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaRE, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo2 = Fila("Base4")
        nImpo1 = Fila("ImpoIva4")
        nIvaCli2 = Fila("Iva4")
        If Fila("Base4") <> 0 Then
            nReCli4 = Fila("Re4")
            CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nIvaCli2, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli4, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
        nImpo1 = Fila("ImpoRe4")
        If Fila("Base4") <> 0 And Fila("Re4") <> 0 Then
            If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe",
                                                                 objFunciones.PuntosXComas(Fila("Re4"), False), 0, 0)
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaRE, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        ' nPortes is debited to sCtaCompraPortes, and nImpRecFin below to sCtaRecFinan, the same
        ' setting the sales posting uses.
        nImpo1 = nPortes
        If nImpo1 <> 0 Then
            CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaCompraPortes)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo1 = nImpRecFin
        If nImpo1 <> 0 Then
            CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRecFinan)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                    nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        ' The withheld amount is credited to the supplier's strCtaIrpf, or to the configured
        ' sCtaRectencion when the supplier has none.
        nBase2 = nDtoPP
        If nBase2 <> 0 Then
            CtaIVA = objFunciones.Vinculo("Proveedores", "strCtaIrpf", "numCdProveedor", nCodigo, 0, 1)
            If CtaIVA = "" Then
                CtaIVA = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRectencion)
            End If
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, fFechaFactura, sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2,
                                nIvaCli2, nReCli2, nImpo2, "FacProveedores", nCodigo, SuDocumento & " - " & sNombre)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Posts a sales invoice from the esp columns of its FacClientes row instead of ResumenIva.
    ''' numIMPTOTALesp is debited to the customer and numBIesp credited to sCuentaPreEspV, or to the
    ''' sales account of the customer's VAT type when that setting is empty. numIVAesp is credited
    ''' as VAT and numREesp as Re. Date, names and customer code come from the invoice row, and a
    ''' missing row or a zero total leaves only the deletions done.
    ''' </summary>
    Public Sub AsientoFacturaVentaPreEsp(ByVal sNumDoc As String)
        Dim sSql As String, nIdDoc As Long, nBase1 As Single, nImpo1 As Single, nIvaCli1 As Integer
        Dim nReCli1 As Single, nBase2 As Single, nImpo2 As Single, nIvaCli2 As Integer, nReCli2 As Single,
            nBase3 As Single
        Dim nImpo3 As Single, nIvaCli3 As Integer, nReCli3 As Single, nBase4 As Single, nImpo4 As Single,
            nIvaCli4 As Integer
        Dim nReCli4 As Single, CtaCliente As String, CtaIVA As String, CtaRE As String, nTotalFactura As Single
        Dim sSubCta As String, sTitulo As String, sVtoIva As String, dt As DataTable, Fila As DataRow
        Dim nImporteTotal As Single, Importe As Single, FechaVenci As Date, nDiaVto As Byte, nMesVto As Byte
        Dim nAňoVto As Integer

        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacClientes'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT * FROM FacClientes WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then Fila = dt.Rows(0) Else Exit Sub

        nIdDoc = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        If Fila("strRegiIva") = "Recargo" Then sVtoIva = "strCtaIvaReVentas" Else sVtoIva = "strCtaIvaVentas"

        nTotalFactura = Fila("numIMPTOTALesp")
        If nTotalFactura = 0 Then Exit Sub

        ' The customer's numTipoIva feeds the fallback income account and the Re account.
        Dim nTipoIva As Integer = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente",
                                                       Fila("numCdCliente"), 0, 1)

        nTotalFactura = Fila("numIMPTOTALesp")
        If nTotalFactura <> 0 Then '---Insertamos total factura (sin retenciones):
            CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", Fila("numCdCliente"), 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaCliente, 1, 1)
            InsertarLineaAsiento(nIdDoc, Fila("fecFecha"), sNumDoc, CtaCliente, CtaCliente, Fila("strNomCliente"),
                                 nTotalFactura, 0, 0, 0, 0, "FacClientes", Fila("numCdCliente"), Fila("strNomCliente"))
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If


        '--- Insertamos importe pre-especial-
        '   sin IVA en el Haber:
        nImpo1 = Fila("numBIesp")
        ' numBIesp is posted here as the income credit and reappears as the base of the VAT line
        ' below.
        If nImpo1 <> 0 Then
            CtaIVA = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaPreEspV", "Id", 1, 0, 1)
            If CtaIVA = "" Then CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            InsertarLineaAsiento(nIdDoc, Fila("fecFecha"), sNumDoc, CtaIVA, CtaCliente, Fila("strNomCliente"), nBase2, nImpo1,
                                 nIvaCli2, nReCli2, nImpo2, "FacClientes", Fila("numCdCliente"), Fila("strNomCliente"))
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        '--- Insertamos base imponible:    
        nImpo2 = Fila("numBIesp")
        nImpo1 = Fila("numIVAesp")
        If Fila("numBIesp") <> 0 Then
            nReCli2 = Fila("numPorReP")
            nIvaCli2 = 21
            ' The line records a fixed 21 as its VAT percentage, and the account is read from the
            ' matching sCuentaIvaVentas21 column.
            CtaIVA = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nIvaCli2, "Id", 1, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            ' The concept of this line is the subaccount title rather than the customer name used
            ' on the other lines.
            InsertarLineaAsiento(nIdDoc, Fila("fecFecha"), sNumDoc, CtaIVA, CtaCliente, sTitulo, nBase2, nImpo1, 21,
                                 nReCli2, nImpo2, "FacClientes", Fila("numCdCliente"), sTitulo)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo1 = Fila("numREesp")
        ' Reached only when numBIesp is non-zero, so the VAT line has already reset the work
        ' variables and this line carries the Re amount alone.
        If Fila("numBIesp") <> 0 And Fila("numREesp") <> 0 Then
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsiento(nIdDoc, Fila("fecFecha"), sNumDoc, CtaRE, CtaCliente, Fila("strNomCliente"), nBase2,
                                 nImpo1, nIvaCli2, nReCli2, nImpo2, "FacClientes", Fila("numCdCliente"), Fila("strNomCliente"))
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Purchase counterpart of AsientoFacturaVentaPreEsp: it reads the FacProveedores row, credits
    ''' the supplier with numIMPTOTALesp, and debits numBIesp, numIVAesp and numREesp to the
    ''' purchases, VAT and Re accounts of the supplier's VAT type. It also requires a 'Fac Com'
    ''' ResumenIva row, and reads the supplier code from column numCdProvedor.
    ''' </summary>
    Public Sub AsientoFacturaCompraPreEsp(ByVal sNumDoc As String)
        Dim sSql As String, nIdDoc As Long, nBase1 As Single, nImpo1 As Single, nIvaCli1 As Integer
        Dim nReCli1 As Single, nBase2 As Single, nImpo2 As Single, nIvaCli2 As Integer, nReCli2 As Single,
            nBase3 As Single
        Dim nImpo3 As Single, nIvaCli3 As Integer, nReCli3 As Single, nBase4 As Single, nImpo4 As Single,
            nIvaCli4 As Integer
        Dim nReCli4 As Single, CtaProveedor As String, CtaIVA As String, CtaRE As String, nTotalFactura As Single
        Dim sSubCta As String, sTitulo As String, sVtoIva As String, dt As DataTable, Fila As DataRow, FilaIva As DataRow
        Dim nImporteTotal As Single, Importe As Single, FechaVenci As Date, nDiaVto As Byte, nMesVto As Byte
        Dim nAňoVto As Integer

        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) &
               "' AND TABLA='FacProveedores'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT * FROM FacProveedores WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
        Dim dsFacPro As DataTable = objFunciones.LlenarDataTable(sSql)
        If dsFacPro.Rows.Count > 0 Then Fila = dsFacPro.Rows(0) Else Exit Sub

        nIdDoc = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        If Fila("strRegiIva") = "Recargo" Then sVtoIva = "strCtaIvaReCompras" Else sVtoIva = "strCtaIvaCompras"

        sSql = "SELECT * FROM ResumenIva WHERE strNumDocumento='" & TextoSql(sNumDoc) & "' AND strTipoDocumento='Fac Com'"
        dt = objFunciones.LlenarDataTable(sSql)
        ' The message appears after the deletions, so the document keeps no entry when its summary
        ' is missing.
        If dt.Rows.Count = 0 Then
            objMsgBoxVoz.Show("No se ha encontrado Resumen de IVA" & vbCrLf &
                              "No se puede generar el Asiento contable", False, False, False,
                              "", "")
            Exit Sub
        Else
            If dt.Rows.Count > 0 Then FilaIva = dt.Rows(0)
        End If

        Dim nTipoIva As Integer = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor",
                                                       Fila("numCdProvedor"), 0, 1)

        nTotalFactura = Fila("numIMPTOTALesp")
        If nTotalFactura = 0 Then Exit Sub

        nTotalFactura = Fila("numIMPTOTALesp")
        If nTotalFactura <> 0 Then '---Insertamos total factura (sin retenciones):
            CtaProveedor = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor",
                                                Fila("numCdProvedor"), 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaProveedor, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, Fila("fecFecha"), sNumDoc, CtaProveedor, CtaProveedor, Fila("strNomProve"),
                                 0, nTotalFactura, 0, 0, 0, "FacProveedores", Fila("numCdProvedor"), Fila("strNomProve"))
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        '--- Insertamos importe pre-especial:
        '   de compras sin IVA en el Debe:
        nImpo1 = Fila("numBIesp")
        If nImpo1 <> 0 Then
            sSubCta = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sSubCta, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, Fila("fecFecha"), sNumDoc, sSubCta, CtaProveedor, Fila("strNomProve"), nImpo1,
                                 0, 0, 0, 0, "FacProveedores", Fila("numCdProvedor"), Fila("strNomProve"))
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        '--- Insertamos base imponible:    
        nImpo2 = Fila("numBIesp")
        nImpo1 = Fila("numIVAesp")
        If Fila("numBIesp") <> 0 Then
            nReCli2 = Fila("numPorReP")
            CtaIVA = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaIVA, 1, 1)
            ' The VAT percentage is the literal 21 while the account comes from the supplier's VAT
            ' type; the concept is the subaccount title.
            InsertarLineaAsientoPro(nIdDoc, Fila("fecFecha"), sNumDoc, CtaIVA, CtaProveedor, sTitulo, nImpo1, nBase2, 21,
                                 nReCli2, nImpo2, "FacProveedores", Fila("numCdProvedor"), sTitulo)
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If

        nImpo1 = Fila("numREesp")
        If Fila("numBIesp") <> 0 And Fila("numREesp") <> 0 Then
            CtaRE = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numCodigo", nTipoIva, 0, 1)
            sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaRE, 1, 1)
            InsertarLineaAsientoPro(nIdDoc, Fila("fecFecha"), sNumDoc, CtaRE, CtaProveedor, Fila("strNomProve"), nImpo1,
                                 nBase2, nIvaCli2, nReCli2, nImpo2, "FacProveedores", Fila("numCdProvedor"), Fila("strNomProve"))
            nBase2 = 0 : nImpo2 = 0 : nIvaCli2 = 0 : nReCli2 = 0 : nImpo1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Writes one journal line to XDiario and then replaces the XSubCta record of Cuenta with the
    ''' customer's details. nImporteD goes to EURODEBE, nImporteH to EUROHABER, and PorIva, PorRe
    ''' and Bi to IVA, RECEQUIV and BASEEURO. sCLAVE and SERIE are the first character of sNumDoc,
    ''' which the deletes in the posting routines match on.
    ''' </summary>
    Private Sub InsertarLineaAsiento(ByVal nAsiento As Long, ByVal fFecha As Date, ByVal sNumDoc As String,
                                     ByVal Cuenta As String,
                                     ByVal CtaCliente As String, ByVal Titulo As String, ByVal nImporteD As Single,
                                     ByVal nImporteH As Single, ByVal PorIva As Single, ByVal PorRe As Single,
                                     ByVal Bi As Single,
                                     ByVal sTablaFac As String, ByVal nCodigo As Long, ByVal Concepto As String)

        Dim sCampos As String, sValores As String, sSql As String, sCif As String, sNomC As String
        Dim sDom As String, sPob As String, sProv As String, sCp As String

        sCampos = "ASIEN"
        sValores = nAsiento
        sCampos += ",FECHA"
        sValores += ",'" & Format(fFecha, "dd/MM/yyyy") & "'"
        sCampos += ",sDOCUMENTO"
        sValores += ",'" & TextoSql(sNumDoc) & "'"
        sCampos += ",SUBCTA"
        sValores += ",'" & TextoSql(Cuenta) & "'"
        sCampos += ",CONTRA"
        sValores += ",'" & TextoSql(CtaCliente) & "'"
        sCampos += ",TITULO"
        ' Titles are cut to 138 characters and concepts to 33, the concept after a "Fra." prefix
        ' with two spaces, and both pass through CaracterNoValido instead of TextoSql.
        sValores += ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        sCampos += ",FACTURA"
        ' FACTURA is the last six characters of the document number as a whole number, so
        ' "A000123" gives 123; those characters must be numeric or the conversion fails.
        sValores += "," & Int(Right(sNumDoc, 6))
        sCampos += ",CONCEPTO"
        sValores += ",'Fra.  " & objFunciones.CaracterNoValido(Left(Concepto, 33)) & "'"
        sCampos += ",EURODEBE"
        sValores += "," & objFunciones.PuntosXComas(nImporteD, False)
        sCampos += ",EUROHABER"
        sValores += "," & objFunciones.PuntosXComas(nImporteH, False)
        sCampos += ",IVA"
        sValores += "," & objFunciones.PuntosXComas(PorIva, False)
        sCampos += ",RECEQUIV"
        sValores += "," & objFunciones.PuntosXComas(PorRe, False)
        sCampos += ",BASEEURO"
        sValores += "," & objFunciones.PuntosXComas(Bi, False)
        sCampos += ",MONEDAUSO"
        sValores += ",2"
        sCampos += ",sCLAVE"
        sValores += ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos += ",SERIE"
        sValores += ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos += ",TABLA"
        sValores += ",'" & TextoSql(sTablaFac) & "'"

        sSql = "INSERT INTO XDiario (" & sCampos & " ) VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        '---Insertamos los Datos del Proveedor/Cliente en la tabla subcuentas:
        sCampos = "COD"
        sValores = "'" & TextoSql(Cuenta) & "'"
        sCampos += ",TITULO"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        ' Customer details are read for nCodigo on every line, so the record of a VAT or income
        ' account also gets this customer's NIF and address. Spaces are stripped from the postal
        ' code, so "12 345" becomes "12345".
        sCif = objFunciones.Vinculo("Clientes", "strNif", "numCdCliente", nCodigo, 0, 1)
        sDom = objFunciones.Vinculo("Clientes", "strDomici", "numCdCliente", nCodigo, 0, 1)
        sPob = objFunciones.Vinculo("Clientes", "strPoblaci", "numCdCliente", nCodigo, 0, 1)
        sProv = objFunciones.Vinculo("Clientes", "strProvinc", "numCdCliente", nCodigo, 0, 1)
        sCp = objFunciones.Vinculo("Clientes", "strCodPos", "numCdCliente", nCodigo, 0, 1)
        sCp = Replace(sCp, " ", "")
        sCampos += ",NIF"
        sValores += ",'" & TextoSql(objFunciones.QuitarNulo(sCif)) & "'"
        sCampos += ",DOMICILIO"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(sDom, 50)) & "'"
        sCampos += ",POBLACION"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(sPob, 50)) & "'"
        sCampos += ",PROVINCIA"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(sProv, 50)) & "'"
        sCampos += ",CODPOSTAL"
        sValores += ",'" & TextoSql(objFunciones.QuitarNulo(sCp)) & "'"
        sCampos += ",sDOCUMENTO"
        sValores += ",'" & TextoSql(sNumDoc) & "'"
        sCampos += ",CLAVE"
        sValores += ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos += ",ASIEN"
        sValores += "," & nAsiento
        ' The delete matches only on COD, so each account code keeps a single XsubCta record,
        ' overwritten by the last document that posted to it.
        objFunciones.ExecuteSql("DELETE FROM XsubCta WHERE COD='" & TextoSql(Cuenta) & "'")
        sSql = "INSERT INTO XsubCta (" & sCampos & " ) VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Does the same as InsertarLineaAsiento, but fills the subaccount record from Proveedores for
    ''' nCodigo, which is why the purchase postings call it.
    ''' </summary>
    Private Sub InsertarLineaAsientoPro(ByVal nAsiento As Long, ByVal fFecha As Date, ByVal sNumDoc As String,
                                     ByVal Cuenta As String,
                                     ByVal CtaProve As String, ByVal Titulo As String, ByVal nImporteD As Single,
                                     ByVal nImporteH As Single, ByVal PorIva As Single, ByVal PorRe As Single,
                                     ByVal Bi As Single,
                                     ByVal sTablaFac As String, ByVal nCodigo As Long, ByVal Concepto As String)

        Dim sCampos As String, sValores As String, sSql As String, sCif As String, sNomC As String
        Dim sDom As String, sPob As String, sProv As String, sCp As String

        sCampos = "ASIEN"
        sValores = nAsiento
        sCampos += ",FECHA"
        sValores += ",'" & Format(fFecha, "dd/MM/yyyy") & "'"
        sCampos += ",sDOCUMENTO"
        sValores += ",'" & TextoSql(sNumDoc) & "'"
        sCampos += ",SUBCTA"
        sValores += ",'" & TextoSql(Cuenta) & "'"
        sCampos += ",CONTRA"
        sValores += ",'" & TextoSql(CtaProve) & "'"
        sCampos += ",TITULO"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        sCampos += ",FACTURA"
        sValores += "," & Int(Right(sNumDoc, 6))
        sCampos += ",CONCEPTO"
        sValores += ",'Fra.  " & objFunciones.CaracterNoValido(Left(Concepto, 33)) & "'"
        sCampos += ",EURODEBE"
        sValores += "," & objFunciones.PuntosXComas(nImporteD, False)
        sCampos += ",EUROHABER"
        sValores += "," & objFunciones.PuntosXComas(nImporteH, False)
        sCampos += ",IVA"
        sValores += "," & objFunciones.PuntosXComas(PorIva, False)
        sCampos += ",RECEQUIV"
        sValores += "," & objFunciones.PuntosXComas(PorRe, False)
        sCampos += ",BASEEURO"
        sValores += "," & objFunciones.PuntosXComas(Bi, False)
        sCampos += ",MONEDAUSO"
        sValores += ",2"
        sCampos += ",sCLAVE"
        sValores += ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos += ",SERIE"
        sValores += ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos += ",TABLA"
        sValores += ",'" & TextoSql(sTablaFac) & "'"

        sSql = "INSERT INTO XDiario (" & sCampos & " ) VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        '---Insertamos los Datos del Proveedor/Cliente en la tabla subcuentas:
        sCampos = "COD"
        sValores = "'" & TextoSql(Cuenta) & "'"
        sCampos += ",TITULO"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        sCif = objFunciones.Vinculo("Proveedores", "strNif", "numCdProveedor", nCodigo, 0, 1)
        sDom = objFunciones.Vinculo("Proveedores", "strDomici", "numCdProveedor", nCodigo, 0, 1)
        sPob = objFunciones.Vinculo("Proveedores", "strPoblaci", "numCdProveedor", nCodigo, 0, 1)
        sProv = objFunciones.Vinculo("Proveedores", "strProvinc", "numCdProveedor", nCodigo, 0, 1)
        sCp = objFunciones.Vinculo("Proveedores", "strCodPos", "numCdProveedor", nCodigo, 0, 1)
        sCp = Replace(sCp, " ", "")
        sCampos += ",NIF"
        sValores += ",'" & TextoSql(objFunciones.QuitarNulo(sCif)) & "'"
        sCampos += ",DOMICILIO"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(sDom, 50)) & "'"
        sCampos += ",POBLACION"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(sPob, 50)) & "'"
        sCampos += ",PROVINCIA"
        sValores += ",'" & objFunciones.CaracterNoValido(Left(sProv, 50)) & "'"
        sCampos += ",CODPOSTAL"
        sValores += ",'" & TextoSql(objFunciones.QuitarNulo(sCp)) & "'"
        sCampos += ",sDOCUMENTO"
        sValores += ",'" & TextoSql(sNumDoc) & "'"
        sCampos += ",CLAVE"
        sValores += ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos += ",ASIEN"
        sValores += "," & nAsiento
        objFunciones.ExecuteSql("DELETE FROM XsubCta WHERE COD='" & TextoSql(Cuenta) & "'")
        sSql = "INSERT INTO XsubCta (" & sCampos & " ) VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the text can sit inside a single-quoted SQL literal: l'eau
    ''' becomes l''eau. It adds no quotes of its own; callers write the enclosing ones.
    ''' </summary>
    Private Function TextoSql(ByVal sTexto As String) As String
        Return Replace(sTexto, "'", "''")
    End Function

End Module
