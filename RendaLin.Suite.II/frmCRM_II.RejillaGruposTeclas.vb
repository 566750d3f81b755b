' Handles Delete-key and double-click input on the CRM events grid. On Delete, after a permission
' flag check and a Yes confirmation, the focused event is removed from the database along with its
' dependent rows. Documents that point at it are unlinked, its calendar entry may be removed, and
' the grid and the stage bar are rebuilt. A double-click either passes the row on to Adjuntar or
' EnviarWhatsappWeb, depending on the focused column, or loads the event into detail page 1. Both
' handlers read the focused row by field name and share the form's nIdEvento and nIdEtapa state.
Imports DevExpress.Charts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Commands
Imports Google.Apis.Auth.OAuth2

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdGruposView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdGruposView.KeyDown

        Dim s As String
        Dim t As String
        Dim v As MsgBoxResult
        Dim objView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        ' The view is taken from sender, so every later read uses the banded view that raised the
        ' event.
        objView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.KeyCode = Keys.Delete Then

            ' Val turns a missing or empty id into 0, so rows without a saved event id delete
            ' nothing.
            If Val(objView.GetFocusedRowCellValue("numID")) = 0 Then
                Exit Sub
            End If

            ' This user flag blocks deletion before any confirmation prompt is shown.
            If objConfiguracion.struConfiUsuarios.NoElimEvenCRM Then
                objMsgBoxVoz.Show("No tiene Permiso para Eliminar Eventos" & vbCrLf &
                                  "Consulte con el Administrador de la Aplicación", False, False, False, "", "")
                Exit Sub
            End If

            v = objMsgBoxVoz.Show("¿Desea Eliminar el Evento " & objView.GetFocusedRowCellValue("strNombreCliente") & "?" & vbCrLf.ToString &
                                 "NOTA:" & vbCrLf.ToString &
                                    "Se Eliminarán los Gastos, Pagos, Conversaciones y Hojas de Ruta asociadas a este Evento" & vbCrLf.ToString &
                                    "¿Desea Continuar?",
                                    False, True, False, "", "")

            ' Only a Yes answer continues; any other result leaves all data untouched.
            If v = vbYes Then

                s = "DELETE FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                ' This block must run before CRM_Eventos is deleted below. It looks up the event's
                ' stage and calendar event id from that row, then the calendar id from the CRM row
                ' for that stage. Afterwards it returns navigation to page 0, shows the bar panel
                ' and lets the UI repaint.
                If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                    Dim numIdEtapaCRM As Integer = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", objView.GetFocusedRowCellValue("numID"), Funciones.NumTipoDato.tNumerico, Funciones.NumTipoDato.tBooleano, "")
                    Dim sEventCalendario As String = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", objView.GetFocusedRowCellValue("numID"), Funciones.NumTipoDato.tNumerico, Funciones.NumTipoDato.tBooleano, "")
                    EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", numIdEtapaCRM, Funciones.NumTipoDato.tNumerico, Funciones.NumTipoDato.tBooleano, ""), sEventCalendario)
                    NavigationMAIN.SelectedPageIndex = 0
                    PanelControlBarra.Visible = True
                    Application.DoEvents()
                End If

                s = "DELETE FROM CRM_Eventos WHERE numID=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                ' The log text is built from grid cells, which are still readable because the grid
                ' row is removed only at the end.
                t = "EVENTO ELIMINADO: " & UCase(objView.GetFocusedRowCellValue("strNombreCliente")) & vbCrLf.ToString &
                                           "Lugar: " & objFunciones.QuitarNulo(objView.GetFocusedRowCellValue("sLugar"))

                ' Records a change-log entry with the current user, the category "EVENTO CRM", the
                ' event id and the text above.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", objView.GetFocusedRowCellValue("numID"), t)

                ' Dependent rows are deleted by event id. Each child table uses its own column
                ' name (numIdEvento or nIdEvento), and the tracking documents are limited to type
                ' 'CRM'.
                s = "DELETE FROM CRM_GastosEvento WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "DELETE FROM CRM_PagosEvento WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "DELETE FROM CRM_HojasRuta WHERE nIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "DELETE FROM CRM_HojasRuta_Operarios WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "DELETE FROM Documentos_Seg WHERE strNumDocumento=" & objView.GetFocusedRowCellValue("numID") & " AND strTipoDoc='CRM'"
                objFunciones.ExecuteSql(s)

                ' These client and supplier tables keep their rows and only have numIdEvento reset
                ' to 0, so they are detached rather than deleted.
                s = "UPDATE PreClientes SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE PedClientes SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE AlbClientes SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE FacClientes SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE VtosProveedores SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE PreProveedores SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE PedProveedores SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE AlbProveedores SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                s = "UPDATE FacProveedores SET numIdEvento=0 WHERE numIdEvento=" & objView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(s)

                ' The grid row goes last because every statement above reads numID from the
                ' focused row, and deleting it earlier would move focus to another row.
                objView.DeleteSelectedRows()
                objView.UpdateCurrentRow()

                Call CargarUltimoEvento()

                ' Clearing nIdEvento leaves no event current. The bar is then rebuilt and the tile
                ' for the current stage nIdEtapa is reselected.
                nIdEvento = 0
                CtlBarraCrm1.EliminarBarra()
                CtlBarraCrm1.CrearHtmlControl()
                CtlBarraCrm1.SeleccionarTile(nIdEtapa)

            End If

        End If

    End Sub

    Private Sub grdGruposView_DoubleClick(sender As Object, e As EventArgs) Handles grdGruposView.DoubleClick

        Dim nIdEtapaNoConsulta As Integer

        ' The focused column chooses the action: the clip column, the first phone column, or any
        ' other column to open the event.
        If grdGruposView.FocusedColumn.FieldName = "imgClip" Then
            Call Adjuntar(True)
        ElseIf grdGruposView.FocusedColumn.FieldName = "sTelefono1" Then
            Call EnviarWhatsappWeb(objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sTelefono1")))
        Else

            ' Reads the stage id from ConfiguracionGeneral row 1. Events whose IdEtapa equals it
            ' are refused below.
            nIdEtapaNoConsulta = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaDiaTrabajo", "Id", 1, Funciones.NumTipoDato.tNumerico, Funciones.NumTipoDato.tNumerico, "")

            If nIdEtapaNoConsulta = grdGruposView.GetFocusedRowCellValue("IdEtapa") Then
                objMsgBoxVoz.Show("No se Permite Consultar los Eventos de esta Etapa.", False, False, False, "", "")
                Exit Sub
            End If

            ' A null or zero id, such as on a row with no saved event, opens nothing.
            If objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID")) = 0 Then
                Exit Sub
            End If

            nIdEvento = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID"))
            ' The grid stays disabled while the event loads, the detail page is selected and
            ' dependencies are built, and it is enabled again afterwards.
            grdGrupos.Enabled = False
            CargaEvento(True, False)
            PanelAnimacion.Visible = False
            NavigationMAIN.SelectedPageIndex = 1
            CrearDependencia()
            grdGrupos.Enabled = True

        End If

    End Sub

End Class
