' Saves edits made in the events grid and keeps related data in step: expense rows, attachment
' flags and the calendar entry. CellValueChanging runs before CellValueChanged. It stores the old
' display text in sAntiguoValor and the focused row's id in nIdEvento, and the save handler relies
' on both. The save handler validates the new value, writes it to CRM_Eventos, logs the change
' and, when the stage, event type or dates change, deletes and recreates the calendar entry. The
' expense handlers insert or delete CRM_GastosEvento rows and then call CargarControlGastos to
' refresh the totals.
Imports System.Data.SqlClient
Imports DevExpress.Tutorials
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Funciones

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdGruposView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdGruposView.CellValueChanged
        Dim sSql As String
        Dim sFecha As String = ""
        ' nIdEvento is set by grdGruposView_CellValueChanging from the focused row, so a value of
        ' 0 means no event was identified and nothing is saved.
        If nIdEvento = 0 Then Exit Sub
        ' The date checks below set this flag just before they restore the old value with
        ' SetRowCellValue. That call raises this event again, and this branch consumes that second
        ' event so the restored value is neither saved nor logged.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If
        ' These columns are not saved from here. Skipping sNombreEtapa, nColor1 and nColorTexto
        ' also stops the SetRowCellValue calls made after a stage change from starting a second
        ' save.
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "bolAdjuntos" Then Exit Sub
        If e.Column.FieldName = "strNombre" Then Exit Sub
        If e.Column.FieldName = "sNombreEtapa" Then Exit Sub
        If e.Column.FieldName = "nColor1" Then Exit Sub
        If e.Column.FieldName = "nColorTexto" Then Exit Sub
        ' Archiving writes the flag and removes the row from the view. It then exits before the
        ' generic UPDATE, the calendar work and the change log.
        If e.Column.FieldName = "bolArchivado" Then
            If e.Value = True Then
                sSql = "UPDATE CRM_Eventos SET bolArchivado=1 WHERE numID=" & grdGruposView.GetRowCellValue(e.RowHandle, "numID")
            Else
                sSql = "UPDATE CRM_Eventos SET bolArchivado=0 WHERE numID=" & grdGruposView.GetRowCellValue(e.RowHandle, "numID")
            End If
            objFunciones.ExecuteSql(sSql)

            grdGruposView.DeleteSelectedRows()
            grdGruposView.UpdateCurrentRow()
            Exit Sub
        End If

        ' The previous value is read from the database rather than from the grid. nAntiguo stays
        ' Nothing unless exactly one row is found. It is used to restore a rejected date and to
        ' find the previously assigned user's address.
        Dim sSql1 As String = "SELECT " & e.Column.FieldName & " FROM CRM_Eventos WHERE numID=" & nIdEvento
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql1)
        Dim dR As DataRow
        Dim nAntiguo As Object
        If dt.Rows.Count = 1 Then
            dR = dt.Rows.Item(0)
            nAntiguo = dR.Item(e.Column.FieldName)
        End If
        ' Start and end are compared from the grid row, and equal dates pass. For example, start
        ' 10/05 with end 08/05 is rejected and the edited cell reverts to the stored value.
        If e.Column.FieldName = "fFechaEvento" Then 'As DateTime
            If CDate(grdGruposView.GetRowCellValue(e.RowHandle, "fFechaEvento")) > CDate(grdGruposView.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
                bCanceloCambio = True
                grdGruposView.SetRowCellValue(e.RowHandle, e.Column.FieldName, nAntiguo)
                Exit Sub
            End If
        End If
        If e.Column.FieldName = "fFechaEventoFin" Then 'As DateTime
            If CDate(grdGruposView.GetRowCellValue(e.RowHandle, "fFechaEvento")) > CDate(grdGruposView.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
                bCanceloCambio = True
                grdGruposView.SetRowCellValue(e.RowHandle, e.Column.FieldName, nAntiguo)
                Exit Sub
            End If
        End If
        ' Notifications are offered only on the main page and only after confirmation. The new
        ' user is told of the event and the previous user is told it is cancelled. The address
        ' column depends on whether the default account is OUTLOOK. An empty address skips
        ' sending, and a failed send only shows an alert, so the save still goes ahead.
        If e.Column.FieldName = "numIdUsuario" Then
            If NavigationMAIN.SelectedPageIndex = 0 Then
                Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Usuarios?", False, True, False, "", "")
                If resp = MsgBoxResult.Yes Then
                    Dim sEmailUsuario As String
                    Dim sEmailAntiguo As String
                    Dim bEnviado As Boolean
                    If objConfiguracion.struConfiUsuarios.CtaEmailPred = "OUTLOOK" Then
                        sEmailUsuario = objFunciones.Vinculo("ConfiguracionUsuarios", "sCuentaEmailUsuario", "numIdUsuario", e.Value, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    Else
                        sEmailUsuario = objFunciones.Vinculo("ConfiguracionUsuarios", "sCuentaEmailUsuarioGM", "numIdUsuario", e.Value, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    End If
                    If sEmailUsuario <> "" Then
                        bEnviado = objEnviarEmails.EnvioEmails(sEmailUsuario, "Evento: " & grdGruposView.GetRowCellValue(e.RowHandle, "sLugar"), "Tienes un Evento, Consulta el C.R.M.", Nothing, Nothing, False, False)
                        If Not bEnviado Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmailUsuario, Nothing)
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.CtaEmailPred = "OUTLOOK" Then
                        sEmailAntiguo = objFunciones.Vinculo("ConfiguracionUsuarios", "sCuentaEmailUsuario", "numIdUsuario", nAntiguo, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    Else
                        sEmailAntiguo = objFunciones.Vinculo("ConfiguracionUsuarios", "sCuentaEmailUsuarioGM", "numIdUsuario", nAntiguo, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    End If
                    If sEmailAntiguo <> "" Then
                        bEnviado = objEnviarEmails.EnvioEmails(sEmailAntiguo, "Evento: " & grdGruposView.GetRowCellValue(e.RowHandle, "sLugar"), "Evento Anulado, Consulta el C.R.M.", Nothing, Nothing, False, False)
                        If Not bEnviado Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmailAntiguo, Nothing)
                        End If
                    End If
                End If
            End If
        End If
        bNoRefrescarGrid = True
        ' This is read before the UPDATE below, so it holds the old stage. It is used to find the
        ' old calendar and, later, to tell whether the stage really changed.
        Dim nIdEtapaEvento As Int32 = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
        ' The old calendar entry is deleted first. With CalGoogleTipoEvento False, the calendar
        ' comes from the stage. Otherwise it comes from the event type, and the new entry is
        ' created here. In that case the edited value is used for nCdEvento, because the database
        ' still holds the old type.
        If e.Column.FieldName = "IdEtapa" Or e.Column.FieldName = "nCdEvento" Then
            If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                NavigationOpciones.SelectedPageIndex = 2
                Dim sIdEventoAntiguo As String = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaEvento, NumTipoDato.Numero, NumTipoDato.Texto, ""), sIdEventoAntiguo)
                Else
                    Dim nIdEventoCRM As Int32 = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdEventoCRM, NumTipoDato.Numero, NumTipoDato.Texto, ""), sIdEventoAntiguo)
                    SeleccionarInfoCalendario()
                    Dim nCdEventoNuevo As Int32 = nIdEventoCRM
                    If e.Column.FieldName = "nCdEvento" Then nCdEventoNuevo = e.Value
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nCdEventoNuevo, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    CrearEventoGoogle(nIdEvento)
                    CargarUltimoEvento()
                End If
            End If
        End If
        ' The UPDATE text depends on the column type. Strings and dates are quoted after
        ' CaracterNoValido. Single, Decimal and Integer values go through CSng and PuntosXComas.
        ' Booleans are written as CLng, so True becomes -1 and False becomes 0.
        If e.Column.ColumnType Is GetType(String) Or e.Column.ColumnType Is GetType(Date) Then
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & grdGruposView.GetRowCellValue(e.RowHandle, "numID")
        ElseIf e.Column.ColumnType Is GetType(Single) Or e.Column.ColumnType Is GetType(Decimal) Then
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE numID=" & grdGruposView.GetRowCellValue(e.RowHandle, "numID")
        ElseIf e.Column.ColumnType Is GetType(Integer) Then
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE numID=" & grdGruposView.GetRowCellValue(e.RowHandle, "numID")
        ElseIf e.Column.ColumnType Is GetType(Boolean) Then
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID=" & grdGruposView.GetRowCellValue(e.RowHandle, "numID")
        End If
        objFunciones.ExecuteSql(sSql)
        ' In stage mode, an event-type change recreates the entry only after the UPDATE, in the
        ' calendar of the stage read before the save.
        If e.Column.FieldName = "nCdEvento" Then
            If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    SeleccionarInfoCalendario()
                    CrearEventoGoogle(nIdEvento)
                    CargarUltimoEvento()
                End If
            End If
        End If
        ' In stage mode, the entry is recreated in the new stage's calendar. A notice goes to
        ' EmailCambioEtapa only when the stage actually differs from the stored one and its name
        ' equals EtapaAvisoEmail. The stage bar is then rebuilt and the current stage is
        ' reselected.
        If e.Column.FieldName = "IdEtapa" Then
            If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", e.Value, NumTipoDato.Numero, NumTipoDato.Texto, "")
                    SeleccionarInfoCalendario()
                    CrearEventoGoogle(nIdEvento)
                End If
            End If
            If nIdEtapaEvento <> e.Value Then
                Dim sEtapa As String = objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", e.Value, NumTipoDato.Numero, NumTipoDato.Texto, "")
                If sEtapa = objConfiguracion.struConfiGeneral.EtapaAvisoEmail Then
                    If objConfiguracion.struConfiGeneral.EmailCambioEtapa <> "" Then
                        Dim bEnviado As Boolean = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiGeneral.EmailCambioEtapa, "Evento: " & grdGruposView.GetRowCellValue(e.RowHandle, "strNombreCliente"), "Este Evento ha sido Cambiado a la Etapa " & objConfiguracion.struConfiGeneral.EtapaAvisoEmail & " por el Usuario " & objFunciones.Usuario, Nothing, Nothing, False, False)
                        If Not bEnviado Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiGeneral.EmailCambioEtapa, Nothing)
                        End If
                    End If
                End If
            End If
            CargarUltimoEvento()
            NavigationOpciones.SelectedPageIndex = 0
            CtlBarraCrm1.EliminarBarra()
            CtlBarraCrm1.CrearHtmlControl()
            CtlBarraCrm1.SeleccionarTile(nIdEtapa)
        End If
        CrearDependencia()
        ' The log uses sAntiguoValor, captured before the edit, as the old value and the focused
        ' cell's display text as the new one. It therefore assumes the edited cell still has
        ' focus.
        Dim sCambio As String = "Cambio en el Evento: " & grdGruposView.GetRowCellValue(e.RowHandle, "sLugar") & vbNewLine & e.Column.Caption & " " & sAntiguoValor & " por " & grdGruposView.GetFocusedDisplayText()
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CRM", grdGruposView.GetRowCellValue(e.RowHandle, "numID"), sCambio)
        ' The stage name and colours are copied into the row so it shows the new stage without
        ' reloading. The early exits above keep these assignments from being saved.
        If e.Column.FieldName = "IdEtapa" Then
            grdGruposView.SetRowCellValue(e.RowHandle, "sNombreEtapa", objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", e.Value, NumTipoDato.Numero, NumTipoDato.Texto, ""))
            grdGruposView.SetRowCellValue(e.RowHandle, "nColor1", objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", e.Value, NumTipoDato.Numero, NumTipoDato.Numero, ""))
            grdGruposView.SetRowCellValue(e.RowHandle, "nColorTexto", objFunciones.Vinculo("CRM", "nColorTexto", "IdEtapa", e.Value, NumTipoDato.Numero, NumTipoDato.Numero, ""))
        End If
        ' Stage and type are read after the UPDATE, so the entry is recreated with the new dates
        ' in the current calendar. DoEvents lets the calendar page, index 2, display before the
        ' delete and the create run.
        If e.Column.FieldName = "fFechaEvento" Or e.Column.FieldName = "fFechaEventoFin" Then
            If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                NavigationOpciones.SelectedPageIndex = 2
                Application.DoEvents()
                Dim nIdEventPrevio As Int32 = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
                Dim nIdEtapaEv As Int32 = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
                Dim sIdEventoAntiguo As String = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, "")
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaEv, NumTipoDato.Numero, NumTipoDato.Texto, "")
                Else
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdEventPrevio, NumTipoDato.Numero, NumTipoDato.Texto, "")
                End If
                SeleccionarInfoCalendario()
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaEv, NumTipoDato.Numero, NumTipoDato.Texto, ""), sIdEventoAntiguo)
                Else
                    EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdEventPrevio, NumTipoDato.Numero, NumTipoDato.Texto, ""), sIdEventoAntiguo)
                End If
                Application.DoEvents()
                CrearEventoGoogle(nIdEvento)
            End If
        End If
        ' Every path that reaches this point returns the options panel to its first page.
        NavigationOpciones.SelectedPageIndex = 0
    End Sub

    Private Sub grdGruposView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdGruposView.CellValueChanging
        ' This runs before CellValueChanged, so the text captured here is the value shown before
        ' the edit.
        sAntiguoValor = grdGruposView.GetFocusedDisplayText()
        nIdEvento = grdGruposView.GetFocusedRowCellValue("numID")
        Try
            ' For lookup editors, Enter is sent so the choice is committed at once and
            ' CellValueChanged fires without leaving the cell. The empty Catch covers columns
            ' whose ColumnEdit is Nothing.
            If grdGruposView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try
        ' Date and Boolean editors are committed the same way, so picking a date or ticking a box
        ' saves immediately.
        If e.Column.ColumnType Is GetType(Date) Or e.Column.ColumnType Is GetType(Boolean) Then
            SendKeys.Send("{ENTER}")
        End If
    End Sub


    ''' <summary>
    ''' Sets the event's bolAdjuntos flag from Docu_Fotos. When bAbrir is True, the attachment
    ''' window for the event opens first. The flag becomes 1 if at least one Eventos_CRM document
    ''' matches the id and 0 otherwise.
    ''' </summary>
    Private Sub Adjuntar(bAbrir As Boolean)
        Dim dt As DataTable
        Dim sSql As String
        Dim nId As Long
        ' On the main page the id comes from the focused grid row. On other pages it comes from
        ' the current event.
        If NavigationMAIN.SelectedPageIndex = 0 Then
            nId = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID"))
        Else
            nId = nIdEvento
        End If
        If nId = 0 Then Exit Sub
        If bAbrir = True Then objSuite.AdjuntarFicheros("Eventos_CRM", CStr(nId), False)
        If objFunciones.QuitarNuloN(nId) = 0 Then Exit Sub
        sSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Eventos_CRM' AND strNumDoc='" & nId & "' "
        dt = objFunciones.LlenarDataTable(sSql)
        grdGruposView.Columns("bolAdjuntos").OptionsColumn.AllowEdit = True
        If dt.Rows.Count = 0 Then
            sSql = "UPDATE CRM_Eventos SET bolAdjuntos=0 WHERE CRM_Eventos.numID=" & nId
        Else
            sSql = "UPDATE CRM_Eventos SET bolAdjuntos=1 WHERE CRM_Eventos.numID=" & nId
        End If
        objFunciones.ExecuteSql(sSql)
    End Sub

    Private Sub cmdAceptaGasto_Click(sender As Object, e As EventArgs) Handles cmdAceptaGasto.Click
        Dim sSql As String
        Dim sCamp As String
        Dim sData As String
        sCamp = "numID"
        ' The new id comes from ContadorPorMaximo on numId. The row gets only the id, the event
        ' and today's date, so the user fills in amount and concept in the grid. With
        ' numCdOperario not set here, it appears in the miscellaneous list only if that column
        ' stores 0.
        Dim nIdGasto As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numId")
        sData = nIdGasto
        sCamp = sCamp & ",numIdEvento"
        sData = sData & "," & nIdEvento
        sCamp = sCamp & ",fDiaEvento"
        sData = sData & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sSql = "INSERT INTO CRM_GastosEvento (" & sCamp & ") VALUES (" & sData & ")"
        objFunciones.ExecuteSql(sSql)
        ' The grid is reloaded with False so the new row is present, and the payments tab is
        ' refreshed too. The new row is then located by its id and focused.
        CargarControlGastos(False)
        CargarControlPagos()
        GridGastosView.FocusedRowHandle = GridGastosView.LocateByValue("numID", CInt(nIdGasto))
        GridGastosView.SelectRow(GridGastosView.FocusedRowHandle)
        GridGastos.Focus()
    End Sub

    Private Sub GridGastosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridGastosView.KeyDown
        Dim grdvGrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sSql As String
        ' Delete asks for confirmation and then removes the database row before the grid row.
        ' CargarControlGastos(True) recalculates the totals without rebuilding the grid.
        If e.KeyCode = Keys.Delete Then
            If grdvGrid.RowCount = 0 Then Exit Sub
            Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Gasto seleccionado?", False, True, False, "", "")
            If resp = MsgBoxResult.Yes Then
                sSql = "DELETE FROM CRM_GastosEvento WHERE numID=" & grdvGrid.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)
                grdvGrid.DeleteSelectedRows()
                grdvGrid.UpdateCurrentRow()
                CargarControlGastos(True)
            Else
                Exit Sub
            End If
        End If
    End Sub

End Class
