' Three button handlers on the general configuration form run bulk maintenance passes over
' CRM_Eventos rows. Each one loads a DataTable through objFunciones.LlenarDataTable, using SQL
' built by string concatenation, and then walks the rows one at a time. The first passes each
' event from today onward to ComprobarExisteHojaRuta.ComprobarHojasRuta. The second rewrites
' stage-7 events from their PreClientes rows through objFunciones.ExecuteSql, and the third hands
' each event ID from a chosen date onward to modElimiCrearAptGoogleCalen.CrearEventoGoogle. Two
' loops call Application.DoEvents so that the button caption can repaint progress while the work
' runs on the UI thread.
Imports DevExpress.XtraEditors

Partial Public Class frmConfiGeneral
  Inherits DevExpress.XtraEditors.XtraForm

  Private Sub cmdIniHR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIniHR.Click
    Dim objMensaje As Microsoft.VisualBasic.MsgBoxResult
    Dim strSQL As String
    Dim FilasEventos As DataTable
    Dim dr As DataRow

    objMensaje = objMsgBoxVoz.Show("Este proceso Iniciará Todas las Hojas de Ruta de los Eventos" & vbCrLf & _
                                   "NO CIERRE LA VENTANA HASTA QUE TERMINE EL PROCESO" & vbCrLf & _
                                   "¿Desea Continuar?", False, True, False, "", "")
    ' The pass runs only on a Yes answer. Today's date is sent as dd/MM/yyyy text, so the date
    ' filter depends on the server reading day-month order.
    If objMensaje = MsgBoxResult.Yes Then
      strSQL = "SELECT numID, fFechaEvento, fFechaEventoFin, strNombreCliente, nCdEvento, IdEtapa " & _
                      "FROM CRM_Eventos WHERE fFechaEvento >=' " & Format(Now, "dd/MM/yyyy") & "' ORDER BY fFechaEvento"
      FilasEventos = objFunciones.LlenarDataTable(strSQL)
      If FilasEventos.Rows.Count > 0 Then
        dr = FilasEventos.Rows(0)
        ' The For Each replaces the row taken from Rows(0). Each event's ID, start and end dates,
        ' event code and stage are checked before the caption shows that event's client name.
        For Each dr In FilasEventos.Rows
          ComprobarExisteHojaRuta.ComprobarHojasRuta(dr.Item("numID"), dr.Item("fFechaEvento"), dr.Item("fFechaEventoFin"), dr.Item("nCdEvento"), dr.Item("IdEtapa"))
          cmdIniHR.Text = "Analizando Evento " & dr.Item("strNombreCliente")
          Application.DoEvents()
        Next
      End If
      objMsgBoxVoz.Show("Proceso Realizado", False, False, False, "", "")
    End If
  End Sub
  Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
    Dim strSQL As String
    Dim FilasPre As DataTable
    Dim dr As DataRow

    ' This matches stage-7 events whose PreClientes row names a different client and has a
    ' non-empty strObserva. The LEFT JOIN keeps events even when no Clientes row matches.
    strSQL = "SELECT        TOP (100) PERCENT dbo.CRM_Eventos.strNombreCliente, dbo.CRM_Eventos.IdEtapa, dbo.Clientes.strNombre, dbo.PreClientes.numIdEvento, dbo.CRM_Eventos.nCdCliente, dbo.PreClientes.numCdCliente, " & vbCrLf & _
                     "                         dbo.PreClientes.strObserva, dbo.PreClientes.numIdDomEnvio" & vbCrLf & _
                     "FROM            dbo.CRM_Eventos INNER JOIN" & vbCrLf & _
                     "                         dbo.PreClientes ON dbo.CRM_Eventos.numID = dbo.PreClientes.numIdEvento AND dbo.CRM_Eventos.nCdCliente <> dbo.PreClientes.numCdCliente LEFT OUTER JOIN" & vbCrLf & _
                     "                         dbo.Clientes ON dbo.CRM_Eventos.nCdCliente = dbo.Clientes.numCdCliente" & vbCrLf & _
                     "WHERE        (dbo.CRM_Eventos.IdEtapa = 7) AND (dbo.PreClientes.strObserva <> '')" & vbCrLf & _
                     "ORDER BY dbo.CRM_Eventos.strNombreCliente"
    FilasPre = objFunciones.LlenarDataTable(strSQL)
    If FilasPre.Rows.Count > 0 Then
      dr = FilasPre.Rows(0)
      For Each dr In FilasPre.Rows
        ' The event takes the PreClientes client code and shipping address ID, and strDomicilio is
        ' blanked. strObserva becomes the client name with its quotes doubled for the SQL literal,
        ' so O'Brien is written as 'O''Brien'.
        strSQL = "UPDATE CRM_Eventos SET nCdCliente=" & dr.Item("numCdCliente") & ", numIdDomEnvio =" & dr.Item("numIdDomEnvio") & ", strNombreCliente='" & Replace(dr.Item("strObserva").ToString(), "'", "''") & "', strDomicilio='' WHERE numID=" & dr.Item("numIdEvento")
        objFunciones.ExecuteSql(strSQL)
      Next
    End If
    MsgBox("Fin")
  End Sub
  Private Sub cmdRefGoogleCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefGoogleCalendar.Click
    Dim objMensaje As Microsoft.VisualBasic.MsgBoxResult
    Dim strSQL As String
    Dim NumEvento As Long
    Dim FilasEvento As DataTable
    Dim drEvento As DataRow
    Dim ContCrearEvento As Integer

    objMensaje = objMsgBoxVoz.Show("¿Desea Regenerar los Eventos del 'Google Calendar' ?", False, True, False, "", "")
    If objMensaje = MsgBoxResult.No Then Exit Sub
    ' Without a valid start date, the date picker is opened and nothing is regenerated.
    If Not IsDate(dtFechaGoogle.EditValue) Then
      objMsgBoxVoz.Show("Selecione la Fecha de Inicio del Evento", False, False, False, "", "")
      dtFechaGoogle.ShowPopup()
      Exit Sub
    End If
    objMsgBoxVoz.Show("!!! NO CIERRE ESTA VENTANA HASTA QUE SE FINALICE EL PROCESO !!!", False, False, False, "", "")

    strSQL = "SELECT numID FROM CRM_Eventos WHERE fFechaEvento>='" & Format(dtFechaGoogle.EditValue, "dd/MM/yyyy") & "'"
    FilasEvento = objFunciones.LlenarDataTable(strSQL)
    If FilasEvento.Rows.Count > 0 Then
      drEvento = FilasEvento.Rows(0)
      For Each drEvento In FilasEvento.Rows
        NumEvento = CLng(drEvento("numID"))
        modElimiCrearAptGoogleCalen.CrearEventoGoogle(NumEvento)
        ' ContCrearEvento starts at zero, so the caption counts from 1; with ten rows, the third
        ' shows "Evento: 3 de 10".
        ContCrearEvento = ContCrearEvento + 1
        Application.DoEvents()
        cmdRefGoogleCalendar.Text = "Regenerando Evento Nº: " & drEvento("numID") & "      Evento: " & ContCrearEvento & " de " & FilasEvento.Rows.Count
      Next
    End If
    objMsgBoxVoz.Show("Proceso realizado con Exito", False, False, False, "", "")
    ' The form closes after the pass, even when no events matched.
    Me.Close()
  End Sub
End Class
