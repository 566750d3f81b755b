' Handles edits made in the due-dates grid and writes them to the table named in sTablaVtos,
' logging each change as an incident through objControlcambios. CellValueChanging stores the
' cell's old display text in sAntiguoValor before the edit is applied. CellValueChanged then
' compares the new value with the stored one, read back by receipt number, and either restores it,
' splits the receipt, or issues an UPDATE. A reduced pending amount goes to PartirVencimiento,
' which inserts a new receipt for the typed amount with a calendar event, lowers the original
' receipt and its event to the remainder, and reloads the grid. Each restore sets bCanceloCambio,
' so the CellValueChanged event raised by putting the old value back is skipped once.
Imports Funciones

Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Rows
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Card
Imports System.Linq
Imports Funciones.clsConexion

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub GridVtosViewT_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridVtosViewT.ShowingEditor
        ' Every attempt to open an editor goes through objDesignerGridBand.BloquearCelda with the
        ' focused row and the numCdCtaBancaria column, and it receives e so that it can cancel the
        ' editor.
        objDesignerGridBand.BloquearCelda(GridVtosViewT, GridVtosViewT.FocusedRowHandle, "numCdCtaBancaria", e)
    End Sub

    ''' <summary>
    ''' True makes the view and the six listed columns editable and shows the bolSeleccionTMP
    ''' selection column. False makes them read-only and hides that column. PartirVencimiento calls
    ''' it with True after each reload.
    ''' </summary>
    Sub EditarColumnas(bBloquear As Boolean)
        GridVtosViewT.OptionsBehavior.Editable = bBloquear
        GridVtosViewT.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("fecFechaVto").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("numCdCtaBancaria").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("numPendienteVto").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("bolSeleccionTMP").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("strConcepto").OptionsColumn.AllowEdit = bBloquear

        If bBloquear = True Then
            GridVtosViewT.Columns("bolSeleccionTMP").Visible = True
        Else
            GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
        End If
    End Sub

    Private Sub GridVtosViewT_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanged
        Dim sInstruccion As String
        Dim sCaracter As String = ""

        ' Changes to these two selection columns are never written or logged here. bolSeleccionTMP
        ' goes only to ControlAgrupacion.
        If e.Column.FieldName = "bolSelected" Then Exit Sub
        If e.Column.FieldName = "bolSelRemesaTEMP" Then Exit Sub
        If e.Column.FieldName = "bolSeleccionTMP" Then
            ControlAgrupacion(e)
            Exit Sub
        End If

        ' Set only by this handler just before it writes the stored value back. That write raises
        ' this event again, and this check drops exactly that one event and clears the flag.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' nValorOculto is the value now stored in the table for this column, found by
        ' strNumRecibo. The type passed to Vinculo follows the column's UnboundType. Any other
        ' unbound type leaves it Nothing.
        Dim nValorOculto
        Select Case e.Column.UnboundType
            Case UnboundColumnType.String
                nValorOculto = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.dString, NumTipoDato.dString, "")
            Case UnboundColumnType.Bound, UnboundColumnType.Integer, UnboundColumnType.Decimal
                nValorOculto = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.dString, NumTipoDato.dNumerico, "")
            Case UnboundColumnType.DateTime
                nValorOculto = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.dString, NumTipoDato.dDatetime, "")
        End Select

        ' The typed pending amount must be a strict part of the stored one. With 100 stored,
        ' typing 40 reaches the split, typing 100 or 0 is put back silently, and typing 120 shows
        ' the message and is put back.
        If e.Column.FieldName = "numPendienteVto" Then
            If GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") = nValorOculto Then
                bCanceloCambio = True
                GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, nValorOculto)
                Exit Sub
            ElseIf GridVtosViewT.GetFocusedDisplayText() = 0 Or nValorOculto = 0 Then
                bCanceloCambio = True
                GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, nValorOculto)
                Exit Sub
            ElseIf Not (GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") < 0 And nValorOculto < 0) AndAlso
                GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") >= nValorOculto Then
                ' A negative amount on a negative receipt is not held to this bound; it still
                ' meets the grouped-receipt check below.
                objMsgBoxVoz.Show("El Importe no puede ser mayor o igual al del recibo seleccionado.", False, False, False, "", "")
                bCanceloCambio = True
                GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, nValorOculto)
                Exit Sub

            ElseIf Strings.Left(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 2) = "AG" Then
                objMsgBoxVoz.Show("No se Puede Partir un Recibo Agrupado.", False, False, False, "", "")
                bCanceloCambio = True
                GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, nValorOculto)
                Exit Sub
            End If
        End If

        If e.Column.FieldName = "numPendienteVto" Then
            ' Stored as the row handle plus one because PartirVencimiento reloads the grid and
            ' then focuses nPosicionRow - 1, which is the same handle again.
            nPosicionRow = GridVtosViewT.FocusedRowHandle + 1
            ' The new display text becomes the new receipt's amount, and sAntiguoValor, captured
            ' in CellValueChanging, is the receipt's current amount. A null bank account is passed
            ' as 0, and a null invoice date is passed as Nothing, which the insert writes as NULL.
            PartirVencimiento(GridVtosViewT.GetFocusedDisplayText(), sAntiguoValor, e, GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), GridVtosViewT.GetFocusedRowCellValue("strNumFactura"), GridVtosViewT.GetFocusedRowCellValue("fecFechaVto"),
                             GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro), objFunciones.QuitarNuloN(GridVtosViewT.GetFocusedRowCellValue("numCdCtaBancaria")), GridVtosViewT.GetFocusedRowCellValue("strNombre"), If(IsDBNull(GridVtosViewT.GetFocusedRowCellValue("fecFechaFactura")), Nothing, GridVtosViewT.GetFocusedRowCellValue("fecFechaFactura")), GridVtosViewT.GetFocusedRowCellValue("numCdFormaPago"), objFunciones.QuitarNulo(GridVtosViewT.GetFocusedRowCellValue("strControl")))

            ' Built after the reload, so the receipt number and pending text come from whichever
            ' row is now at the refocused handle.
            Dim sMensaje As String = "Se Ha Generado un Recibo Nuevo del Vencimiento..... " & GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") &
                                     "..... Dejando un Valor Pendiente de: " &
                                     GridVtosViewT.GetFocusedDisplayText()

            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTablaVtos), GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), sMensaje)
            Exit Sub

        End If

        Dim sGenerarIncidencia As String

        ' The log pairs the old display text captured before the edit with the display text now in
        ' the cell.
        sGenerarIncidencia = "Cambio de " + e.Column.Caption + " " + sAntiguoValor + " por " + GridVtosViewT.GetFocusedDisplayText()

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTablaVtos), GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), sGenerarIncidencia)

        ' Strings and dates are quoted. Numeric and bound columns go in bare. For example, a date
        ' edit gives SET fecFechaVto='value'.
        If e.Column.UnboundType = UnboundColumnType.String Or e.Column.UnboundType = UnboundColumnType.DateTime Then sCaracter = "'"

        ' Doubling single quotes keeps a receipt number that contains ' inside the SQL literal.
        Dim sReciboSQL As String = Replace(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''")

        ' strConcepto is always wrapped in its own pair of quotes, whatever its unbound type.
        If e.Column.FieldName <> "strConcepto" Then
            sInstruccion = "UPDATE " + sTablaVtos + " SET " + e.Column.FieldName + "=" + sCaracter & Replace(e.Value & "", "'", "''") & sCaracter & " WHERE " & "strNumRecibo" & "='" & sReciboSQL & "'"
        Else
            sInstruccion = "UPDATE " + sTablaVtos + " SET " + e.Column.FieldName + "='" + sCaracter & Replace(e.Value & "", "'", "''") & sCaracter & "' WHERE " & "strNumRecibo" & "='" & sReciboSQL & "'"
        End If
        objFunciones.ExecuteSql(sInstruccion)

        ' A due-date edit is also copied to both the start and the end of the calendar event
        ' linked by nIdDocumento. The supplier table matches 'PAGO PENDIENTE', and any other table
        ' matches 'COBRO PENDIENTE', the same types PartirVencimiento writes.
        If e.Column.FieldName = "fecFechaVto" Then
        If sTablaVtos = "VtosProveedores" Then
            sInstruccion = "UPDATE CalendarioGeneral SET fFechaIni='" & Replace(e.Value & "", "'", "''") & "', fFechaFin='" & Replace(e.Value & "", "'", "''") & "'  WHERE nIdDocumento='" & sReciboSQL & "' AND sTipoCita='PAGO PENDIENTE'"
        Else
            sInstruccion = "UPDATE CalendarioGeneral SET fFechaIni='" & Replace(e.Value & "", "'", "''") & "', fFechaFin='" & Replace(e.Value & "", "'", "''") & "'  WHERE nIdDocumento='" & sReciboSQL & "' AND sTipoCita='COBRO PENDIENTE'"
        End If
        objFunciones.ExecuteSql(sInstruccion)
        End If

    End Sub

    ''' <summary>
    ''' Steps run in this order: find a free receipt number, insert the new receipt, insert its
    ''' calendar event, reduce the original receipt and its event's description, then reload the
    ''' listing. Both amounts arrive as Single, converted from grid display text.
    ''' </summary>
    Private Sub PartirVencimiento(nImporteNuevoVto As Single, nImporteActualVto As Single, e As CellValueChangedEventArgs, sNumRecibo As String, sNumFactura As String, fFechaVto As Date, nCodigo As Long, nIdBanco As Long, sNombre As String, fFechaFactura As Date, numCdFormaPago As Integer, ByVal sControl As String)
        Dim sInstruccion As String

        Dim nSecuencia As Long


        Dim sCampos As String
        Dim sValores As String

        Dim nuevoRecibo As String

        Dim sFacturaSQL As String = Replace(sNumFactura & "", "'", "''")
        Dim sReciboSQL As String = Replace(sNumRecibo & "", "'", "''")

        ' The lowest non-grouped receipt of the same invoice supplies the base: its first 14
        ' characters plus a sequence taken from its last two characters with "/" removed.
        sInstruccion = "SELECT MIN(strNumRecibo) AS sRecibo FROM " + sTablaVtos + " WHERE strNumFactura='" + sFacturaSQL + "' AND LEFT(strNumrecibo,2)<>'AG' "

        Dim DT As DataTable = objFunciones.LlenarDataTable(sInstruccion)

        If DT.Rows.Count > 0 Then
            Dim DR As DataRow = DT.Rows(0)

            Dim sSecuenciaRecibo As String
            Dim nSecuencia2 As Integer
            Dim nRecibo As String

            sSecuenciaRecibo = Strings.Right(DR("sRecibo"), 2)
            sSecuenciaRecibo = Replace(sSecuenciaRecibo, "/", "")
            nSecuencia2 = Int(sSecuenciaRecibo)
            ' The search always starts at sequence 1 or lower. For example, a minimum ending "/3"
            ' gives "3", which is clamped to 1.
            If nSecuencia2 > 1 Then
                nSecuencia2 = 1
            End If
            nuevoRecibo = Strings.Left(DR("sRecibo"), 14) & nSecuencia2
            ' Each pass looks up the candidate number. If it exists, the next candidate is the
            ' first 14 characters plus that number's sequence plus one. For example, with ...1 and
            ' ...2 taken and ...3 free, the loop ends on ...3.
            Do Until nRecibo = nuevoRecibo
                nRecibo = objFunciones.Vinculo(sTablaVtos, "strNumRecibo", "strNumRecibo", nuevoRecibo, NumTipoDato.dString, NumTipoDato.dString, "")
                If nRecibo = nuevoRecibo Then
                    sSecuenciaRecibo = Strings.Right(nRecibo, 2)
                    sSecuenciaRecibo = Replace(sSecuenciaRecibo, "/", "")
                    nSecuencia2 = Int(sSecuenciaRecibo)
                    nuevoRecibo = Strings.Left(nRecibo, 14) & nSecuencia2 + 1
                    nRecibo = ""
                Else
                    nRecibo = nuevoRecibo
                End If
            Loop
        End If

        Dim sNuevoReciboSQL As String = Replace(nuevoRecibo & "", "'", "''")

        sCampos = "strNumRecibo"
        sValores = "'" + sNuevoReciboSQL + "'"
        sCampos = sCampos + ",fecFechaVto"
        sValores = sValores + ",'" + fFechaVto + "'"
        sCampos = sCampos + ",numImporteVto"
        ' The new receipt starts with its total and its pending amount both equal to the split
        ' amount.
        sValores = sValores + "," + objFunciones.PuntosXComas(nImporteNuevoVto, False)
        sCampos = sCampos + ",numPendienteVto"
        sValores = sValores + "," + objFunciones.PuntosXComas(nImporteNuevoVto, False)
        sCampos = sCampos + ",strConcepto"
        ' The concept reads "Fra.Nº <invoice> de <due date as dd/MM/yyyy>-<name>".
        sValores = sValores + ",'Fra.Nº " + sFacturaSQL + " de " + Format(fFechaVto, "dd/MM/yyyy") + "-" + Replace(sNombre, "'", "''") + "'"
        sCampos = sCampos + ",bolPendiente"
        sValores = sValores + ",1"
        sCampos = sCampos + ",strNumFactura"
        sValores = sValores + ",'" + sFacturaSQL + "'"
        sCampos = sCampos + ",fecFechaFactura"
        ' A Date holding Nothing, as passed when the grid had no invoice date, is written as SQL
        ' NULL.
        sValores = sValores + "," + If(fFechaFactura = Nothing, "NULL", "'" & fFechaFactura & "'")
        sCampos = sCampos + ",numCdFormaPago"
        sValores = sValores + ",'" & objFunciones.QuitarNuloN(numCdFormaPago) & "'"
        sCampos = sCampos + "," + sNombreCdCliPro
        sValores = sValores + "," & nCodigo
        sCampos = sCampos + ",strNombre"
        sValores = sValores + ",'" + Replace(objFunciones.QuitarNulo(sNombre), "'", "''") + "'"
        sCampos = sCampos + ",numCdCtaBancaria"
        sValores = sValores + ",'" + objFunciones.QuitarNulo(nIdBanco) + "'"
        sCampos = sCampos + ",strControl"
        sValores = sValores + ",'" + Replace(objFunciones.QuitarNulo(sControl) & "", "'", "''") + "'"
        ' The id counter is keyed by the table name joined with the current year, and by the new
        ' receipt's first character.
        nSecuencia = objFunciones.Contador(sTablaVtos & Year(Now()), Strings.Left(nuevoRecibo, 1))
        sCampos = sCampos + ",numIdVencimiento"
        sValores = sValores + "," & objFunciones.QuitarNuloN(nSecuencia)

        sInstruccion = "INSERT INTO " + sTablaVtos + " (" + sCampos + ") VALUES (" + sValores + ")"

        objFunciones.ExecuteSql(sInstruccion)

        Dim nSecuenciaCalendario As Integer = objFunciones.Contador("CalendarioGeneral", "A")

        sCampos = "numId"
        sValores = nSecuenciaCalendario
        sCampos = sCampos + ",numCdOperario"
        sValores = sValores + ",0"
        sCampos = sCampos + ",fFechaIni"
        sValores = sValores + ",'" + fFechaVto + "'"
        sCampos = sCampos + ",fFechaFin"
        sValores = sValores + ",'" + fFechaVto + "'"
        sCampos = sCampos + ",strTitulo"
        sValores = sValores + ",'" + objFunciones.CaracterNoValido(sNombre) + "'"
        sCampos = sCampos + ",strDescripcion"

        Dim dsObserva As String

        ' The invoice's observations come from FacProveedores for supplier due dates and from
        ' FacClientes otherwise. They are reused below for the original receipt's event.
        If sTablaVtos = "VtosProveedores" Then
            dsObserva = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, NumTipoDato.dString, NumTipoDato.dString, "")
        Else
            dsObserva = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, NumTipoDato.dString, NumTipoDato.dString, "")
        End If

        ' The description is "IMPORTE: <amount>€ (Recibo Nº <number>", followed by a line
        ' "Evento:" and then the invoice observations.
        sValores = sValores + ",'IMPORTE: " & nImporteNuevoVto & "€ (Recibo Nº " + sNuevoReciboSQL + vbNewLine +
        "Evento:" + vbNewLine + Replace(dsObserva, "'", "''") + " '"

        sCampos = sCampos + ",bTodoDiaCalendario"
        sValores = sValores + ",1"
        sCampos = sCampos + ",sTipoCita"

        ' The appointment type decides which event later date edits and this method's own update
        ' find. Supplier and customer events also get different colour values.
        If sTablaVtos = "VtosProveedores" Then
            sValores = sValores + ",'PAGO PENDIENTE'"

            sCampos = sCampos + ",nColor"
            sValores = sValores + ",-2031617"
            sCampos = sCampos + ",nColorF"
            sValores = sValores + ",-16777216"
        Else
            sValores = sValores + ",'COBRO PENDIENTE'"

            sCampos = sCampos + ",nColor"
            sValores = sValores + ",-65536"
            sCampos = sCampos + ",nColorF"
            sValores = sValores + ",-1"
        End If

        ' nIdDocumento holds the new receipt number, which links the event to its receipt.
        sCampos = sCampos + ",nIdDocumento"
        sValores = sValores + ",'" + sNuevoReciboSQL + "'"
        sInstruccion = "INSERT INTO CalendarioGeneral (" + sCampos + ") VALUES (" + sValores + ")"

        objFunciones.ExecuteSql(sInstruccion)

        Dim nImportePendiente As Single

        ' Remainder example: old 100 and new 40 give 60. Old -100 and new -40 are flipped to 100
        ' and 40, giving 60, which becomes -60.
        If nImporteActualVto < 0 And nImporteNuevoVto < 0 Then
            nImporteActualVto = nImporteActualVto * -1
            nImporteNuevoVto = nImporteNuevoVto * -1
            nImportePendiente = nImporteActualVto - nImporteNuevoVto
            nImportePendiente = nImportePendiente * -1
        Else
            nImportePendiente = nImporteActualVto - nImporteNuevoVto
        End If

        ' Both the total and the pending amount of the original receipt become the remainder, so
        ' the two receipts add up to the old amount, for example 60 + 40 = 100.
        sInstruccion = "UPDATE " + sTablaVtos + " SET numImporteVto=" + objFunciones.PuntosXComas(nImportePendiente, False) + ", numPendienteVto=" + objFunciones.PuntosXComas(nImportePendiente, False) + " WHERE strNumRecibo='" + sReciboSQL + "'"
        objFunciones.ExecuteSql(sInstruccion)

        If sTablaVtos = "VtosProveedores" Then
            ' The original receipt's event description is rewritten with the remainder, and the
            ' event is found by receipt number and type.
            sInstruccion = "UPDATE CalendarioGeneral SET strDescripcion='IMPORTE: " & nImportePendiente & "€ (Recibo Nº " + sReciboSQL + vbNewLine +
            "Evento:" + vbNewLine + Replace(dsObserva, "'", "''") + " '  WHERE nIdDocumento='" + sReciboSQL + "' AND sTipoCita='PAGO PENDIENTE'"
        Else
            sInstruccion = "UPDATE CalendarioGeneral SET strDescripcion='IMPORTE: " & nImportePendiente & "€ (Recibo Nº " + sReciboSQL + vbNewLine +
            "Evento:" + vbNewLine + Replace(dsObserva, "'", "''") + " '  WHERE nIdDocumento='" + sReciboSQL + "' AND sTipoCita='COBRO PENDIENTE'"
        End If

        objFunciones.ExecuteSql(sInstruccion)

        ' Both branches reload only receipts with numPendienteVto other than zero. When nbEstado
        ' is coloured DarkOrange, the reload uses the "Control Pendientes" listing with today's
        ' date in its caption. Otherwise it uses the plain pending listing.
        If nbEstado.Appearance.BackColor <> Color.DarkOrange Then
            Vencimientos(" WHERE numPendienteVto<>0  ", "Listado de Vencimientos Pendientes", True, False)
            SeñalarBoton("Pendientes")
            EditarColumnas(True)
        Else
            Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes con Fecha de Vencimiento es Menor ó igual al " + Format(Now, "dd/MM/yyyy"), True, True)
            EditarColumnas(True)
            SeñalarBoton("Control Pendientes")
        End If
        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1

    End Sub

    ''' <summary>
    ''' Runs before the new value is applied, so sAntiguoValor keeps the old display text for the
    ''' change log and for the split amount. While the auto-filter row is shown it stops here. A
    ''' column with no ColumnEdit makes the lookup check throw, which is ignored. Lookup, date and
    ''' boolean columns then get an Enter keystroke through SendKeys. The leading space on the type
    ''' name matches the Case strings.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanging
        sAntiguoValor = GridVtosViewT.GetFocusedDisplayText()
        If GridVtosViewT.OptionsView.ShowAutoFilterRow = True Then Exit Sub
        Try
            If GridVtosViewT.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
        Catch ex As Exception
        End Try

        Select Case " " + e.Column.ColumnType.ToString
            Case " System.DateTime", " System.Boolean"
                SendKeys.Send("{ENTER}")
        End Select
    End Sub


End Class
