Imports System.Data.SqlClient

' Elección entre las referencias cuyo alias empieza por sAlias: la elegida se escribe en el
' txtReferencia del documento que llama.
Public Class frmSelecAlias

    Public sAlias As String = ""
    Public txtReferencia As DevExpress.XtraEditors.TextEdit

    Private Sub frmSelecAlias_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dt As New DataTable
        Using cmd As New SqlCommand("SELECT AliasRef.sAliasRefe, AliasRef.sReferencia, Articulos.strDescripcion FROM AliasRef LEFT JOIN Articulos ON Articulos.strReferencia = AliasRef.sReferencia WHERE AliasRef.sAliasRefe LIKE @alias ORDER BY AliasRef.sAliasRefe", Conexion)
            cmd.Parameters.AddWithValue("@alias", sAlias & "%")
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        grdAlias.DataSource = dt
    End Sub

    Private Sub Elegir()
        Dim sRef As String = objFunciones.QuitarNulo(grdAliasView.GetFocusedRowCellValue("sReferencia"))
        If sRef = "" Then Exit Sub
        If txtReferencia IsNot Nothing Then txtReferencia.Text = sRef
        Close()
    End Sub

    Private Sub grdAliasView_DoubleClick(sender As Object, e As EventArgs) Handles grdAliasView.DoubleClick
        Elegir()
    End Sub

    Private Sub grdAliasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAliasView.KeyDown
        If e.KeyCode = Keys.Enter Then Elegir()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Elegir()
    End Sub

End Class
