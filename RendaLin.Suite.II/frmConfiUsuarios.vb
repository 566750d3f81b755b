' Configuración de usuarios (ConfiguracionUsuarios): todos los datos del usuario elegido, cada uno en
' su editor (casilla para los sí/no); Guardar los graba y, si es el usuario de la sesión, se recargan.
Public Class frmConfiUsuarios
    ''' <summary>
    ''' Holds the row of the user picked in slueUsuario. slueUsuario_EditValueChanged fills it, and
    ''' btnGuardar reads the user id and each column's type from it. It is Nothing until the first
    ''' selection, and it is an empty table when the id matches no row; Guardar exits in both cases.
    ''' </summary>
    Private dtUsuario As DataTable

    Private Sub frmConfiUsuarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The lookup lists all users sorted by name. Setting EditValue to the session user
        ' afterwards raises EditValueChanged, which builds the editors for that user.
        slueUsuario.Properties.DataSource = TablaPar("SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios ORDER BY strUsuario")
        slueUsuario.Properties.ValueMember = "numIdUsuario"
        slueUsuario.Properties.DisplayMember = "strUsuario"
        slueUsuario.EditValue = CInt(objFunciones.UsuarioNum)
    End Sub

    Private Sub slueUsuario_EditValueChanged(sender As Object, e As EventArgs) Handles slueUsuario.EditValueChanged
        ' The old editors are removed first because btnGuardar saves every control found in
        ' pnlCampos, so any left over would be written again.
        pnlCampos.Controls.Clear()
        dtUsuario = TablaPar("SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=@p0", objFunciones.QuitarNuloN(slueUsuario.EditValue))
        If dtUsuario.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dtUsuario.Rows(0)
        For Each col As DataColumn In dtUsuario.Columns
            ' The key column gets no editor, since it becomes @p0 in the UPDATE. Binary columns
            ' get no control either, so they are never part of the save.
            If col.ColumnName = "numIdUsuario" OrElse col.DataType Is GetType(Byte()) Then Continue For
            Dim ctl As Control
            If col.DataType Is GetType(Boolean) Then
                ' A null boolean is shown unchecked, so saving it writes False.
                ctl = New DevExpress.XtraEditors.CheckEdit With {.Text = col.ColumnName, .Checked = Not IsDBNull(r(col)) AndAlso CBool(r(col)), .Width = 260}
            Else
                Dim txt As New DevExpress.XtraEditors.TextEdit With {.EditValue = If(IsDBNull(r(col)), Nothing, r(col)), .Width = 150}
                If col.ColumnName.StartsWith("strClave") OrElse col.ColumnName.StartsWith("sContraseña") Then txt.Properties.PasswordChar = "*"c
                ' Each text editor is placed in a small panel beside its label. The panel's Tag
                ' holds the column name, and btnGuardar finds the TextEdit inside it.
                Dim pnl As New FlowLayoutPanel With {.AutoSize = True, .Margin = New Padding(0)}
                pnl.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = col.ColumnName, .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None, .Width = 106})
                pnl.Controls.Add(txt)
                ctl = pnl
                txt.Tag = col.ColumnName
            End If
            ctl.Tag = col.ColumnName
            pnlCampos.Controls.Add(ctl)
        Next
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If dtUsuario Is Nothing OrElse dtUsuario.Rows.Count = 0 Then Exit Sub
        ' The user id is added first so that it is @p0. Each field then takes the index Count - 1,
        ' so the first field is @p1, the second @p2, and so on.
        Dim lCampos As New List(Of String), lValores As New List(Of Object) From {dtUsuario.Rows(0)("numIdUsuario")}
        For Each ctl As Control In pnlCampos.Controls
            Dim sCampo As String = CStr(ctl.Tag)
            Dim v As Object
            If TypeOf ctl Is DevExpress.XtraEditors.CheckEdit Then
                v = CType(ctl, DevExpress.XtraEditors.CheckEdit).Checked
            Else
                Dim txt As DevExpress.XtraEditors.TextEdit = ctl.Controls.OfType(Of DevExpress.XtraEditors.TextEdit)().First()
                ' Empty text is saved as Nothing. Text in a non-string column is converted to that
                ' column's type, for example "5" to an integer. Text that cannot be converted
                ' makes ChangeType throw, and nothing is saved.
                v = If(objFunciones.QuitarNulo(txt.EditValue) = "", Nothing, txt.EditValue)
                If v IsNot Nothing AndAlso dtUsuario.Columns(sCampo).DataType IsNot GetType(String) Then v = Convert.ChangeType(v, dtUsuario.Columns(sCampo).DataType)
            End If
            lValores.Add(v)
            ' With the columns strUsuario and bActivo, this builds "[strUsuario]=@p1,
            ' [bActivo]=@p2".
            lCampos.Add("[" & sCampo & "]=@p" & lValores.Count - 1)
        Next
        EjecutarPar("UPDATE ConfiguracionUsuarios SET " & String.Join(", ", lCampos) & " WHERE numIdUsuario=@p0", lValores.ToArray())
        ' The session settings are reloaded only when the edited user is the one logged in.
        If objFunciones.QuitarNuloN(slueUsuario.EditValue) = objFunciones.UsuarioNum Then CargarUsuario()
        objMsgBoxVoz.Show("Configuración Guardada", False, False, False, "", "")
    End Sub
End Class
