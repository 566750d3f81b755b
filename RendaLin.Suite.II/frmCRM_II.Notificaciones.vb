' Shows or hides the count badges on the attachments and conversations button and tab, based on
' how many rows in two tables match nIdEvento.
Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub NotificacionesBarra()
        Dim strQuery As String
        Dim dt As DataTable

        ' Each Docu_Fotos row of type Eventos_CRM for this event counts as one attachment.
        strQuery = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Eventos_CRM' AND strNumDoc='" & nIdEvento & "' "
        dt = objFunciones.LlenarDataTable(strQuery)

        If dt.Rows.Count > 0 Then
            BadgeCmdAdjuntos.Visible = True
            BadgeTabPageAdjuntos.Visible = True
            ' The row count converts implicitly to text, so three rows show "3" on both badges.
            BadgeCmdAdjuntos.Properties.Text = dt.Rows.Count
            BadgeTabPageAdjuntos.Properties.Text = dt.Rows.Count
        Else
            BadgeCmdAdjuntos.Visible = False
            BadgeTabPageAdjuntos.Visible = False
        End If

        strQuery = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & nIdEvento & "' AND strTipoDoc='CRM' "
        dt = objFunciones.LlenarDataTable(strQuery)

        If dt.Rows.Count > 0 Then
            BadgeTabPageConversaciones.Visible = True
            BadgeCmdConversa.Visible = True
            BadgeTabPageConversaciones.Properties.Text = dt.Rows.Count
            BadgeCmdConversa.Properties.Text = dt.Rows.Count
        Else
            ' With zero rows, both badges are hidden instead of showing 0.
            BadgeTabPageConversaciones.Visible = False
            BadgeCmdConversa.Visible = False
        End If
    End Sub

End Class
