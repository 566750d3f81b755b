' Elegir entre las referencias cuyo alias empieza por sAlias; la elegida se escribe en txtReferencia
' (la caja de referencia de quien la abrió).
Public Class frmSelecAlias
    Public sAlias As String = ""
    Public txtReferencia As Control

    Private Sub frmSelecAlias_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridAlias.DataSource = TablaPar("SELECT a.sAliasRefe, a.sReferencia, r.strDescripcion FROM AliasRef a LEFT JOIN Articulos r ON r.strReferencia=a.sReferencia " &
                                        "WHERE a.sAliasRefe LIKE @p0 ORDER BY a.sAliasRefe", sAlias & "%")
        GridAliasView.OptionsBehavior.Editable = False
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click, GridAliasView.DoubleClick
        If GridAliasView.FocusedRowHandle < 0 Then Exit Sub
        If txtReferencia IsNot Nothing Then txtReferencia.Text = objFunciones.QuitarNulo(GridAliasView.GetFocusedRowCellValue("sReferencia"))
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class
