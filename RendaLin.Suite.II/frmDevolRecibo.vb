' Devolución de un recibo remesado: vuelve a quedar pendiente de cobro en los vencimientos, marcado
' como devuelto, y se asienta el cargo al cliente contra la cuenta de la remesa.
Public Class frmDevolRecibo

    Private Sub frmDevolRecibo_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtFechaDevol.EditValue = Now.Date
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim nImporte As Double = objFunciones.QuitarNuloN(txtImporteVto.EditValue)
        If nImporte = 0 OrElse Not IsDate(dtFechaDevol.EditValue) OrElse lblRecibo.Text = "" Then Exit Sub
        EjecutarPar("UPDATE VtosClientes SET bolDevolucion=1, bolPendiente=1, bolCobrado=0, numPendienteVto=@p1 WHERE strNumRecibo=@p0", lblRecibo.Text, nImporte)
        If lblCtaContableCliente.Text <> "" AndAlso lblCtaContableRemesa.Text <> "" Then
            Dim nAsiento As Long = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
            ' Debe al cliente y haber a la cuenta de la remesa
            For Each aLinea As Object() In {New Object() {lblCtaContableCliente.Text, lblCtaContableRemesa.Text, nImporte, 0}, New Object() {lblCtaContableRemesa.Text, lblCtaContableCliente.Text, 0, nImporte}}
                EjecutarPar("INSERT INTO XDiario (ASIEN, FECHA, sDOCUMENTO, strNumRecibo, SUBCTA, CONTRA, TITULO, CONCEPTO, EURODEBE, EUROHABER, sCLAVE, TABLA, strNombre) " &
                            "VALUES (@p0, @p1, @p2, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, 'VtosClientes', @p5)", nAsiento, CDate(dtFechaDevol.EditValue).Date, lblRecibo.Text,
                            aLinea(0), aLinea(1), lblCliente.Text, Strings.Left("Devol. Recibo " & lblRecibo.Text, 40), aLinea(2), aLinea(3), Strings.Left(lblRecibo.Text, 1))
            Next
        End If
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DEVOLUCIÓN RECIBOS", lblRecibo.Text, "DEVOLUCIÓN" & vbNewLine & "Recibo Nº: " & lblRecibo.Text & "   Importe: " & nImporte & vbNewLine & lblInfoCli.Text)
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class
