''' <summary>
''' Shows CRM events as a Gantt chart. On load the start filter is set and the chart is filled, and
''' the nav button refills it. CargarGantt binds a query that joins CRM stages to events and filters
''' them by user and start date, then hides the helper columns. The custom-draw handlers read the
''' hidden nColor1 and nColorTexto values per row to colour bars and cells, so the query must keep
''' returning those columns.
''' </summary>
Public Class frmVistaGantt
    Private Sub frmVistaGantt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        dtFinicioGantt.EditValue = Now()
        ' This assignment replaces the previous one, so the start filter ends up 30 days before
        ' now.
        dtFinicioGantt.EditValue = Now().AddDays(-30)
        CargarGantt()
    End Sub
    Private Sub nbVistaGantt_Click(sender As Object, e As EventArgs) Handles nbVistaGantt.Click
        CargarGantt()
    End Sub
    Private Sub CargarGantt()
        Dim stSql As String
        Dim strFiltroUsuario As String
        ' In multi-user mode every event with a nonzero user is shown; otherwise only the current
        ' user's events are shown.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            strFiltroUsuario = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            strFiltroUsuario = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' One day is added to the end date so an event's last day is fully drawn: an event from
        ' the 5th to the 7th shows a bar up to the start of the 8th.
        stSql = " SELECT CRM_Eventos.strNombreCliente + ' (' + CRM_Eventos.sLugar + ')' AS Evento, CRM.nProgreso, CRM_Eventos.IdEtapa, CRM_Eventos.fFechaEvento, DATEADD(day, 1, CRM_Eventos.fFechaEventoFin) AS fFechaEventoFin, CRM.nColor1, CRM.nColorTexto" _
                & " FROM CRM INNER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa" _
                & " " & strFiltroUsuario _
                & " AND CRM_Eventos.fFechaEvento>='" & Format(dtFinicioGantt.EditValue, "dd/MM/yyyy") & "'" _
                & " ORDER BY CRM_Eventos.fFechaEvento"
        Try
            GanttControl1.ChartMappings.StartDateFieldName = "fFechaEvento"
            GanttControl1.ChartMappings.FinishDateFieldName = "fFechaEventoFin"
            GanttControl1.ChartMappings.TextFieldName = "Evento"
            GanttControl1.DataSource = objFunciones.LlenarDataTable(stSql)
            ' Columns are only created once DataSource is bound, so hiding them must come after
            ' binding.
            GanttControl1.Columns("fFechaEvento").Visible = False
            GanttControl1.Columns("fFechaEventoFin").Visible = False
            GanttControl1.Columns("nProgreso").Visible = False
            GanttControl1.Columns("nColorTexto").Visible = False
            GanttControl1.Columns("nColor1").Visible = False
            GanttControl1.Columns("IdEtapa").Visible = False
            GanttControl1.Columns("Evento").Caption = "Eventos"
            GanttControl1.OptionsBehavior.Editable = False
        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try
    End Sub

    Private Sub GanttControl1_CustomDrawTask(sender As Object, e As DevExpress.XtraGantt.CustomDrawTaskEventArgs) Handles GanttControl1.CustomDrawTask
        ' The stored integer is treated as an ARGB value, and the same colour fills both gradient
        ' ends and the progress part.
        Dim backColor As Integer = CInt(GanttControl1.GetRowCellValue(e.Node, GanttControl1.Columns("nColor1")))
        e.Appearance.BackColor = Color.FromArgb(backColor)
        e.Appearance.BackColor2 = Color.FromArgb(backColor)
        e.Appearance.ProgressColor = Color.FromArgb(backColor)
    End Sub

    Private Sub GanttControl1_DoubleClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub GanttControl1_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles GanttControl1.CustomDrawNodeCell
        Dim backColorC As Integer = CInt(GanttControl1.GetRowCellValue(e.Node, GanttControl1.Columns("nColor1")))
        Dim ForeColorC As Integer = CInt(GanttControl1.GetRowCellValue(e.Node, GanttControl1.Columns("nColorTexto")))
        e.Appearance.BackColor = Color.FromArgb(backColorC)
        e.Appearance.ForeColor = Color.FromArgb(ForeColorC)
    End Sub
End Class
