' Cita del calendario general de un operario (fila de CalendarioGeneral): la abren la ficha del
' operario (alta) y la asignación de operarios (alta, o edición de la cita de txtId). Un operario
' administrador de la app puede pasar la cita a otro operario.
Public Class AppointmentGeneral
    ''' <summary>
    ''' Operator used when slueOperarios is empty: it is preselected on Shown and used as the
    ''' fallback when saving.
    ''' </summary>
    Public nCdOperario As Long
    Public bAdmin As Boolean

    Private Sub AppointmentGeneral_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        slueOperarios.Enabled = bAdmin
        ' Preselects nCdOperario only if the lookup has no value yet, so an operator already
        ' chosen for an edited appointment is kept.
        If objFunciones.QuitarNuloN(slueOperarios.EditValue) = 0 AndAlso nCdOperario <> 0 Then slueOperarios.EditValue = nCdOperario
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If Trim(txtTitulo.Text) = "" Then txtTitulo.Focus() : Exit Sub
        If Not IsDate(dtFecha.EditValue) Then dtFecha.Focus() : Exit Sub
        Dim dIni As Date = CDate(dtFecha.EditValue)
        ' With no end date, the end equals the start; with all-day checked, both drop their time,
        ' so 10:30 to 10:30 becomes midnight to midnight.
        Dim dFin As Date = If(IsDate(dtFechaFin.EditValue), CDate(dtFechaFin.EditValue), dIni)
        If chkTodoElDia.Checked Then dIni = dIni.Date : dFin = dFin.Date
        If dFin < dIni Then objMsgBoxVoz.Show("La Fecha Fin no puede ser Menor a la de Inicio") : Exit Sub
        Dim nOper As Long = CLng(objFunciones.QuitarNuloN(slueOperarios.EditValue))
        Dim nAsistencia As Long = CLng(objFunciones.QuitarNuloN(slueAsistencias.EditValue))
        ' The array order is the parameter order @p0 to @p7, and index 7 holds the id that both
        ' queries below rely on.
        Dim aValores() As Object = {dIni, dFin, If(nOper = 0, nCdOperario, nOper), txtTitulo.Text, txtDescripcion.Text, chkTodoElDia.Checked,
                                    nAsistencia, CLng(objFunciones.QuitarNuloN(txtId.EditValue))}
        If CLng(aValores(7)) > 0 Then
            EjecutarPar("UPDATE CalendarioGeneral SET fFechaIni=@p0, fFechaFin=@p1, numCdOperario=@p2, strTitulo=@p3, strDescripcion=@p4, bTodoDiaCalendario=@p5, numCdAsistencia=@p6 WHERE numId=@p7", aValores)
        Else
            ' An id of zero means a new row, so it is given the next counter value before the
            ' insert.
            aValores(7) = objFunciones.Contador("CalendarioGeneral", "A")
            EjecutarPar("INSERT INTO CalendarioGeneral (numId, fFechaIni, fFechaFin, numCdOperario, strTitulo, strDescripcion, bTodoDiaCalendario, numCdAsistencia, sTipoCita) VALUES (@p7, @p0, @p1, @p2, @p3, @p4, @p5, @p6, 'CITAS')", aValores)
        End If
        Close()
    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        ' An unsaved appointment has no row to delete.
        If objFunciones.QuitarNuloN(txtId.EditValue) <= 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Eliminar la Cita?", False, True, False, "", "") <> vbYes Then Exit Sub
        EjecutarPar("DELETE FROM CalendarioGeneral WHERE numId=@p0", CLng(objFunciones.QuitarNuloN(txtId.EditValue)))
        Close()
    End Sub
End Class
