' Form logic for a customer quote, driven by its number in txtNumeroDoc. Quote lines still marked
' as lacking availability are written to the availability records, once per day of each line's
' date range. A base-amount discount action first clears existing line and commercial discounts,
' after confirmation, then opens a dialog that splits the taxable base into discountable and
' non-discountable parts. Grid drag-drop and the cancel action keep line numbering in step with
' the on-screen order, and the details and totals are reloaded after each change.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports Google.Apis.Drive.v3.Data

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lines with reference '.' are excluded from the check, and only lines whose sDispo is 'NO'
    ''' are processed.
    ''' </summary>
    Private Sub ComprobarFaltas()
        Dim dtConPed As DataTable, dr As DataRow, dtDispo As DataRow
        Dim sSql As String
        Dim d1 As Date, d2 As Date, i As Date
        Dim i1 As Long, i2 As Long, tick As Long

        AbrirFrmEspere()
        sSql = "SELECT strReferencia, nIdConPreCliente, numCdAlmacen, numCantidad, numServidas," &
                " fecFechaInicio, fecFechaFin" &
                " FROM ConPreClientes" &
                " WHERE strReferencia<>'.' AND strNumPresupuesto='" & txtNumeroDoc.Text.Replace("'", "''") & "' AND sDispo ='" & "NO" & "' "
        dtConPed = objFunciones.LlenarDataTable(sSql)

        If dtConPed.Rows.Count > 0 Then
            dr = dtConPed.Rows(0)

            For Each dr In dtConPed.Rows
                ' Formatting to a day-only string and reading it back as a Date drops any time of
                ' day, so the tick loop below starts and ends on midnights.
                d1 = Format(dr("fecFechaInicio"), "dd/MM/yyyy")
                d2 = Format(dr("fecFechaFin"), "dd/MM/yyyy")

                i1 = d1.Ticks
                i2 = d1.AddDays(1).Ticks
                ' tick is the length of one day in ticks, so the loop runs once per calendar day,
                ' both ends included; a range from the 1st to the 3rd gives three passes.
                tick = i2 - i1

                For nTick As Long = d1.Ticks To d2.Ticks Step tick
                    i = New Date(nTick)
                    ' The quantity passed is what is still pending on the line, ordered minus
                    ' served.
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", txtNumeroDoc.Text, dr("strReferencia"), dr("nIdConPreCliente"), dr("numCdAlmacen"), d1, d2, dr("numCantidad") - dr("numServidas"), "MODIFICAR",
                                              lstProcesos)
                Next
            Next

            ' The grid is reloaded only when at least one line was processed; the wait form is
            ' closed in both cases.
            MostrarDetalles()
        End If
        CerrarFrmEspere()
    End Sub

    Private Sub cmdBaseImpDto_Click(sender As Object, e As EventArgs) Handles cmdBaseImpDto.Click
        Dim dtDtoImpo As DataTable, dtConPed As DataTable
        Dim res As MsgBoxResult, dr As DataRow
        Dim sSql As String

        sSql = "SELECT numDto FROM ConPreClientes WHERE numDto>0 AND strNumPresupuesto='" & txtNumeroDoc.Text.Replace("'", "''") & "'"
        dtDtoImpo = objFunciones.LlenarDataTable(sSql)

        If dtDtoImpo.Rows.Count > 0 Then
            res = objMsgBoxVoz.Show("Se han Detectado " & dtDtoImpo.Rows.Count & " Lineas con Descuento" &
                            vbCrLf & "Si Continua se Eliminará el Descuento" &
                            vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
            ' Answering No leaves the whole handler, so the base-discount dialog is not opened
            ' either.
            If res = MsgBoxResult.No Then Exit Sub

            ' Only lines with a non-zero price lose their discount.
            sSql = "UPDATE ConPreClientes SET numDto =0 " &
                " WHERE strNumPresupuesto = '" & txtNumeroDoc.Text.Replace("'", "''") & "' AND numPrecio<>0"
            objFunciones.ExecuteSql(sSql)

            sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene" &
                " FROM ConPreClientes" &
                " WHERE strNumPresupuesto='" & txtNumeroDoc.Text.Replace("'", "''") & "'"
            ' Prices are recalculated from the same rows so that line amounts reflect the removed
            ' discounts before the totals are shown.
            RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", txtNumeroDoc.Text, "ConPreClientes", Me.chkAlquiler.Checked,
                              "numPrecio", chkGastosGenerales.Checked)

            MostrarDetalles()
            MostrarTotales()
        End If

        ' A commercial discount given either as an amount or as a percentage triggers the same
        ' confirmation.
        If (txtImpDtoComercial.EditValue > 0 Or txtPorDtoComerial.EditValue > 0) Then
            res = objMsgBoxVoz.Show("Se ha Detectado un Descuento Comercial" &
                            vbCrLf & "Si Continua se Eliminará el Descuento" &
                            vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
            If res = MsgBoxResult.No Then Exit Sub

            sSql = "UPDATE ConPreClientes SET numDto =0 " &
                " WHERE strNumPresupuesto = '" & txtNumeroDoc.Text.Replace("'", "''") & "' AND numPrecio<>0"
            objFunciones.ExecuteSql(sSql)
            ' The commercial discount itself is removed from the header and the screen, so the totals
            ' below and the dialog's base no longer take it off.
            objFunciones.ExecuteSql("UPDATE PreClientes SET numPorDtoPP=0, numDescuentoPP=0 WHERE strNumPresupuesto=@p0", txtNumeroDoc.Text)
            txtPorDtoComerial.EditValue = 0 : txtImpDtoComercial.EditValue = 0

            MostrarDetalles()
            MostrarTotales()
        End If

        Dim frm As New frmCalculoDtoBaseImp

        frm.sTipoDoc = "Presupuesto Cliente"
        frm.sNumDoc = txtNumeroDoc.Text
        frm.bAlquiler = chkAlquiler.Checked
        frm.bGastosGenerales = chkGastosGenerales.Checked

        ' The sum covers only lines whose article is not flagged bolSinDto, so it is the part of
        ' the base that can take a discount.
        sSql = "SELECT SUM(ConPreClientes.numImporte) AS bi" &
              " FROM ConPreClientes INNER JOIN" &
              " Articulos ON ConPreClientes.strReferencia = Articulos.strReferencia" &
              " WHERE        ConPreClientes.strNumPresupuesto = '" & txtNumeroDoc.Text.Replace("'", "''") & "' AND Articulos.bolSinDto = 0"
        dtConPed = objFunciones.LlenarDataTable(sSql)
        If dtConPed.Rows.Count > 0 Then
            dr = dtConPed.Rows(0)
            ' SUM gives NULL when no line qualifies, which is treated as 0.
            Dim nBi As Object = If(IsDBNull(dr("bi")), 0, dr("bi"))
            frm.nArtiConDto = nBi
            ' The non-discountable part is the rest of the on-screen base: with a base of 1000 and
            ' 700 discountable, this is 300.
            frm.nArtiSinDto = txtBaseImponible.EditValue - nBi
            frm.txtBI.EditValue = nBi
            frm.nBaseImpoReal = txtBaseImponible.EditValue
        End If
        ' Shown modally, so details and totals are refreshed only after the dialog closes.
        frm.ShowDialog()

        MostrarDetalles()
        MostrarTotales()

    End Sub

    Private Sub DDGridDetallesView_EndDragDrop(sender As Object, e As EndDragDropEventArgs) Handles DDGridDetallesView.EndDragDrop
        ' Line numbers are rewritten after every drop so that they follow the new row order.
        RenumerarLineas(True)
    End Sub

    Private Sub DDGridDetallesView_BeginDragDrop(sender As Object, e As BeginDragDropEventArgs) Handles DDGridDetallesView.BeginDragDrop
        ' Sorting is cleared first so that rows are dragged in their stored order rather than a
        ' sorted view.
        gridDetallesView.ClearSorting()
    End Sub

    Private Sub chkLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkLote.CheckedChanged
        If chkLote.Checked Then
            ' The checkbox is visible only while it is checked, so unchecking it hides it.
            chkLote.Visible = True
        Else
            chkLote.Visible = False
        End If
    End Sub


    Private Sub cmdCancelOrganizarLin_Click(sender As Object, e As EventArgs) Handles cmdCancelOrganizarLin.Click
        ' Restores the grid and toolbar state used outside line-organising mode and clears the
        ' mode flag before renumbering.
        gridDetalles.AllowDrop = True
        CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        bMoverLineasActivado = False

        RenumerarLineas(False)

        MostrarDetalles()

        tnpAñadir.Visible = True
        lblInfoOrganizarLineas.Visible = True
        ' The line-number column is hidden again once organising ends.
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False
    End Sub


    ''' <summary>
    ''' Per-article values grouped in one value type: stock, pack and weight data, minimum purchase
    ''' and sale quantities with their on/off flags, the actual price and discount, and flags for
    ''' coefficient, availability and discount handling.
    ''' </summary>
    Private Structure struControlArt
        Dim nStock As Single
        Dim nBultosPalets As Single
        Dim nMinimoCompra As Single
        Dim bMinCompra As Boolean
        Dim nMinimoVenta As Single
        Dim bMinVenta As Boolean
        Dim numUniCaja As Single
        Dim numPeso As Single
        Dim nPrecioReal As Single
        Dim nDtoReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
        Dim bNoControlDispo As Boolean
        Dim bSinDto As Boolean
    End Structure

End Class
