' Alertas de alquiler (NotasAlquier): notas con fecha que el análisis de avisos de alquiler recoge
' en su día; se añaden y se eliminan aquí.
Public Class frmNotasAlquier

    ''' <summary>
    ''' Shows the dated rental alerts newest first in a read-only grid, adds an alert with the
    ''' chosen date, text and current user, and deletes the focused alert after confirmation,
    ''' reloading the grid after each change.
    ''' </summary>
    Private Sub frmNotasAlquier_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtFecha.EditValue = Now.Date
        Cargar()
    End Sub

    Private Sub Cargar()
        GridNotas.DataSource = TablaPar("SELECT numId, fecfecha, memNotas, strUsuario FROM NotasAlquier ORDER BY fecfecha DESC")
        GridNotasView.OptionsBehavior.Editable = False
    End Sub

    Private Sub btnAñadir_Click(sender As Object, e As EventArgs) Handles btnAñadir.Click
        If Not IsDate(dtFecha.EditValue) Then dtFecha.Focus() : Exit Sub
        If Trim(memNota.Text) = "" Then memNota.Focus() : Exit Sub
        ' The new numId comes from ContadorPorMaximo, and only the date part of the editor value
        ' is stored.
        EjecutarPar("INSERT INTO NotasAlquier (numId, fecfecha, memNotas, strUsuario) VALUES (@p0, @p1, @p2, @p3)",
                    objFunciones.ContadorPorMaximo("NotasAlquier", "numId"), CDate(dtFecha.EditValue).Date, memNota.Text, objFunciones.Usuario)
        ' Only the text is cleared, so further alerts can be added for the same date.
        memNota.Text = ""
        Cargar()
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' A negative handle means no data row is focused, so there is nothing to delete.
        If GridNotasView.FocusedRowHandle < 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Eliminar la Alerta?", False, True, False, "", "") <> vbYes Then Exit Sub
        EjecutarPar("DELETE FROM NotasAlquier WHERE numId=@p0", GridNotasView.GetFocusedRowCellValue("numId"))
        Cargar()
    End Sub
End Class
