' Event handlers for the cash-box form: expense-account lookup, incidence viewing, receipt
' selection from the due-dates control, cash-count saving and clearing expense entry. Picking a
' receipt takes two events. The click handler stores the clicked column's name in sCol, and the
' double-click handler reads it. Selecting a receipt fills the concept and series, shows
' PanelCobroPago and disables the treasury grid. SeleccionarRecibo does the same, but first
' requires that no more than one row is flagged.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueCtaGastos_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueCtaGastos.QueryCloseUp
        ' When the lookup closes, the focused row's strTitulo becomes the account description, and
        ' focus jumps to the document number.
        txtDescriCtaGastos.Text = CStr(slueCtaGastosView.GetFocusedRowCellValue("strTitulo"))
        txtNumDocGasto.Focus()
    End Sub

    Private Sub slueCtaGastos_Popup(sender As Object, e As System.EventArgs) Handles slueCtaGastos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueCtaDoc_Popup(sender As Object, e As System.EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub aceIncidencias_Click(sender As Object, e As System.EventArgs) Handles aceIncidencias.Click
        ' The incidence key is "CAJA" plus the box id, so id 7 gives "CAJA7".
        objAuxiliares.MostrarIncidenciasDoc("CAJA" & Me.txtIdCaja.Text, "CAJA", "Incidencias Caja " & Me.txtIdCaja.Text, "", False)
    End Sub

    Private Sub CtlVencimientosII1_DobleClickRecibos() Handles CtlVencimientosII1.DobleClickRecibos
        If CtlVencimientosII1.GridVtosViewT.RowCount = 0 Then Return

        ' Acts only when the last single click landed on the selection-image column, so
        ' double-clicking any other column does nothing.
        If sCol = "colimgSeleccion" Then
            lblInfo.Text = "     " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & "     Importe: " & objFunciones.Redondear(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), 2) & " €     " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strConcepto")
            strNumReciboOut = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")

            txtConcepto.Text = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strConcepto")

            ' The series is the first character of the receipt number, so "A123" selects series
            ' "A".
            slueSerie.EditValue = Strings.Left(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 1)
            slueSerie.Refresh()
            PanelCobroPago.Visible = True
            CtlVencimientosII1.GridTesoreria.Enabled = False
            strNumReciboOut = ""
            aceOpciones.Visible = False
        End If
    End Sub

    Private Sub CtlVencimientosII1_ClickRecibos(ByVal e As BandedGridColumn) Handles CtlVencimientosII1.ClickRecibos

        ' Saved for the double-click handler, which runs after this one.
        sCol = e.Name

    End Sub

    Private Sub SeleccionarRecibo()

        If CtlVencimientosII1.GridVtosViewT.RowCount = 0 Then Return

        ' Moves only one row forward; if that row also lacks a receipt number, the check below
        ' returns.
        If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") = "" Then
            CtlVencimientosII1.GridVtosViewT.MoveNext()
        End If

        Dim numSeleccionadosTMP As Integer

        ' Counts rows flagged bolSeleccionTMP and stops at the second one, so the panel opens only
        ' with zero or one flagged row.
        For Fila As Integer = 0 To CtlVencimientosII1.GridVtosViewT.RowCount - 1
            If CtlVencimientosII1.GridVtosViewT.GetRowCellValue(Fila, "bolSeleccionTMP") = True Then

                numSeleccionadosTMP += 1

                If numSeleccionadosTMP > 1 Then
                    objMsgBoxVoz.Show("Sólo se Permite Seleccionar 1 Vencimiento", False, False, False, "", "")
                    Return
                End If
            End If
        Next

        ' When empty, it just requires a receipt number on the focused row; otherwise it takes
        ' that row's number.
        If strNumReciboOut = "" Then
            If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") = "" Then Return
        Else
            strNumReciboOut = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")
        End If


        txtConcepto.Text = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strConcepto")
        slueSerie.EditValue = Strings.Left(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 1)
        slueSerie.Refresh()
        PanelCobroPago.Visible = True
        CtlVencimientosII1.GridTesoreria.Enabled = False
        strNumReciboOut = ""


    End Sub


    Private Sub frmGestionCajas_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' The form closes whenever it loses activation.
        Me.Close()
    End Sub


    Private Sub btnguardarArqueo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnguardarArqueo.Click

        ' Totals are computed before GrabarArqueo runs.
        TotalizarArqueo()
        GrabarArqueo()

    End Sub

    Private Sub cmdCancelGasto_Click(sender As Object, e As EventArgs) Handles cmdCancelGasto.Click
        ' Only the amount and concept are reset; the chosen account stays.
        txtImpGasto.EditValue = 0.0
        txtConcepGasto.Text = ""
    End Sub


End Class
