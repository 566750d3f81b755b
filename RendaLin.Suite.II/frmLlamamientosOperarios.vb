' Llamamientos de operarios (Operarios_Llamamientos): se crean para los operarios marcados con la
' fecha del llamamiento y se consultan entre dos fechas; la aceptación firmada se adjunta en la
' ficha del operario.
Public Class frmLlamamientosOperarios
    ''' <summary>
    ''' Stays Nothing until cboTipo raises SelectedIndexChanged. It carries the bolSelected column
    ''' that btnCrear filters on.
    ''' </summary>
    Private dtOperarios As DataTable

    Private Sub frmLlamamientosOperarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboTipo.Properties.Items.AddRange({"Freelance", "Autónomos", "Activos"})
        ' Setting the index raises SelectedIndexChanged, which fills the operator list.
        cboTipo.SelectedIndex = 0
        dtLlamamiento.EditValue = Now.Date
        dtDeFecha.EditValue = New Date(Now.Year, Now.Month, 1)
        ' The query range defaults to the current month: the first day, then one month later minus
        ' a day, so a 30-day month gives the 1st to the 30th.
        dtAFecha.EditValue = New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1)
        Ver()
    End Sub

    Private Sub cboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedIndexChanged
        ' The index picks the flag column from a fixed list, and Math.Max turns -1 (no selection)
        ' into the first entry.
        Dim sCampo As String = {"bolFreelance", "bolAutonomo", "bolActivo"}(Math.Max(cboTipo.SelectedIndex, 0))
        dtOperarios = ConMarca(TablaPar("SELECT numCodigo, strNombre, strApellidos, strNif, strSS FROM Operarios WHERE " & sCampo & "=1 ORDER BY strNombre"), False)
        GridOperarios.DataSource = dtOperarios
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    Private Sub Ver()
        If Not IsDate(dtDeFecha.EditValue) OrElse Not IsDate(dtAFecha.EditValue) Then Exit Sub
        ' The upper date plus one day, compared with <, makes the whole last day count.
        GridLlamamientos.DataSource = TablaPar("SELECT numID, fLlamamiento, numCodigo, strNombre, strCif, strSS, fEnvio, strUsuario, bAceptado FROM Operarios_Llamamientos " &
                                               "WHERE fLlamamiento>=@p0 AND fLlamamiento<@p1 ORDER BY fLlamamiento, strNombre", CDate(dtDeFecha.EditValue).Date, CDate(dtAFecha.EditValue).Date.AddDays(1))
        GridLlamamientosView.OptionsBehavior.Editable = False
    End Sub

    Private Sub btnCrear_Click(sender As Object, e As EventArgs) Handles btnCrear.Click
        If dtOperarios Is Nothing OrElse Not IsDate(dtLlamamiento.EditValue) Then Exit Sub
        ' Commits a pending checkbox edit to the DataTable before Select reads it; otherwise the
        ' last box ticked could be missed.
        GridOperariosView.CloseEditor()
        GridOperariosView.UpdateCurrentRow()
        Dim aSel() As DataRow = dtOperarios.Select("bolSelected=True")
        If aSel.Length = 0 Then objMsgBoxVoz.Show("Marque los Operarios", False, False, False, "", "") : Exit Sub
        If objMsgBoxVoz.Show("¿Desea Crear " & aSel.Length & " Llamamientos del " & Format(dtLlamamiento.EditValue, "dd/MM/yyyy") & "?", False, True, False, "", "") <> vbYes Then Exit Sub
        For Each r As DataRow In aSel
            ' numID comes from ContadorPorMaximo for each row. Name and surname are stored joined
            ' and trimmed, fEnvio is the current time, and bAceptado starts at 0.
            EjecutarPar("INSERT INTO Operarios_Llamamientos (numID, numCodigo, strNombre, strCif, strSS, fLlamamiento, fEnvio, strUsuario, bAceptado) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0)",
                        objFunciones.ContadorPorMaximo("Operarios_Llamamientos", "numID"), r("numCodigo"), Trim(objFunciones.QuitarNulo(r("strNombre")) & " " & objFunciones.QuitarNulo(r("strApellidos"))),
                        r("strNif"), r("strSS"), CDate(dtLlamamiento.EditValue).Date, Now, objFunciones.Usuario)
            ' Unticks each created operator so a second click does not insert the same calls
            ' again.
            r("bolSelected") = False
        Next
        ' The new calls show only if their date lies within the range being viewed.
        Ver()
    End Sub
End Class
