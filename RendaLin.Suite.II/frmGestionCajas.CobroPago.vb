' Records the collection or payment of the maturity row focused in the due-dates grid as a
' cash-register movement, then posts it to accounting and marks the maturity as settled. CobroPago
' checks the input, inserts a CajaMovi row under a freshly computed id, and asks
' AsientoCobroRecibo or AsientoPagoRecibo for a journal entry built from that row. It then writes
' the entry number back into CajaMovi and XDiario, updates the maturity table, logs the change and
' clears the form. The two methods share sCtaContableCliPro and slueCtaDoc. CobroPago sets them
' before the entry is built and clears them afterwards. Whether the operation is a collection or a
' payment depends only on whether lblInfoSeleccion reads "COBROS CAJA".
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports Auxiliares
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraPrinting
Imports System.Net.Mail
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraReports.UI
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Charts.Model
Imports Informes
Imports Informes.ReportesTeso

Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Performs the whole operation for the focused row. It returns early, writing nothing, on the
    ''' first failed check. Once the CajaMovi insert runs, the later steps run in sequence with no
    ''' rollback.
    ''' </summary>
    Private Sub CobroPago()
        ' Zero means no cash register is selected, so nothing can be recorded.
        If nNumeroCaja = 0 Then Exit Sub
        ' Document data is required only while the document tab is shown and the form of payment
        ' is one of these four paper instruments. Other forms skip these checks even if the tab is
        ' visible.
        If TabTalon.Visible = True Then
            Select Case cboFormaPago.Text
                Case "Pagaré", "Talón", "Cheque Ban.", "Confirming"
                    If IsDate(fecEmisionDoc.EditValue) = False Then
                        objMsgBoxVoz.Show("Introduzca la Fecha de emisión del Documento", False, False, False, "", "")
                        fecEmisionDoc.Focus()
                        Exit Sub
                    End If
                    If IsDate(fecVtoDoc.EditValue) = False Then
                        objMsgBoxVoz.Show("Introduzca la Fecha del Vencimiento del Documento", False, False, False, "", "")
                        fecVtoDoc.Focus()
                        Exit Sub
                    End If
                    If txtNumDoc.Text = "" Then
                        objMsgBoxVoz.Show("Introduzca el número del documento", False, False, False, "", "")
                        txtNumDoc.Focus()
                        Exit Sub
                    End If
                    If slueCtaDoc.Text = "" Then
                        objMsgBoxVoz.Show("Introduzca la cuenta contable para el documento", False, False, False, "", "")
                        slueCtaDoc.ShowPopup()
                        Exit Sub
                    End If

                    ' The bank account is checked only when all four parts are filled in. Leaving
                    ' any part empty skips the check rather than rejecting it.
                    If txtEntidad.Text <> "" And txtSucursal.Text <> "" And txtDc.Text <> "" And txtCuenta.Text <> "" Then
                        ' A control-digit field of "**" bypasses the verification.
                        If txtDc.Text <> "**" Then
                            ' BancoControlDigito must return exactly the text "Correcto". Any
                            ' other result blocks the operation and moves focus back to the bank
                            ' field.
                            Dim sControlDc As String = objFunciones.BancoControlDigito(Me.txtEntidad.Text, Me.txtSucursal.Text, Me.txtDc.Text, Me.txtCuenta.Text)
                            If sControlDc <> "Correcto" Then
                                objMsgBoxVoz.Show("La cuenta es incorrecta, revísela", False, False, False, "", "")
                                Me.txtEntidad.Focus()
                                Exit Sub
                            End If
                        End If

                    End If
            End Select
        End If

        ''******************************************************
        '''' Compruebo Datos ctl Vencimientos ******************* 
        ''********************************************************

        If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") = "" Then
            ' An empty receipt number on the focused row means no maturity is selected.
            objMsgBoxVoz.Show("Seleccione antes un Recibo", False, False, False, "", "")
            Exit Sub
        End If
        ' A pending amount of zero is rejected, because that amount becomes the movement's value
        ' below.
        If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            Exit Sub
        End If
        ' The maturity date is copied into fecFechaDoc, so a row without one cannot be recorded.
        If IsDate(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("fecFechaVto")) = False Then
            objMsgBoxVoz.Show("Este Vencimiento No tiene Fecha, Imposible Gestionarlo", False, False, False, "", "")
            Exit Sub
        Else
            Dim sSql As String

            ' The cash date becomes fecFechaCaja and the date of the journal entry.
            If IsDate(dtFecha.EditValue) = False Then
                objMsgBoxVoz.Show("Seleccione una Fecha de Caja para realizar la gestión del documento", False, False, False, "", "")
                dtFecha.Focus()
                Exit Sub
            End If
            ' Column names and values are built as two parallel comma lists. Each name must be
            ' appended in the same position as its value, or the INSERT puts data in the wrong
            ' columns.
            Dim sCampos As String = "numIdCaja"
            Dim sValores As String = txtIdCaja.Text
            Dim nIdMovCaja As Long
            sCampos = sCampos & ",numID"
            ' The id is taken before the insert because it is also needed afterwards.
            ' AsientoCobroRecibo reads the row back with it, and the movement is later linked to
            ' its entry and to Caja_Docu through it.
            nIdMovCaja = objFunciones.ContadorPorMaximo("CajaMovi", "numID")
            sValores = sValores & "," & nIdMovCaja
            sCampos = sCampos & ",strCdCaja"
            sValores = sValores & "," & nNumeroCaja
            sCampos = sCampos & ",strNumRecibo"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")), "'", "''") & "'"

            sCampos = sCampos & ",fecFechaCaja"
            ' The cash date is sent as dd/MM/yyyy text. The maturity date on the next value is
            ' concatenated without explicit formatting.
            sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaDoc"
            sValores = sValores & ",'" & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("fecFechaVto") & "'"
            sCampos = sCampos & ",numCodigo"

            ' numCodigo receives the customer or supplier code. The same branch fills
            ' sCtaContableCliPro with that party's ledger account, which the entry builder uses
            ' for the counterpart line. strCif receives the party's tax id.
            If lblInfoSeleccion.Text = "COBROS CAJA" Then

                sValores = sValores & "," & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente")
                sCtaContableCliPro = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.numerico, NumTipoDato.texto, "")
                sCampos = sCampos & ",strCif"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Vinculo("Clientes", "strNif", "numCdCliente", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.numerico, NumTipoDato.texto, "")), "'", "''") & "'"

            Else

                sValores = sValores & "," & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdProveedor")
                sCtaContableCliPro = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdProveedor"), NumTipoDato.numerico, NumTipoDato.texto, "")
                sCampos = sCampos & ",strCif"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Vinculo("Proveedores", "strNif", "numCdProveedor", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdProveedor"), NumTipoDato.numerico, NumTipoDato.texto, "")), "'", "''") & "'"

            End If

            sCampos = sCampos & ",strNombre"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre")), "'", "''") & "'"
            sCampos = sCampos & ",strOperario"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            ' Each form of payment writes the amount into its own column, with Efectivo and TPV
            ' sharing numEfectivo. The value is appended once, after the Select, so the name
            ' picked here and that value stay paired.
            Select Case cboFormaPago.Text
                Case "Efectivo", "TPV"
                    sCampos = sCampos & ",numEfectivo"
                Case "Pagaré"
                    sCampos = sCampos & ",numPagare"
                Case "Talón"
                    sCampos = sCampos & ",numTalon"
                Case "Tarjeta"
                    sCampos = sCampos & ",numTarjeta"
                Case "Transferencia"
                    sCampos = sCampos & ",numTransferencia"
                Case "Cheque Ban."
                    sCampos = sCampos & ",numChequeBan"
                Case "Pago Domi."
                    sCampos = sCampos & ",numPagoDomi"
                Case "Extracto"
                    sCampos = sCampos & ",numEstracto"
                Case "Compensación"
                    sCampos = sCampos & ",numCompensacion"
                Case "Confirming"
                    sCampos = sCampos & ",numConfirming"
                Case "Giro"
                    sCampos = sCampos & ",numGiro"
            End Select
            ' The full pending amount is written three times: into the per-form column, into
            ' numImporte, and into numImporteCobros or numImportePagos. Partial settlement is not
            ' possible here.
            sValores = sValores & "," & objFunciones.PuntosXComas(CDec(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto")), False)
            sCampos = sCampos & ",numImporte"
            sValores = sValores & "," & objFunciones.PuntosXComas(CDec(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto")), False)
            sCampos = sCampos & ",strConcepto"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtConcepto.Text), "'", "''") & "'"
            sCampos = sCampos & ",strFormaPago"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(cboFormaPago.Text), "'", "''") & "'"
            Dim sTabla As String

            ' sTabla selects the maturity table that is updated further down. The flag column
            ' records the direction of the movement.
            If lblInfoSeleccion.Text = "COBROS CAJA" Then
                sCampos = sCampos & ",bolCobro"
                sValores = sValores & ",1"
                sTabla = "VtosClientes"
                sCampos = sCampos & ",numImporteCobros"
                sValores = sValores & "," & objFunciones.PuntosXComas(CDec(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto")), False)
            Else
                sCampos = sCampos & ",bolPago"
                sValores = sValores & ",1"
                sTabla = "VtosProveedores"
                sCampos = sCampos & ",numImportePagos"
                sValores = sValores & "," & objFunciones.PuntosXComas(CDec(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto")), False)
            End If
            sCampos = sCampos & ",strCuentaCaja"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(lblCtaCaja.Text), "'", "''") & "'"
            sCampos = sCampos & ",strCuentaConta"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sCtaContableCliPro), "'", "''") & "'"

            sCampos = sCampos & ",strSerie"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueSerie.Text), "'", "''") & "'"
            sCampos = sCampos & ",strNotas"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtNotas.Text), "'", "''") & "'"
            ' Every value except the numeric ones is escaped by doubling single quotes before
            ' being concatenated.
            sSql = "INSERT INTO CajaMovi (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

            Dim nIdASiento As Long

            ' The entry is created only after the insert, because AsientoCobroRecibo reads the
            ' amount, form and name back from CajaMovi by nIdMovCaja. The matching pending item in
            ' CalendarioGeneral is then removed by receipt number.
            If lblInfoSeleccion.Text = "COBROS CAJA" Then
                nIdASiento = AsientoCobroRecibo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), slueSerie.Text, nIdMovCaja, dtFecha.EditValue)
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & Replace(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")), "'", "''") & "'")
            Else
                ' The payment side follows the same sequence, with the supplier calendar type.
                nIdASiento = AsientoPagoRecibo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), slueSerie.Text, nIdMovCaja, dtFecha.EditValue)
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & Replace(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")), "'", "''") & "'")
            End If
            ' This links the movement to its journal entry. If the movement row could not be read
            ' back, the entry number returned may have no lines.
            sSql = "UPDATE CajaMovi SET numAsiento=" & nIdASiento & " WHERE numID=" & nIdMovCaja
            objFunciones.ExecuteSql(sSql)
            ' Every XDiario line of the new entry is tagged with the form of payment.
            sSql = "UPDATE XDiario SET strFormaPagoCobro='" & Replace(cboFormaPago.Text, "'", "''") & "' WHERE ASIEN=" & nIdASiento
            objFunciones.ExecuteSql(sSql)

            '********************** EFECTUAMOS LA GESTIÓN DEL VENCIMIENTO
            Dim sConsulta As String
            ' The maturity is closed in whichever table sTabla names. bolCobrado is set for both
            ' collections and payments.
            sConsulta = "UPDATE " & sTabla & " SET numPendienteVto=0 , bolCobrado=1,bolPendiente=0 WHERE strNumRecibo='" & Replace(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")), "'", "''") & "'"
            objFunciones.ExecuteSql(sConsulta)
            Dim sHistorialCambios As String
            If (lblInfoSeleccion.Text = "COBROS CAJA") Then
                sHistorialCambios = "Cobro del Recibo Nº " & Me.CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & " Cliente: " & Me.CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre") & " Forma de Pago: " & Me.cboFormaPago.Text
            Else
                sHistorialCambios = "Pago del Recibo Nº " & Me.CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & " Proveedor: " & Me.CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre") & " Forma de Pago: " & Me.cboFormaPago.Text
            End If
            ' The audit record is keyed by "CAJA" plus the cash register id.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, "", sHistorialCambios)
            ' Every form except Efectivo, Compensación and Giro goes through
            ' CobrarPagarConDocumento. This includes TPV, Tarjeta and Transferencia.
            If Me.cboFormaPago.Text <> "Efectivo" Then
                If Me.cboFormaPago.Text <> "Compensación" Then
                    If Me.cboFormaPago.Text <> "Giro" Then
                        CobrarPagarConDocumento()
                        ' This attaches the movement to the Caja_Docu row for this document number
                        ' in this register. The restriction to rows whose numIdMovCaja is null or
                        ' zero keeps an earlier document with the same number from being relinked.
                        sSql = "UPDATE Caja_Docu Set numIdMovCaja=" & nIdMovCaja & " WHERE strNumTalon='" & Replace(txtNumDoc.Text, "'", "''") & "' AND numIdCaja=" & nNumeroCaja & " AND (numIdMovCaja IS NULL OR numIdMovCaja=0)"
                        objFunciones.ExecuteSql(sSql)
                        ' The document fields are reset and the form returns to Efectivo. The next
                        ' operation therefore starts without the document tab.
                        txtNumDoc.Text = ""
                        fecEmisionDoc.EditValue = ""
                        fecVtoDoc.EditValue = ""
                        txtEntidad.Text = ""
                        txtSucursal.Text = ""
                        txtDc.Text = ""
                        txtCuenta.Text = ""
                        cboFormaPago.Text = "Efectivo"
                        TabTalon.Visible = False

                    End If
                End If
            End If
            ' For collections, a nonzero stage id in the general configuration moves the CRM event
            ' of the row's invoice to that stage. Zero disables this step.
            If lblInfoSeleccion.Text = "COBROS CAJA" Then
                Dim nIdCambioEtapaCobrado As Integer = objFunciones.Vinculo("ConfiguracionGeneral", "nCambioEtapaCobrado", "Id", 1, NumTipoDato.numerico, NumTipoDato.numerico, "")
                If nIdCambioEtapaCobrado <> 0 Then
                    Dim nIdEvento As Long = objFunciones.Vinculo("FacClientes", "numIdEvento", "strNumFactura", objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumFactura")), NumTipoDato.texto, NumTipoDato.numerico, "")
                    objFunciones.ExecuteSql("UPDATE CRM_Eventos SET IdEtapa=" & nIdCambioEtapaCobrado & " WHERE numID=" & nIdEvento)
                End If
            End If
            ' Every read of the focused row happens above this point. Once the row is removed, the
            ' focus moves and those reads would return another maturity.
            objFunciones.EliminarRow(CtlVencimientosII1.GridTesoreria)
            txtConcepto.Text = ""
            slueCtaDoc.Text = ""
            ' This clears the shared account so a later operation cannot reuse this party's
            ' account by mistake.
            sCtaContableCliPro = ""
            txtNotas.Text = ""
            CalcularTotales()

            PanelCobroPago.Visible = False
            CtlVencimientosII1.GridTesoreria.Enabled = True
            CtlVencimientosII1.Focus()
            lblInfo.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Builds a two-line journal entry from the CajaMovi row with id nIdMovCaja and returns its new
    ''' ASIEN number. The date comes from the caller. The counterpart account comes from
    ''' sCtaContableCliPro, which must already be set.
    ''' </summary>
    Private Function AsientoCobroRecibo(ByVal sNumDoc As String, ByVal Clave As String, ByVal nIdMovCaja As Long, ByVal sFecha As Date) As Long
        ' An empty series defaults to the first character of the document number. For example,
        ' "F0012" gives the key "F".
        If Clave = "" Then Clave = Microsoft.VisualBasic.Left(sNumDoc, 1)
        Dim nIdAsiento As Long
        Dim sSql As String
        Dim sCuenta As String
        Dim rowCaja As DataRow
        Dim nDebe As Decimal
        Dim nHaber As Decimal
        Dim sTitulo As String
        Dim sConcepto As String
        Dim dtsCaja As DataTable

        ' The next entry number is taken before any line is written, so both lines share it.
        nIdAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        '************ INSERTAMOS EL CARGO A LA CUENTA DE CAJA

        sSql = "SELECT  CajaMovi.*, Cajas.strNombre AS sNomCaja FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja = Cajas.numCodigo WHERE numID=" & nIdMovCaja
        ' The join with Cajas requires the movement's strCdCaja to match an existing register.
        ' Otherwise no row is found.
        dtsCaja = objFunciones.LlenarDataTable(sSql)
        If dtsCaja.Rows.Count > 0 Then
            rowCaja = dtsCaja.Rows(0)
            nDebe = rowCaja("numImporte")

            ' Debit line. nHaber is still its default of zero here. A document account chosen in
            ' slueCtaDoc replaces the cash account recorded on the movement.
            If nDebe <> 0 Then
                If slueCtaDoc.Text = "" Then
                    sCuenta = rowCaja("strCuentaCaja")
                Else
                    sCuenta = slueCtaDoc.Text
                End If
                ' The account title is looked up in SubCuentas by account code and stored on the
                ' line.
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCuenta, NumTipoDato.texto, NumTipoDato.texto, "")
                sConcepto = rowCaja("strFormaPago") & " (" & rowCaja("strNombre") & ")"
                objFunciones.insertaLineaAsi(nDebe, nHaber, sFecha, nIdAsiento, sNumDoc, sCuenta, sConcepto, sTitulo, "CajaMovi", Clave)
            End If

            '******************** INSERTAMOS EL ABONO A LA CUENTA DE CLIENTE
            nDebe = 0
            ' The credit repeats the same amount on the customer account, so the entry balances.
            ' For example, an amount of 150 gives a debit of 150 to cash and a credit of 150 to
            ' the customer.
            nHaber = rowCaja("numImporte")
            If nHaber <> 0 Then
                sCuenta = sCtaContableCliPro
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCuenta, NumTipoDato.texto, NumTipoDato.texto, "")
                ' The concept joins the document number, "Cobro", the form of payment and the
                ' document due date with no separator. When the due date field is empty, that part
                ' is blank.
                sConcepto = sNumDoc & "Cobro " & rowCaja("strFormaPago") & fecVtoDoc.EditValue & " " & " (" & rowCaja("strNombre") & ")"
                objFunciones.insertaLineaAsi(nDebe, nHaber, sFecha, nIdAsiento, sNumDoc, sCuenta, sConcepto, sTitulo, "CajaMovi", Clave)

            End If

        End If
        ' If the movement was not found, no lines are written, yet the freshly computed number is
        ' still returned and stored by the caller.
        Return nIdAsiento

    End Function

End Class
