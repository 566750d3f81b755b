' Manages the attachments of an operator's medical reviews in a grid, along with a few other form
' actions. AdjuntarArchivoRevisoin lets the user pick a file, and GuardarArchivoRev stores its
' bytes in Operarios_Revisiones. A second update then sets bArchivo and strExt, and RevMedica
' reloads the grid so the row style and the unbound icon column show the new flag. Double-clicking
' a row writes the stored bytes to a temporary file and opens a viewer chosen by extension. The
' same file also pre-fills a new-appointment dialog, fills the bank info text and checks an
' administrator key before hiding its panel.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "REVISIONES"
    ''' <summary>
    ''' Needs a focused review row. sFilter is an OpenFileDialog filter string, and FilterIndex 2
    ''' preselects its second pair (the index starts at 1), so the filter should hold at least two
    ''' pairs. The bytes are saved before the flag and extension are set, and the grid is reloaded
    ''' last so it reflects both.
    ''' </summary>
    Private Sub AdjuntarArchivoRevisoin(ByVal sFilter As String)
        Dim dlg As OpenFileDialog

        ' A numID of zero here stops the attach, because there is no review row to update.
        If objFunciones.QuitarNuloN(grdRevMedicaView.GetFocusedRowCellValue("numID")) = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Registro para Adjuntar el Archivo")
            Exit Sub
        End If

        dlg = New OpenFileDialog
        dlg.InitialDirectory = "c:\"
        dlg.Filter = sFilter
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = True
        If dlg.ShowDialog() = DialogResult.OK Then
            GuardarArchivoRev(grdRevMedicaView.GetFocusedRowCellValue("numID"), dlg.FileName)
            ' The extension is stored with its leading dot, so "Informe.PDF" gives ".PDF". Any
            ' quotes in it are doubled so the SQL literal stays closed.
            objFunciones.ExecuteSql("UPDATE Operarios_Revisiones SET bArchivo=1, strExt='" & Replace(System.IO.Path.GetExtension(dlg.FileName), "'", "''") & "' WHERE numID=" & grdRevMedicaView.GetFocusedRowCellValue("numID"))
            RevMedica()
        End If
    End Sub

    ''' <summary>
    ''' Runs for every cell. Cells of rows whose bArchivo is true are drawn white on lime green, so
    ''' reviews that have a file stand out.
    ''' </summary>
    Private Sub grdRevMedicaView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdRevMedicaView.RowCellStyle
        If objFunciones.QuitarNulo(grdRevMedicaView.GetRowCellValue(e.RowHandle, "bArchivo")) = True Then
            e.Appearance.BackColor = Color.LimeGreen
            e.Appearance.ForeColor = Color.White
        End If
    End Sub
    Private Sub GuardarArchivoRev(ByVal nIdLinea As Long, ByVal sRutaArchivo As String)
        Dim image As New SqlParameter("@imgFichero", SqlDbType.Image)

        image.Value = objFunciones.ArchivoABytes(sRutaArchivo)

        Using cnn As New SqlConnection(sConexionString)
            Using cmd As New SqlCommand("UPDATE Operarios_Revisiones SET memArchivo = @imgFichero WHERE numID = @nCtoID", cnn)
                With cmd
                    .CommandType = CommandType.Text
                    .Parameters.Add("@imgFichero", SqlDbType.Binary).Value = image.Value
                    .Parameters.Add("@nCtoID", SqlDbType.NVarChar).Value = nIdLinea
                    cnn.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Does nothing unless the focused row has bArchivo set. It reads memArchivo for that numID and
    ''' writes it to C:\Temp\Revision plus the stored extension. It then picks a viewer from that
    ''' extension and passes it the bytes, the main form and the row id.
    ''' </summary>
    Private Sub grdRevMedicaView_DoubleClick(sender As Object, e As EventArgs) Handles grdRevMedicaView.DoubleClick
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim img As Byte()
        Dim nIdLinea As Long

        If grdRevMedicaView.GetFocusedDataRow()("bArchivo") = False Then Exit Sub

        sSql = "SELECT memArchivo FROM Operarios_Revisiones WHERE numID=" & grdRevMedicaView.GetFocusedDataRow()("numID")
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows.Item(0)
            img = dr("memArchivo")
        End If

        nIdLinea = grdRevMedicaView.GetFocusedDataRow()("numID")


        objFunciones.BytesAArchivo(img, "C:\Temp\Revision" & grdRevMedicaView.GetFocusedDataRow()("strExt"))


        ' The dot is removed and the text upper-cased before matching, so ".xlsx" becomes "XLSX"
        ' and goes to ArchivoHojaCalculo. For an extension not listed, the file is still written
        ' to disk but no viewer is opened.
        Select Case UCase(Replace(grdRevMedicaView.GetFocusedDataRow()("strExt"), ".", ""))
            Case "PDF"
                objSuite.ArchivoVisorPDF("C:\Temp\Revision.pdf", img, frmPrincipal, nIdLinea)
            Case "XLS", "XLSX", "CSV"
                objSuite.ArchivoHojaCalculo("C:\Temp\Revision.pdf", img, frmPrincipal, nIdLinea)
            Case "TXT", "DOC", "DOCX", "RTF"
                objSuite.ArchivoProcesadorTexto("C:\Temp\Revision.pdf", img, frmPrincipal, nIdLinea)
            Case "GIF", "JPG", "JPEG", "WMF", "BMP", "PNG", "CAM"
                objSuite.ArchivoDiseñoImagen("C:\Temp\Revision.pdf", img, frmPrincipal, nIdLinea)
            Case "MSG", "EML"
                objSuite.ArchivoVisorMSGOutlook("C:\Temp\Revision.pdf", img, frmPrincipal, nIdLinea)
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Supplies the unbound imgPDF column with the attachment icon when the row's bArchivo is true,
    ''' and a blank image otherwise. The flag is read by ListSourceRowIndex because unbound data is
    ''' requested per data-source row, not per visible row. Any error is shown as an alert instead
    ''' of being raised.
    ''' </summary>
    Private Sub grdRevMedicaView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdRevMedicaView.CustomUnboundColumnData

        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgPDF" Then
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bArchivo")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If
            Catch ex As Exception
                objMsgBoxVoz.Alerta(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Once the auxiliary dialog for the "Revisiones" table closes, both the revisions lookup and
    ''' the grid are reloaded, so new entries appear.
    ''' </summary>
    Private Sub cmdNuevaRevision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevaRevision.Click
        Dim dlgN As Auxiliares.frmAuxiliar = New Auxiliares.frmAuxiliar

        dlgN.sTabla = "Revisiones"
        dlgN.ShowDialog()
        objSlueGrid.CargarRevisiones(slueRevisionesView, slueRevisiones)
        RevMedica()
    End Sub
    ''' <summary>
    ''' After a Yes answer, clears the flag and the stored bytes of the focused row and reloads the
    ''' grid. strExt is kept, but the double-click handler checks bArchivo first, so the file can no
    ''' longer be opened.
    ''' </summary>
    Private Sub cmdEliminaArchiRev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminaArchiRev.Click
        Dim dial As MsgBoxResult

        dial = objMsgBoxVoz.Show("¿Desea Eliminar el Archivo adjunto?", , MsgBoxStyle.YesNo)

        If dial = MsgBoxResult.Yes Then
            objFunciones.ExecuteSql("UPDATE Operarios_Revisiones SET bArchivo=0, memArchivo=NULL WHERE numID=" & grdRevMedicaView.GetFocusedDataRow()("numId"))
            RevMedica()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The attach and remove buttons are shown only while the grid has rows. The LostFocus handler
    ''' below hides them again.
    ''' </summary>
    Private Sub grdRevMedicaView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles grdRevMedicaView.Click
        If grdRevMedicaView.RowCount > 0 Then
            cmdAdjuntarPDFRev.Visible = True
            cmdEliminaArchiRev.Visible = True
        Else
            cmdAdjuntarPDFRev.Visible = False
            cmdEliminaArchiRev.Visible = False
        End If
    End Sub
    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Just before the bank lookup closes, the info box gets the bank name and IBAN of its focused
    ''' row, joined by a space.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub
#End Region


    Private Sub grdRevMedicaView_LostFocus(sender As Object, e As EventArgs) Handles grdRevMedicaView.LostFocus
        cmdEliminaArchiRev.Visible = False
        cmdAdjuntarPDFRev.Visible = False
    End Sub

    ''' <summary>
    ''' Pre-fills a new appointment. The operator and attendance lookups are loaded, delete is
    ''' hidden, start and end are set to now, and the operator is set to this form's code with the
    ''' name locked. Citas reloads the appointments after the dialog closes, whatever the user did
    ''' in it.
    ''' </summary>
    Private Sub cmdNuevaCita_Click(sender As Object, e As EventArgs) Handles cmdNuevaCita.Click
        Dim dlgNuevaCita As New AppointmentGeneral

        objSlueGrid.CargarOperarios(dlgNuevaCita.slueViewOperarios, dlgNuevaCita.slueOperarios, 0, "")
        objSlueGrid.CargarAsistenciasCustom(dlgNuevaCita.slueAsistenciasView, dlgNuevaCita.slueAsistencias)

        dlgNuevaCita.cmdEliminar.Visible = False

        dlgNuevaCita.dtFecha.EditValue = Now
        dlgNuevaCita.dtFechaFin.EditValue = Now
        dlgNuevaCita.slueOperarios.EditValue = txtCodigo.EditValue
        dlgNuevaCita.txtNombre.Text = txtNombre.Text & " " & txtApellidos.Text
        dlgNuevaCita.txtNombre.Enabled = False

        dlgNuevaCita.ShowDialog()

        Citas()
    End Sub

    Private Sub cmdInfoApp_Click(sender As Object, e As EventArgs) Handles cmdInfoApp.Click
        objMsgBoxVoz.Show("NOTA:" & vbCrLf & vbCrLf & "Si Desactiva esta Opción aunque el Operario tenga instalada la APP en su Móvil, no podrá Utilizarla")
    End Sub


    ''' <summary>
    ''' On Enter, a True result from the key check hides the pcClaveAdmi panel. Otherwise focus goes
    ''' back to the key box.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        Dim bError As Boolean

        If e.KeyCode = Keys.Enter Then
            bError = ControlClaveAdmin()
            If bError = True Then
                pcClaveAdmi.Visible = False
            Else
                txtClaveAdmin.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when ConfiguracionUsuarios has an ADMINISTRADOR row whose key equals the
    ''' typed text, which is sent as a parameter. A wrong key shows a message, clears the box and
    ''' returns False. An empty box runs no query and shows no message, so the function returns its
    ''' default of False.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean
        Dim sSql As String
        Dim dt As DataTable

        If txtClaveAdmin.Text <> "" Then
            sSql = "SELECT strClave FROM ConfiguracionUsuarios WHERE strCategoria='ADMINISTRADOR' AND strClave=@strClave"
            dt = New DataTable
            Using cnn As New SqlConnection(sConexionString)
                Using da As New SqlDataAdapter(sSql, cnn)
                    da.SelectCommand.Parameters.Add("@strClave", SqlDbType.NVarChar).Value = txtClaveAdmin.Text
                    da.Fill(dt)
                End Using
            End Using
            If dt.Rows.Count > 0 Then
                ControlClaveAdmin = True
            Else
                objMsgBoxVoz.Show("Clave Incorrecta.")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
                ControlClaveAdmin = False
            End If
        Else
        End If

    End Function
End Class
