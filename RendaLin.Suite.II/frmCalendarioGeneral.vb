' Calendario general del operario de la sesión (CalendarioGeneral): sus citas entre dos fechas, con
' alta y baja de citas.
Public Class frmCalendarioGeneral
    Private nOperario As Integer

    Public Property nCdOperario As Integer
        Get
            Return nOperario
        End Get
        Set(value As Integer)
            ' Every assignment reloads the grid at once; Cargar does nothing until the date range
            ' exists.
            nOperario = value
            Cargar()
        End Set
    End Property

    Private Sub frmCalendarioGeneral_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtDeFecha.EditValue = New Date(Now.Year, Now.Month, 1)
        ' Covers the current and next month: on 15 March the range is 1 March to 30 April.
        dtAFecha.EditValue = New Date(Now.Year, Now.Month, 1).AddMonths(2).AddDays(-1)
        ' New appointments start at the next whole hour and last one hour, so at 10:40 they run
        ' from 11:00 to 12:00.
        dtInicio.EditValue = Now.Date.AddHours(Now.Hour + 1)
        dtFin.EditValue = Now.Date.AddHours(Now.Hour + 2)
        Cargar()
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        Cargar()
    End Sub

    Private Sub Cargar()
        If nOperario = 0 OrElse Not IsDate(dtDeFecha.EditValue) OrElse Not IsDate(dtAFecha.EditValue) Then Exit Sub
        ' Picks appointments that overlap the range. @p2 is the day after the end date, so the
        ' whole last day counts. Open-ended appointments are kept if they start before that bound.
        GridCitas.DataSource = TablaPar("SELECT numId, fFechaIni, fFechaFin, strTitulo, strDescripcion, bTodoDiaCalendario, sTipoCita FROM CalendarioGeneral " &
                                        "WHERE numCdOperario=@p0 AND fFechaIni<@p2 AND (fFechaFin IS NULL OR fFechaFin>=@p1) ORDER BY fFechaIni",
                                        nOperario, CDate(dtDeFecha.EditValue).Date, CDate(dtAFecha.EditValue).Date.AddDays(1))
        GridCitasView.OptionsBehavior.Editable = False
    End Sub

    Private Sub btnAñadir_Click(sender As Object, e As EventArgs) Handles btnAñadir.Click
        If nOperario = 0 OrElse Not IsDate(dtInicio.EditValue) Then Exit Sub
        If Trim(txtTitulo.Text) = "" Then txtTitulo.Focus() : Exit Sub
        Dim dIni As Date = CDate(dtInicio.EditValue)
        ' With no end date, the appointment ends when it starts.
        Dim dFin As Date = If(IsDate(dtFin.EditValue), CDate(dtFin.EditValue), dIni)
        If dFin < dIni Then objMsgBoxVoz.Show("La Fecha Fin no puede ser Menor a la de Inicio") : Exit Sub
        ' The new id comes from Contador and is bound as @p6, the last argument. The type is
        ' always 'Cita'.
        EjecutarPar("INSERT INTO CalendarioGeneral (numId, fFechaIni, fFechaFin, numCdOperario, strTitulo, strDescripcion, bTodoDiaCalendario, sTipoCita) VALUES (@p6, @p0, @p1, @p2, @p3, @p4, @p5, 'Cita')",
                    dIni, dFin, nOperario, txtTitulo.Text, memDescripcion.Text, chkTodoDia.Checked, objFunciones.Contador("CalendarioGeneral", "A"))
        txtTitulo.Text = "" : memDescripcion.Text = ""
        Cargar()
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' A negative handle means no row or a group row is focused.
        If GridCitasView.FocusedRowHandle < 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Eliminar la Cita?", False, True, False, "", "") <> vbYes Then Exit Sub
        ' Filtering also by operator keeps the delete within the appointments this form loaded.
        EjecutarPar("DELETE FROM CalendarioGeneral WHERE numId=@p0 AND numCdOperario=@p1", GridCitasView.GetFocusedRowCellValue("numId"), nOperario)
        Cargar()
    End Sub
End Class
