' Groups several ticked instalments in the grid into one new instalment, either for a single
' invoice or for one customer or supplier. ControlAgrupacion runs as the selection changes. It
' refuses a mix of parties, stores the first ticked row's invoice, name and party code in shared
' fields, and shows whichever grouping button fits. AgruparVtosFactura deletes the ticked
' instalments and inserts one merged receipt under the same invoice, while CrearAgrupacion closes
' them under a new "AG/" number and hands the total to CrearVtoAgrupado. Both paths drop the old
' pending calendar events, add one for the new receipt, then reload the grid and refocus near the
' last ticked row; sTablaVtos decides whether supplier or customer tables, texts and colours are
' used.
Imports DevExpress.Data.Helpers
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.About
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.Drawing
Imports System.Data.OleDb

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handles a change to a selection cell by rescanning every grid row, not just the changed one,
    ''' so the count, the first-row fields and the running total are rebuilt from scratch each time.
    ''' The grouping methods later read sPrimerNumFactura, sNombre and nPrimerCodigo as set here.
    ''' </summary>
    Private Sub ControlAgrupacion(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

        Dim nNumSeleccion As Integer
        Dim bBolDistintoCliPro As Boolean
        Dim nImporte As Double

        For nFila As Integer = 0 To GridVtosViewT.RowCount
            If GridVtosViewT.GetRowCellValue(nFila, "bolSeleccionTMP") = True Then
                nNumSeleccion += 1
                ' The first ticked row in grid order sets the reference invoice, name and party
                ' code. Later rows are compared against these, and the grouping methods write them
                ' into the new receipt.
                If nNumSeleccion = 1 Then
                    sPrimerNumFactura = GridVtosViewT.GetRowCellValue(nFila, "strNumFactura")
                    sNombre = GridVtosViewT.GetRowCellValue(nFila, "strNombre")
                    nPrimerCodigo = GridVtosViewT.GetRowCellValue(nFila, sNombreCdCliPro)
                Else
                    ' A ticked row for another customer or supplier is refused: the changed cell
                    ' on the focused row is set back to False and the method leaves at once, so
                    ' the buttons keep whatever state the previous change gave them.
                    If nPrimerCodigo <> GridVtosViewT.GetRowCellValue(nFila, sNombreCdCliPro) Then
                        GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, False)
                        Exit Sub
                    End If
                End If
                ' Once any ticked row's invoice differs from the first, the flag stays set for the
                ' rest of the loop.
                If sPrimerNumFactura <> GridVtosViewT.GetRowCellValue(nFila, "strNumFactura") Then
                    bBolDistintoCliPro = True
                End If

                ' Sums the pending amount, not the full amount, for the party button's caption.
                nImporte += GridVtosViewT.GetRowCellValue(nFila, "numPendienteVto")
            End If
        Next

        ' Worked example: three ticked rows of one party on invoices F1, F1 and F2 give a count of
        ' 3 with the flag set. Only the party button shows, captioned with the name and the sum of
        ' the three pending amounts rounded to 2 decimals. Ticking only the two F1 rows shows only
        ' the invoice button instead.
        If nNumSeleccion > 1 Then
            If bBolDistintoCliPro = False Then
                btnAgruVtosFactura.Visible = True
                btnAgruVtosFactura.Caption = "Agrupar Vencimientos de la Factura Nº: " & sPrimerNumFactura
                btnAgruVtosCliPro.Visible = False
            Else
                btnAgruVtosCliPro.Visible = True
                btnAgruVtosCliPro.Caption = "Agrupar Vencimientos del " & sTipoCliPro & " " & sNombre & "  (" & objFunciones.Redondear(nImporte, 2) & " €)"
                btnAgruVtosFactura.Visible = False
            End If
        Else
            ' With zero or one ticked row both buttons hide and the shared reference fields are
            ' cleared, so an old invoice or party code is not carried into a later grouping.
            btnAgruVtosCliPro.Visible = False
            btnAgruVtosFactura.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = Nothing
            sNombre = ""
        End If
    End Sub
    ''' <summary>
    ''' Merges the ticked instalments of the invoice held in sPrimerNumFactura into a single new
    ''' pending receipt dated today. The originals are replaced rather than marked.
    ''' </summary>
    Private Sub AgruparVtosFactura()
        Dim sSQL, StrCampos, StrValores, sDocumento, strComando As String
        Dim nImportes As Double
        Dim nPendientes As Double
        Dim nId As Long
        Dim nCdFormaPago, nCdBanco As Integer
        Dim fFechaFra As Date
        Dim sControl As String
        Dim nId1 As Integer
        Dim sVto As String
        Dim nIdCalendario As Integer

        If sTablaVtos = "VtosProveedores" Then
            strComando = "PAGO"
        Else
            strComando = "COBRO"
        End If

        ' For each ticked row, the full and pending amounts are summed. The invoice date, payment
        ' method, bank and control text are overwritten on each pass, so the new receipt takes
        ' them from the last ticked row in grid order.
        For nFila As Integer = 0 To GridVtosViewT.RowCount
            If GridVtosViewT.GetRowCellValue(nFila, "bolSeleccionTMP") = True Then
                nImportes += GridVtosViewT.GetRowCellValue(nFila, "numImporteVto")
                nPendientes += GridVtosViewT.GetRowCellValue(nFila, "numPendienteVto")
                fFechaFra = GridVtosViewT.GetRowCellValue(nFila, "fecFechaFactura")
                nCdFormaPago = GridVtosViewT.GetRowCellValue(nFila, "numCdFormaPago")
                nCdBanco = GridVtosViewT.GetRowCellValue(nFila, "numCdCtaBancaria")
                sControl = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(nFila, "strControl"))
                ' The original instalment and its pending calendar event are deleted row by row
                ' inside the loop, so the receipt-number search below only sees the invoice's
                ' instalments that were not ticked.
                sSQL = "DELETE FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo")) & "'"
                objFunciones.ExecuteSql(sSQL)
                If sTablaVtos = "VtosProveedores" Then
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & TextoSql(GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo")) & "'")
                Else
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & TextoSql(GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo")) & "'")
                End If
                ' Remembers the last ticked row so the grid can be refocused just above it after
                ' reloading.
                nPosicionRow = nFila

            End If
        Next

        ' Finds the lowest surviving receipt number of the invoice, skipping grouped receipts
        ' whose number starts with AG, so its prefix can be reused for the merged receipt.
        sSQL = "SELECT MIN(strNumRecibo) AS sRecibo FROM " & sTablaVtos & " WHERE strNumFactura='" & TextoSql(sPrimerNumFactura) & "' AND LEFT(strNumrecibo,2)<>'AG' "
        Dim oTablaProv = objFunciones.LlenarDataTable(sSQL)
        Dim oRegCliPro As DataRow
        If oTablaProv.Rows.Count > 0 Then
            oRegCliPro = oTablaProv.Rows(0)
            If IsDBNull(oRegCliPro.Item("sRecibo")) = False Then
                ' The receipt's last two characters, with any slash removed, give its ordinal. The
                ' value is clamped to at most 1, so numbering restarts from suffix 1.
                sDocumento = Strings.Right(oRegCliPro.Item("sRecibo"), 2)
                sDocumento = Replace(sDocumento, "/", "")
                nId1 = Int(sDocumento)
                If nId1 > 1 Then nId1 = 1
                sVto = Strings.Left(oRegCliPro.Item("sRecibo"), 14) & nId1
                Dim sVtoExistente As String
                ' Probes upward until a free number is found: if the candidate already exists, its
                ' own ordinal plus one forms the next candidate. Example: with suffixes 1 and 2
                ' taken, the candidates are ...1, ...2 and ...3, and the loop stops at the first
                ' one Vinculo does not return.
                Do Until sVtoExistente = sVto
                    sVtoExistente = objFunciones.Vinculo(sTablaVtos, "strNumRecibo", "strNumRecibo", sVto, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If sVtoExistente = sVto Then
                        sDocumento = Strings.Right(sVtoExistente, 2)
                        sDocumento = Replace(sDocumento, "/", "")
                        nId1 = Int(sDocumento)
                        sVto = Strings.Left(sVtoExistente, 14) & nId1 + 1
                        sVtoExistente = ""
                    Else
                        sVtoExistente = sVto
                    End If
                Loop
            Else
                ' MIN over no matching rows yields a single NULL row, which happens when every
                ' instalment of the invoice was ticked. The merged receipt then gets the invoice
                ' number with the fixed ·1/1 suffix.
                sVto = sPrimerNumFactura & "·1/1"
            End If
        End If

        StrCampos = "strNumRecibo"
        StrValores = "'" & TextoSql(sVto) & "'"
        StrCampos += ",fecFechaVto"
        ' The due date is today, not any of the original instalments' due dates.
        StrValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        StrCampos += ",numImporteVto"
        StrValores += "," & objFunciones.PuntosXComas(nImportes, False)
        StrCampos += ",numPendienteVto"
        StrValores += "," & objFunciones.PuntosXComas(nPendientes, False)
        StrCampos += ",strConcepto"
        ' The concept uses sNumFactura, a separate field from the sPrimerNumFactura written to
        ' strNumFactura below.
        StrValores += ",'Fra.Nº " & TextoSql(sNumFactura) & " de " & Format(Now, "dd/MM/yyyy") & "-" & TextoSql(sNombre) & "'"
        StrCampos += ",bolPendiente"
        StrValores += ",1"
        StrCampos += ",strNumFactura"
        StrValores += ",'" & TextoSql(sPrimerNumFactura) & "'"
        StrCampos += ",fecFechaFactura"
        StrValores += ",'" & fFechaFra & "'"
        StrCampos += ",numCdFormaPago"
        StrValores += ",'" & objFunciones.QuitarNuloN(nCdFormaPago) & "'"
        StrCampos += "," & sNombreCdCliPro
        StrValores += "," & nPrimerCodigo
        StrCampos += ",strNombre"
        StrValores += ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        StrCampos += ",numCdCtaBancaria"
        StrValores += "," & objFunciones.QuitarNulo(nCdBanco)
        StrCampos += ",strControl"
        StrValores += ",'" & TextoSql(objFunciones.QuitarNulo(sControl)) & "'"

        ' The instalment id counter is keyed by the table name plus the current year, with the
        ' receipt's first character as the second argument.
        nId = objFunciones.Contador(sTablaVtos & Year(Now), Strings.Left(sVto, 1))
        StrCampos += ",numIdVencimiento"
        StrValores += "," & objFunciones.QuitarNuloN(nId)
        sSQL = "INSERT INTO " & sTablaVtos & " (" & StrCampos & ") VALUES (" & StrValores & ")"
        objFunciones.ExecuteSql(sSQL)

        ' A pending calendar event is recreated for the new receipt. nIdDocumento holds the
        ' receipt number because that is the key the DELETE statements use to find and remove
        ' these events.
        nIdCalendario = objFunciones.Contador("CalendarioGeneral", "A")
        StrCampos = "numId"
        StrValores = nIdCalendario
        StrCampos += ",numCdOperario"
        StrValores += ",0"
        StrCampos += ",fFechaIni"
        StrValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        StrCampos += ",fFechaFin"
        StrValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        StrCampos += ",strTitulo"
        StrValores += ",'" & objFunciones.CaracterNoValido(sNombre) & "'"
        StrCampos += ",strDescripcion"
        If sTablaVtos = "VtosProveedores" Then
            ' The event description appends the observations of the invoice that sNumFactura finds
            ' in the supplier or customer invoice table.
            Dim StrObserva As String = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            StrValores += ",'" & "IMPORTE: " & nImportes & "€" & " (Recibo Nº " & TextoSql(sVto) & vbNewLine & "Evento:" & vbNewLine & TextoSql(StrObserva) & " '"
        Else
            Dim StrObserva As String = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            StrValores += ",'" & "IMPORTE: " & nImportes & "€" & " (Recibo Nº " & TextoSql(sVto) & vbNewLine & "Evento:" & vbNewLine & TextoSql(StrObserva) & " '"
        End If
        StrCampos += ",bTodoDiaCalendario"
        StrValores += ",1"
        StrCampos += ",sTipoCita"
        ' The type text must match the side, since the deletes filter on 'PAGO PENDIENTE' or
        ' 'COBRO PENDIENTE'; the two colour values also differ per side.
        If sTablaVtos = "VtosProveedores" Then
            StrValores += ",'" & "PAGO PENDIENTE" & "'"
            StrCampos += ",nColor"
            StrValores += "," & "-2031617"
            StrCampos += ",nColorF"
            StrValores += "," & "-16777216"
        Else
            StrValores += ",'" & "COBRO PENDIENTE" & "'"
            StrCampos += ",nColor"
            StrValores += "," & "-65536"
            StrCampos += ",nColorF"
            StrValores += "," & "-1"
        End If
        StrCampos += ",nIdDocumento"
        StrValores += ",'" & TextoSql(sVto) & "'"
        sSQL = "INSERT INTO CalendarioGeneral (" & StrCampos & ") VALUES (" & StrValores & ")"
        objFunciones.ExecuteSql(sSQL)

        ' The dark-orange state button marks the due-up-to-today view, so the grid reloads in the
        ' same view it was showing. Either way, only instalments with a nonzero pending amount are
        ' listed.
        If nbEstado.Appearance.BackColor <> Color.DarkOrange Then
            Vencimientos(" WHERE numPendienteVto<>0  ", "Listado de Vencimientos Pendientes", True, False)
            SeñalarBoton("Pendientes")
            EditarColumnas(True)
        Else
            Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes con Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
            EditarColumnas(True)
            SeñalarBoton("Control Pendientes")
        End If
        ' The row handle comes from before the reload, so focus goes to one row above the last
        ' ticked row's old position.
        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1

    End Sub
    ''' <summary>
    ''' Groups the ticked instalments of one party, possibly from several invoices, under a new
    ''' grouping number. The originals stay in the table but are closed, and CrearVtoAgrupado
    ''' inserts the receipt that stands for them.
    ''' </summary>
    Private Sub CrearAgrupacion()

        Dim b, Cabeceras, Valores, sbControl As String
        Dim nId As Long
        Dim nImpRecibos As Double
        Dim sNumRecibos, sComando, sTipoCita, sNumAgrupa As String

        If sTablaVtos = "VtosProveedores" Then
            sComando = "PAGO"
        Else
            sComando = "COBRO"
        End If

        ' nId is a fresh local and so starts at zero, which makes this block run on every call.
        ' The counter is per side and per year, and a zero result stops the method before anything
        ' is written.
        If nId = Nothing Then
            If sTablaVtos = "VtosClientes" Then
                nId = objFunciones.Contador("AGRUCLIENTES" & Year(Now), "A")
            Else
                nId = objFunciones.Contador("AGRUPROVEEDORES" & Year(Now), "A")
            End If
            nId = Format(nId, "0#####")
            If nId = 0 Then Exit Sub
        End If

        ' Worked example: counter value 42 gives 'AG/' & year & '000042/A'. The AG prefix is what
        ' AgruparVtosFactura's receipt search excludes.
        sNumAgrupa = "AG/" & Year(Now) & Format(nId, "0#####") & "/A"

        For nFila As Integer = 0 To GridVtosViewT.RowCount

            If GridVtosViewT.GetRowCellValue(nFila, "bolSeleccionTMP") = True Then
                ' Each ticked instalment is closed rather than deleted: it is flagged as grouped
                ' and not pending, its pending amount is set to zero, and it is linked to the
                ' grouping number. Its pending calendar event is removed.
                b = "UPDATE " & sTablaVtos & " Set bolAgrupado=1,bolPendiente=0, numPendienteVto=0, strNumAgrupacion='" & sNumAgrupa & "' WHERE strNumRecibo='" & TextoSql(GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo")) & "'"
                objFunciones.ExecuteSql(b)
                If sTablaVtos = "VtosProveedores" Then
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & TextoSql(GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo")) & "'")
                Else
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & TextoSql(GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo")) & "'")
                End If

                Cabeceras = "strNumRecibo,"
                Valores = "'" & GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo") & "',"
                Cabeceras += "strNumAgrupacion,"
                Valores += "'" & sNumAgrupa & "',"
                Cabeceras += "numImporteVto,"
                Valores += objFunciones.PuntosXComas(GridVtosViewT.GetRowCellValue(nFila, "numImporteVto"), False) & ","
                Cabeceras += "numCodigo"
                Valores &= objFunciones.QuitarNuloN(nPrimerCodigo)
                sbControl = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(nFila, "strControl"))
                ' The total uses the full amount numImporteVto, not the pending amount. The
                ' receipt numbers are joined with two spaces to form the new receipt's concept,
                ' and the control text comes from the last ticked row.
                nImpRecibos += GridVtosViewT.GetRowCellValue(nFila, "numImporteVto")
                sNumRecibos += GridVtosViewT.GetRowCellValue(nFila, "strNumRecibo") & "  "
                nPosicionRow = nFila
            End If
        Next
        CrearVtoAgrupado(sNumAgrupa, nImpRecibos, sNumRecibos, sbControl)

        nImpRecibos = 0

    End Sub
    ''' <summary>
    ''' Inserts the grouped instalment dated today. Payment method and bank come from the party's
    ''' own record in sTablaCliPro, not from the grouped instalments.
    ''' </summary>
    Private Sub CrearVtoAgrupado(ByVal sNumAgrupa As String, ByVal nImpAgrupacion As Double, ByVal sConcepto As String, ByVal scontrol As String)
        Dim Cabeceras, Valores As String
        Dim nCdFormaPago, nCdBanco As Integer
        Dim nId As Long
        Dim nIdCalendario As Integer

        Cabeceras = "strNumRecibo"
        ' The grouping number itself becomes the receipt number, so it is also the nIdDocumento of
        ' the receipt's calendar event.
        Valores = "'" & sNumAgrupa & "'"
        Cabeceras += ",fecFechaVto"
        Valores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        Cabeceras += ",numImporteVto"
        Valores += "," & objFunciones.PuntosXComas(nImpAgrupacion, False)
        Cabeceras += ",numPendienteVto"
        ' Pending starts equal to the full grouped amount.
        Valores += "," & objFunciones.PuntosXComas(nImpAgrupacion, False)
        Cabeceras += ",strConcepto"
        Valores += ",'" & "Recibos: " & TextoSql(sConcepto) & "'"
        Cabeceras += ",bolPendiente"
        Valores += ",1"
        Cabeceras += ",strNumFactura"
        ' strNumFactura takes the first 11 characters of the grouping number; for counter 42 that
        ' is 'AG/' & year & '0000'.
        Valores += ",'" & Strings.Left(sNumAgrupa, 11) & "'"
        Cabeceras += ",fecFechaFactura"
        Valores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        Cabeceras += ",numCdFormaPago"
        nCdFormaPago = objFunciones.Vinculo(sTablaCliPro, "numCdFormaPago", sNombreCdCliPro, nPrimerCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
        Valores += ",'" & objFunciones.QuitarNuloN(nCdFormaPago) & "'"
        Cabeceras += "," & sNombreCdCliPro
        Valores += "," & nPrimerCodigo
        Cabeceras += ",strNombre"
        Valores += ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        Cabeceras += ",numCdCtaBancaria"
        nCdBanco = objFunciones.Vinculo(sTablaCliPro, "numCdCtaBancaria", sNombreCdCliPro, nPrimerCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
        Valores += ",'" & objFunciones.QuitarNulo(nCdBanco) & "'"
        Cabeceras += ",strControl"
        Valores += ",'" & TextoSql(objFunciones.QuitarNulo(scontrol)) & "'"

        ' The id counter is keyed by the table name and year, with the grouping number's first
        ' character 'A' as the second argument.
        nId = objFunciones.Contador(sTablaVtos & Year(Now), Strings.Left(sNumAgrupa, 1))
        Cabeceras += ",numIdVencimiento"
        Valores += "," & objFunciones.QuitarNuloN(nId)
        Dim sSQL As String
        sSQL = "INSERT INTO " & sTablaVtos & " (" & Cabeceras & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(sSQL)

        ' Builds the same kind of pending calendar event as AgruparVtosFactura, using the grouping
        ' number and the grouped amount.
        nIdCalendario = objFunciones.Contador("CalendarioGeneral", "A")
        Cabeceras = "numId"
        Valores = nIdCalendario
        Cabeceras += ",numCdOperario"
        Valores += ",0"
        Cabeceras += ",fFechaIni"
        Valores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        Cabeceras += ",fFechaFin"
        Valores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        Cabeceras += ",strTitulo"
        Valores += ",'" & objFunciones.CaracterNoValido(sNombre) & "'"
        Cabeceras += ",strDescripcion"
        If sTablaVtos = "VtosProveedores" Then
            Dim StrObserva As String = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            Valores += ",'" & "IMPORTE: " & nImpAgrupacion & "€" & " (Recibo Nº " & sNumAgrupa & vbNewLine & "Evento:" & vbNewLine & TextoSql(StrObserva) & " '"
        Else
            Dim StrObserva As String = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            Valores += ",'" & "IMPORTE: " & nImpAgrupacion & "€" & " (Recibo Nº " & sNumAgrupa & vbNewLine & "Evento:" & vbNewLine & TextoSql(StrObserva) & " '"
        End If
        Cabeceras += ",bTodoDiaCalendario"
        Valores += ",1"
        Cabeceras += ",sTipoCita"
        If sTablaVtos = "VtosProveedores" Then
            Valores += ",'" & "PAGO PENDIENTE" & "'"
            Cabeceras += ",nColor"
            Valores += "," & "-2031617"
            Cabeceras += ",nColorF"
            Valores += "," & "-16777216"
        Else
            Valores += ",'" & "COBRO PENDIENTE" & "'"
            Cabeceras += ",nColor"
            Valores += "," & "-65536"
            Cabeceras += ",nColorF"
            Valores += "," & "-1"
        End If
        Cabeceras += ",nIdDocumento"
        Valores += ",'" & sNumAgrupa & "'"
        sSQL = "INSERT INTO CalendarioGeneral (" & Cabeceras & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(sSQL)

        ' Reloads the grid in whichever view the state button shows, then refocuses near the last
        ' ticked row that CrearAgrupacion stored in nPosicionRow.
        If nbEstado.Appearance.BackColor <> Color.DarkOrange Then
            Vencimientos(" WHERE numPendienteVto<>0  ", "Listado de Vencimientos Pendientes", True, False)
            SeñalarBoton("Pendientes")
            EditarColumnas(True)
        Else
            Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes con Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
            EditarColumnas(True)
            SeñalarBoton("Control Pendientes")
        End If
        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1

    End Sub

End Class
