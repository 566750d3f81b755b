' Faltas de disponibilidad: las incidencias que los documentos dejan en Disponibilidad_Incid al
' pedir más unidades de las disponibles, entre dos fechas. Doble clic abre el documento.
Public Class frmFaltasDisponibilidad

    ''' <summary>
    ''' The default range runs from today to one month ahead.
    ''' </summary>
    Private Sub frmFaltasDisponibilidad_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtDeFecha.EditValue = Now.Date
        dtAFecha.EditValue = Now.Date.AddMonths(1)
        Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Lists incidents whose period overlaps the chosen range, and a missing start or end counts as
    ''' open. If either picker has no date, nothing is done.
    ''' </summary>
    Private Sub Filtrar()
        If Not IsDate(dtDeFecha.EditValue) OrElse Not IsDate(dtAFecha.EditValue) Then Exit Sub
        GridFaltas.DataSource = TablaPar("SELECT fInicio, fFin, strReferencia, strDescripcion, nIdAlmacen, nCanti, sDispo, strTipoDoc, strNumDoc, strUsuario, fecFecha " &
                                         "FROM Disponibilidad_Incid WHERE (fFin IS NULL OR fFin>=@p0) AND (fInicio IS NULL OR fInicio<=@p1) ORDER BY fInicio, strReferencia",
                                         CDate(dtDeFecha.EditValue), CDate(dtAFecha.EditValue))
        GridFaltasView.OptionsBehavior.Editable = False
    End Sub

    ''' <summary>
    ''' Negative handles, such as group or filter rows, are ignored. Otherwise the document is
    ''' opened by its type and number.
    ''' </summary>
    Private Sub GridFaltasView_DoubleClick(sender As Object, e As EventArgs) Handles GridFaltasView.DoubleClick
        If GridFaltasView.FocusedRowHandle < 0 Then Exit Sub
        AbrirDocumento(objFunciones.QuitarNulo(GridFaltasView.GetFocusedRowCellValue("strTipoDoc")), objFunciones.QuitarNulo(GridFaltasView.GetFocusedRowCellValue("strNumDoc")))
    End Sub
End Class
