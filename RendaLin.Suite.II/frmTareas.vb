' Tareas entre usuarios (TareasUsuarios): las pendientes que me han enviado, que marco como
' realizadas, o las que yo envié; y el envío de una tarea nueva a otro usuario.
Public Class frmTareas

    ''' <summary>
    ''' Fills the recipient lookup with every configured user, keyed by numIdUsuario and showing the
    ''' name. Priority starts at index 1, "Normal", before the first load of the list.
    ''' </summary>
    Private Sub frmTareas_Load(sender As Object, e As EventArgs) Handles Me.Load
        slueUsuario.Properties.DataSource = TablaPar("SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios ORDER BY strUsuario")
        slueUsuario.Properties.ValueMember = "numIdUsuario"
        slueUsuario.Properties.DisplayMember = "strUsuario"
        cboPrioridad.Properties.Items.AddRange({"Alta", "Normal", "Baja"})
        cboPrioridad.SelectedIndex = 1
        Cargar()
    End Sub

    Private Sub Cargar()
        GridTareas.DataSource = TablaPar("SELECT numID, fecFecha, strNombreUsuEnvia, strNombreUsuRecibe, strPrioridad, strTarea, bolRealizada FROM TareasUsuarios WHERE " &
                                         If(chkEnviadas.Checked, "nIdUsuarioEnvia=@p0", "nIdUsuarioRecibe=@p0 AND bolRealizada=0") & " ORDER BY fecFecha DESC", objFunciones.UsuarioNum)
        GridTareasView.OptionsBehavior.Editable = False
        btnRealizada.Enabled = Not chkEnviadas.Checked
    End Sub

    Private Sub chkEnviadas_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviadas.CheckedChanged
        Cargar()
    End Sub

    Private Sub btnRealizada_Click(sender As Object, e As EventArgs) Handles btnRealizada.Click
        ' A negative handle means no data row is focused, for example when the grid is empty.
        If GridTareasView.FocusedRowHandle < 0 Then Exit Sub
        EjecutarPar("UPDATE TareasUsuarios SET bolRealizada=1 WHERE numID=@p0", GridTareasView.GetFocusedRowCellValue("numID"))
        Cargar()
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        ' A recipient that reads as 0 counts as none chosen, so the lookup opens instead of
        ' sending.
        If objFunciones.QuitarNuloN(slueUsuario.EditValue) = 0 Then slueUsuario.ShowPopup() : Exit Sub
        If Trim(memTarea.Text) = "" Then memTarea.Focus() : Exit Sub
        ' numID comes from ContadorPorMaximo on the table. The sender's id and name come from
        ' objFunciones, and the recipient's from the lookup's value and displayed text.
        ' bolRealizada starts at 0, so the task appears in the recipient's pending list.
        EjecutarPar("INSERT INTO TareasUsuarios (numID, fecFecha, strTarea, nIdUsuarioEnvia, strNombreUsuEnvia, nIdUsuarioRecibe, strNombreUsuRecibe, strPrioridad, bolRealizada) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0)", objFunciones.ContadorPorMaximo("TareasUsuarios", "numID"), Now, memTarea.Text,
                    objFunciones.UsuarioNum, objFunciones.Usuario, slueUsuario.EditValue, slueUsuario.Text, cboPrioridad.Text)
        memTarea.Text = ""
        Cargar()
    End Sub
End Class
