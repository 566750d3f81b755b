' Utilidades de la base de datos: ejecuta la sentencia SQL escrita y muestra las filas que devuelve.
Public Class frmUtilBD

    Private Sub btnEjecutar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEjecutar.Click
        Dim sSql As String = memSql.Text.Trim
        If sSql = "" Then Exit Sub
        If sSql.StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
            grdResultado.DataSource = objFun.LlenarDataTable(sSql)
            grdResultadoView.PopulateColumns()
        ElseIf objFun.ExecuteSql(sSql) Then
            objMsg.Show("Sentencia ejecutada")
        End If
    End Sub

End Class
