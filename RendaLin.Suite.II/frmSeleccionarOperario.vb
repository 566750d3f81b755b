' Elegir un operario: deja su código en nCdOper (0 si se cancela) y su nombre en sNomOper.
Public Class frmSeleccionarOperario
    ''' <summary>
    ''' nCdOper stays 0 unless a row is accepted, and Cancel sets it back to 0.
    ''' </summary>
    Public nCdOper As Integer
    Public sNomOper As String = ""

    Private Sub frmSeleccionarOperario_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboTipo.Properties.Items.AddRange({"Activos", "Freelance", "Autónomos", "Todos"})
        cboTipo.SelectedIndex = 0
    End Sub

    Private Sub cboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedIndexChanged
        Dim sFiltro As String = {" WHERE bolActivo=1", " WHERE bolFreelance=1", " WHERE bolAutonomo=1", ""}(Math.Max(cboTipo.SelectedIndex, 0))
        GridOperarios.DataSource = TablaPar("SELECT numCodigo, strNombre, strApellidos, strCategoria, strMovil FROM Operarios" & sFiltro & " ORDER BY strNombre, strApellidos")
        GridOperariosView.OptionsBehavior.Editable = False
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click, GridOperariosView.DoubleClick
        ' With no focused row nothing is chosen and the form stays open.
        If GridOperariosView.FocusedRowHandle < 0 Then Exit Sub
        nCdOper = CInt(objFunciones.QuitarNuloN(GridOperariosView.GetFocusedRowCellValue("numCodigo")))
        ' Trim removes the joining space when a surname or name is empty.
        sNomOper = Trim(objFunciones.QuitarNulo(GridOperariosView.GetFocusedRowCellValue("strNombre")) & " " & objFunciones.QuitarNulo(GridOperariosView.GetFocusedRowCellValue("strApellidos")))
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Resetting the code tells the caller the selection was cancelled.
        nCdOper = 0
        Close()
    End Sub
End Class
