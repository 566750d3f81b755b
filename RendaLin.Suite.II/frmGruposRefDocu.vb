' Grupo y subgrupo de referencias de una línea de un documento (nIdLinea) o de todas sus líneas
' (nIdLinea 0); al aceptar, la ventana que la abrió vuelve a mostrar sus líneas.
Public Class frmGruposRefDocu
    Public nRow As Integer
    Public nIdLinea As Long
    Public sIdLinea, sTabla, sNumDoc, sNomCampo As String
    ''' <summary>
    ''' Called late-bound: after Accept, the object's MostrarDetalles method is invoked by name, so
    ''' any caller placed here needs that method.
    ''' </summary>
    Public frmQueLLama As Object

    ''' <summary>
    ''' The caller must set the public fields before calling this. For a single line, it preloads
    ''' that line's current group and subgroup from sTabla, keyed by the column named in sIdLinea.
    ''' </summary>
    Public Sub CargaGrupos()
        slueGrupo.Properties.DataSource = TablaPar("SELECT strCdGrupoRef, strDescripcion FROM GrupoRef ORDER BY strCdGrupoRef")
        slueGrupo.Properties.ValueMember = "strCdGrupoRef"
        slueGrupo.Properties.DisplayMember = "strDescripcion"
        slueSubGrupo.Properties.DataSource = TablaPar("SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef ORDER BY strCdSubGrupoRef")
        slueSubGrupo.Properties.ValueMember = "strCdSubGrupoRef"
        slueSubGrupo.Properties.DisplayMember = "strDescripcion"
        lblInfo.Text = If(nIdLinea = 0, "Todas las líneas del documento " & sNumDoc, "Línea del documento " & sNumDoc)
        If nIdLinea = 0 Then Exit Sub
        Dim dt As DataTable = TablaPar("SELECT strGrupoRef, strSubGrupoRef FROM " & sTabla & " WHERE " & sIdLinea & "=@p0", nIdLinea)
        ' When no row matches, both editors are left empty.
        If dt.Rows.Count = 0 Then Exit Sub
        slueGrupo.EditValue = ValorEditor(dt.Rows(0)("strGrupoRef"))
        slueSubGrupo.EditValue = ValorEditor(dt.Rows(0)("strSubGrupoRef"))
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' With nIdLinea 0, the update matches sNomCampo against sNumDoc, so every line of the
        ' document gets the same group and subgroup. Otherwise only the row whose sIdLinea equals
        ' nIdLinea changes.
        EjecutarPar("UPDATE " & sTabla & " SET strGrupoRef=@p0, strSubGrupoRef=@p1 WHERE " & If(nIdLinea = 0, sNomCampo, sIdLinea) & "=@p2",
                    objFunciones.QuitarNulo(slueGrupo.EditValue), objFunciones.QuitarNulo(slueSubGrupo.EditValue), If(nIdLinea = 0, CObj(sNumDoc), nIdLinea))
        If frmQueLLama IsNot Nothing Then frmQueLLama.MostrarDetalles()
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class
