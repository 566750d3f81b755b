' Mailing: un mismo correo (asunto, mensaje y un adjunto) a los clientes, proveedores u operarios
' marcados que tienen email, con la cuenta del usuario.
Public Class frmMailingNew
    ''' <summary>
    ''' Holds the recipients of the current category and is replaced on every category change; the
    ''' marking and sending code reads its bolSelected column.
    ''' </summary>
    Private dtDestinos As DataTable
    Private sAdjunto As String = ""

    Private Sub frmMailingNew_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboDestinatarios.Properties.Items.AddRange({"Clientes", "Proveedores", "Operarios"})
        ' Setting the index here raises SelectedIndexChanged, which loads the first list.
        cboDestinatarios.SelectedIndex = 0
    End Sub

    Private Sub cboDestinatarios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDestinatarios.SelectedIndexChanged
        ' Math.Max turns index -1 into 0. The Operarios query already ends in AND, so only the
        ' email condition is appended to it, while the others get WHERE first, e.g. "FROM Clientes
        ' WHERE strEmail<>'' ORDER BY strNombre".
        Dim sSql As String = {"SELECT numCdCliente AS numCodigo, strNombre, strEmail FROM Clientes",
                              "SELECT numCdProveedor AS numCodigo, strNombre, strEmail FROM Proveedores",
                              "SELECT numCodigo, strNombre + ' ' + strApellidos AS strNombre, strEmail FROM Operarios WHERE bolActivo=1 AND"}(Math.Max(cboDestinatarios.SelectedIndex, 0))
        dtDestinos = ConMarca(TablaPar(sSql & If(sSql.EndsWith("AND"), "", " WHERE") & " strEmail<>'' ORDER BY strNombre"), False)
        GridDestinatarios.DataSource = dtDestinos
    End Sub

    Private Sub btnMarcarTodos_Click(sender As Object, e As EventArgs) Handles btnMarcarTodos.Click
        If dtDestinos Is Nothing Then Exit Sub
        ' If any row is unmarked, every row is marked; if all are marked, all are cleared. For
        ' example, 3 of 5 marked gives 3 < 5, so all get marked.
        Dim bMarcar As Boolean = dtDestinos.Select("bolSelected=True").Length < dtDestinos.Rows.Count
        For Each r As DataRow In dtDestinos.Rows : r("bolSelected") = bMarcar : Next
    End Sub

    Private Sub btnAdjuntar_Click(sender As Object, e As EventArgs) Handles btnAdjuntar.Click
        Using dlg As New OpenFileDialog
            ' Cancelling drops any earlier attachment, and the label is cleared with it.
            If dlg.ShowDialog() = DialogResult.OK Then sAdjunto = dlg.FileName Else sAdjunto = ""
        End Using
        lblAdjunto.Text = IO.Path.GetFileName(sAdjunto)
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        If dtDestinos Is Nothing Then Exit Sub
        ' These commit a checkbox still in edit, so the Select below sees it.
        GridDestinatariosView.CloseEditor()
        GridDestinatariosView.UpdateCurrentRow()
        Dim aSel() As DataRow = dtDestinos.Select("bolSelected=True")
        If aSel.Length = 0 Then objMsgBoxVoz.Show("Marque los Destinatarios", False, False, False, "", "") : Exit Sub
        If Trim(txtAsunto.Text) = "" Then txtAsunto.Focus() : Exit Sub
        If objMsgBoxVoz.Show("¿Desea Enviar el Correo a " & aSel.Length & " Destinatarios?", False, True, False, "", "") <> vbYes Then Exit Sub
        lstProcesos.Items.Clear()
        For Each r As DataRow In aSel
            ' A failed send is only logged, and the loop goes on to the next recipient.
            Dim bOk As Boolean = objEnviarEmails.EnvioEmails(objFunciones.QuitarNulo(r("strEmail")), txtAsunto.Text, memCuerpo.Text, Nothing, If(sAdjunto = "", Nothing, sAdjunto), False, False)
            lstProcesos.Items.Add(If(bOk, "Enviado: ", "NO Enviado: ") & objFunciones.QuitarNulo(r("strNombre")) & " <" & objFunciones.QuitarNulo(r("strEmail")) & ">")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            ' Lets the list repaint between sends.
            Application.DoEvents()
        Next
    End Sub
End Class
