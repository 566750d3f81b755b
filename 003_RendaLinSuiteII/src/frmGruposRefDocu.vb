Imports System.Data.SqlClient

' Asigna grupo y subgrupo de referencia a las líneas de un documento: a la línea nIdLinea o, con
' nIdLinea = 0, a todas las del documento sNumDoc. Después refresca el detalle de frmQueLLama.
Public Class frmGruposRefDocu

    Public frmQueLLama As Form
    Public sTabla As String = ""
    Public sNomCampo As String = ""
    Public sNumDoc As String = ""
    Public sIdLinea As String = ""
    Public nIdLinea As Long
    Public nRow As Integer

    Public Sub CargaGrupos()
        grdGrupos.DataSource = objFunciones.LlenarDataTable("SELECT strCdGrupoRef, strDescripcion FROM GrupoRef ORDER BY strCdGrupoRef")
        grdSubGrupos.DataSource = objFunciones.LlenarDataTable("SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef ORDER BY strCdSubGrupoRef")
        lblInfo.Text = If(nIdLinea = 0, "Todas las líneas del documento " & sNumDoc, "Línea seleccionada del documento " & sNumDoc)
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim sSql As String = "UPDATE " & sTabla & " SET strGrupoRef=@grupo, strSubGrupoRef=@subgrupo WHERE " & sNomCampo & "=@doc"
        If nIdLinea <> 0 Then sSql &= " AND " & sIdLinea & "=@linea"
        Using cmd As New SqlCommand(sSql, Conexion)
            cmd.Parameters.AddWithValue("@grupo", objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("strCdGrupoRef")))
            cmd.Parameters.AddWithValue("@subgrupo", objFunciones.QuitarNulo(grdSubGruposView.GetFocusedRowCellValue("strCdSubGrupoRef")))
            cmd.Parameters.AddWithValue("@doc", sNumDoc)
            cmd.Parameters.AddWithValue("@linea", nIdLinea)
            cmd.ExecuteNonQuery()
        End Using
        If frmQueLLama IsNot Nothing Then
            CObj(frmQueLLama).MostrarDetalles()
            CObj(frmQueLLama).GridDetallesView.FocusedRowHandle = nRow
        End If
        Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Close()
    End Sub

End Class
