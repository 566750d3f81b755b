' Contratos de los presupuestos (ContratosPresupuestos): plantillas de condiciones que se eligen,
' crean, guardan y eliminan; Aceptar deja las condiciones del elegido para quien abrió la ventana.
Public Class frmContratosPresupuestos
    ''' <summary>
    ''' Holds the id of the template being edited, where 0 means a new one not yet saved. It is set
    ''' on selection, reset by Nuevo and assigned on the first save.
    ''' </summary>
    Private nIdContrato As Integer

    Private Sub frmContratosPresupuestos_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargarContratos()
    End Sub

    ''' <summary>
    ''' This runs again after each save and delete, so the list shows the current names.
    ''' </summary>
    Private Sub CargarContratos()
        slueContrato.Properties.DataSource = TablaPar("SELECT numID, strNombre FROM ContratosPresupuestos ORDER BY strNombre")
        slueContrato.Properties.ValueMember = "numID"
        slueContrato.Properties.DisplayMember = "strNombre"
    End Sub

    Private Sub slueContrato_EditValueChanged(sender As Object, e As EventArgs) Handles slueContrato.EditValueChanged
        Dim dt As DataTable = TablaPar("SELECT * FROM ContratosPresupuestos WHERE numID=@p0", objFunciones.QuitarNuloN(slueContrato.EditValue))
        ' A null selection, such as the one made by Nuevo, finds no row. The handler then exits,
        ' leaving the fields and nIdContrato unchanged.
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        nIdContrato = CInt(r("numID"))
        txtNombre.Text = objFunciones.QuitarNulo(r("strNombre"))
        memGenerales.Text = objFunciones.QuitarNulo(r("memGenerales"))
        memEspeciales.Text = objFunciones.QuitarNulo(r("memEspeciales"))
        memAdicionales.Text = objFunciones.QuitarNulo(r("memAdicionales"))
        memExtraordiarias.Text = objFunciones.QuitarNulo(r("memExtraordiarias"))
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' The id is reset before EditValue is cleared, so nothing in the selection handler can
        ' leave an old id behind.
        nIdContrato = 0
        slueContrato.EditValue = Nothing
        For Each ctl As Control In {txtNombre, memGenerales, memEspeciales, memAdicionales, memExtraordiarias}
            ctl.Text = ""
        Next
        txtNombre.Focus()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' A blank name is rejected, and focus returns to the name box.
        If Trim(txtNombre.Text) = "" Then txtNombre.Focus() : Exit Sub
        ' A new template first gets an id from ContadorPorMaximo and an insert of that id only.
        ' The same UPDATE below then fills in the fields for both new and existing templates.
        If nIdContrato = 0 Then
            nIdContrato = CInt(objFunciones.ContadorPorMaximo("ContratosPresupuestos", "numID"))
            EjecutarPar("INSERT INTO ContratosPresupuestos (numID) VALUES (@p0)", nIdContrato)
        End If
        EjecutarPar("UPDATE ContratosPresupuestos SET strNombre=@p1, memGenerales=@p2, memEspeciales=@p3, memAdicionales=@p4, memExtraordiarias=@p5 WHERE numID=@p0",
                    nIdContrato, txtNombre.Text, memGenerales.Text, memEspeciales.Text, memAdicionales.Text, memExtraordiarias.Text)
        CargarContratos()
        ' Selecting the saved id raises EditValueChanged, which reloads the fields from the table.
        slueContrato.EditValue = nIdContrato
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If nIdContrato = 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Eliminar el Contrato " & txtNombre.Text & "?", False, True, False, "", "") <> vbYes Then Exit Sub
        EjecutarPar("DELETE FROM ContratosPresupuestos WHERE numID=@p0", nIdContrato)
        CargarContratos()
        ' Nuevo resets the id to 0 and clears the fields, so a later save inserts a new row.
        btnNuevo.PerformClick()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Aceptar only closes the form and writes nothing, so unsaved edits are not stored.
        Close()
    End Sub
End Class
