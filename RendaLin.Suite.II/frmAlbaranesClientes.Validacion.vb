' Saves the customer delivery note open in the form, following the mode held by
' CtlBarraMtoGestion1.ModoBarra: editing, new entry, duplicate, change of series or change of
' customer. Validar first rejects a note with no detail rows, an empty customer name or a start
' date after the return date. It then runs the branch for the current mode, which writes the
' header, logs the change and re-keys rows to the final document number. A shared tail reloads
' obRegistros, releases the lock, redisplays lines and totals, and either returns the form to
' consultation mode or reopens editing. The form-level flag bNoCerrar stays True during the save,
' and each exit after it is set clears it again.
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports TareasAuto
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Drive.v3
Imports Google.Apis.Util.Store
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraScheduler.Extensions
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.iCalendar.Components

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "**************************  Procedimientos Auxiliares   *******************"
    ''' <summary>
    ''' bContinuar selects the final state: False leaves the saved note in consultation mode, True
    ''' calls Editar at the end so the user keeps editing the same note.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        Dim objInfo As struDatos
        Dim sResp As MsgBoxResult
        Dim sCambios As String

        ' The checks run in this order: detail rows, then customer, then dates. The customer check
        ' opens the lookup popup instead of a message and stops without saving.
        If GridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Albarán sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación", "")
        Else
            If slueNombre.Text = "" Then
                slueNombre.ShowPopup()
            Else
                ' The date order is checked only when both editors hold valid dates. On failure
                ' the start date is replaced by the return date, so a second attempt passes this
                ' check.
                If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                    If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                        objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                        dtFechaInicio.EditValue = dtFechaDevol.EditValue
                        Exit Sub
                    End If
                End If

                bNoCerrar = True
                ' The detail frame moves to page 6 and lstProcesos is emptied, so the progress
                ' messages added further down start from a blank list. The end of the method
                ' returns the frame to page 0.
                NavigationFrameDetalle.SelectedPageIndex = 6
                NavigationAltasRef.SelectedPageIndex = 0
                lstProcesos.Items.Clear()
                ' Defaults are assigned before the validation provider runs, so fields that only
                ' lack a default value do not stop the save.
                AsignarValoresDefecto()
                ' A True result from ControlForm ends the save here, before any database write or
                ' change of mode.
                If objFunciones.ControlForm(DxValidationProvider1) Then
                    bNoCerrar = False
                    Exit Sub
                End If

                txtHora.Text = Format(Now, "HH:mm")
                Select Case CtlBarraMtoGestion1.ModoBarra
                    Case "EDITAR"
                        ' Route-sheet handling applies only to rental notes. ControlCambioFechas
                        ' compares the new dates with the stored ones, and the warning text says a
                        ' True result means the period got shorter.
                        If chkAlquiler.Checked Then
                            If modHojaRuta.ControlCambioFechas("AlbClientes", txtNumeroDoc.Text, "strNumAlbaran", CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) Then
                                sResp = objMsgBoxVoz.Show("Se ha Modificado la Fecha de Inicio por una Fecha Mayor ó la Fecha de Devolución por una Fecha Menor.", False, True, False, "Si continua se Eliminarán las Hojas de Ruta asociadas a este Albarán, También se Recalculará la Nómina.", "¿Desea Continuar?")
                                ' Answering No cancels the whole save. Answering Yes deletes the
                                ' route sheets before the header is written.
                                If sResp = vbNo Then
                                    bNoCerrar = False
                                    Exit Sub
                                End If
                                modHojaRuta.EliminarHojaRuta("Albarán Venta", txtNumeroDoc.Text, "strNumAlbaran")
                            End If
                        End If
                        ' iPos is the index of the current record in the loaded AlbClientes table.
                        ' ControlCambios uses it to compare stored values with the form values
                        ' before EditaCabecera overwrites them.
                        iPos = obRegistros.dsDatos.Tables("AlbClientes").Rows.IndexOf(obRegistros.drFila)
                        objControlcambios.ControlCambios(Me, "Editar", "AlbClientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, True)
                        EditaCabecera()

                        RenumerarLineas(False)

                        ' The preparation time is refreshed on every save of a note that has a
                        ' preparer. It is updated both in the text box and directly in the table,
                        ' after the header is written.
                        If sluePreparadoPor.Text <> "" Then
                            txtHoraPrep.Text = Format(Now, "HH:mm")
                            objFunciones.ExecuteSql("UPDATE AlbClientes SET HoraPrep='" & Format(Now, "HH:mm") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If

                        ' Google work runs only for notes linked to a CRM event, meaning a
                        ' non-zero txtIdEvento. Drive is updated only when this note has already
                        ' been uploaded and the event has a Drive folder id.
                        If txtIdEvento.EditValue <> 0 Then
                            If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                                Dim bSubidoDrive As Boolean = objFunciones.Vinculo("AlbClientes", "bSubidoDrive", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Boleano, "")
                                If bSubidoDrive Then
                                    lstProcesos.Items.Add("Actualizando Google Drive...")
                                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                                    ' DoEvents lets the progress list repaint before the remote
                                    ' call blocks the UI thread.
                                    Application.DoEvents()
                                    Dim sIdDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numérico, NumTipoDato.Cadena, "")
                                    If objFunciones.QuitarNulo(sIdDrive) <> "" Then
                                        ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, sIdDrive, txtCodigo.EditValue, "Albarán Cliente", "AlbClientes")
                                    End If
                                End If
                            End If
                            If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                                lstProcesos.Items.Add("Actualizando Google Calendario...")
                                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                                Application.DoEvents()
                                ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                            End If
                        End If

                        ' ControlMaterialAlqEnvioInfo runs at the end of every branch except
                        ' CAMBIO CODIGO.
                        ControlMaterialAlqEnvioInfo()

                    Case "ALTAS"
                        txtRealizadoPor.Text = objFunciones.Usuario
                        ' A new note has no position in the loaded records, so iPos is set to 0.
                        iPos = 0
                        ' A counter number is taken only when the user left the number at 0, so a
                        ' number typed by hand is kept. A counter result of 0 aborts the save.
                        If CInt(txtNumero.EditValue) = 0 Then
                            ' The counter key is the table name joined to the integer year.
                            ' Combined with the series, it gives separate numbering per year and
                            ' series.
                            txtNumero.EditValue = objFunciones.Contador("ALBARANESVENTAS" & CStr(CInt(txtAño.EditValue)), CStr(slueSerie.EditValue))
                            If CInt(txtNumero.EditValue) = 0 Then
                                bNoCerrar = False
                                Exit Sub
                            End If
                        End If

                        RenumerarLineas(False)

                        txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), CStr(txtNumero.EditValue))

                        ' A returned dataset means a note with this composed number already
                        ' exists. The number field is re-enabled so the user can type another one.
                        objInfo = objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", txtNumeroDoc.Text, 1)
                        If Not objInfo.dsDatos Is Nothing Then
                            objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                            txtNumero.Enabled = True
                            txtNumero.Focus()
                            bNoCerrar = False
                            Exit Sub
                        End If

                        ' Detail lines saved before the note had a number are stored under the
                        ' user's number in strNumAlbaran. This moves them to the new document
                        ' number before the header is inserted.
                        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")

                        ' The audit text is built from the form values and written before
                        ' AltaCabecera. It does not depend on the insert having succeeded.
                        sCambios = "ALTA" & Chr(13) & Chr(10) & "Albarán Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & Chr(13) & Chr(10) &
                            slueNombre.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc.Text, sCambios)
                        AltaCabecera()

                        ' The caption shows the current counter value stored in Contadores for
                        ' this series and year.
                        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "ALBARANESVENTAS" & CStr(CInt(txtAño.EditValue)), NumTipoDato.Cadena, NumTipoDato.Numérico, "")
                        ' Availability rows and their incidents are kept under the user's number
                        ' only when availability control is on and the note is a rental. They are
                        ' re-keyed under the same condition.
                        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                            objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
                            objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Cliente'")
                        End If

                        If txtIdEvento.EditValue <> 0 Then
                            If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                                ' In a new note, the upload flag is read after AltaCabecera has
                                ' written the row, so it reflects what was just stored.
                                Dim bSubidoDrive As Boolean = objFunciones.Vinculo("AlbClientes", "bSubidoDrive", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Boleano, "")
                                If bSubidoDrive Then
                                    lstProcesos.Items.Add("Actualizando Google Drive...")
                                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                                    Application.DoEvents()
                                    Dim sIdDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numérico, NumTipoDato.Cadena, "")
                                    If objFunciones.QuitarNulo(sIdDrive) <> "" Then
                                        ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, sIdDrive, txtCodigo.EditValue, "Albarán Cliente", "AlbClientes")
                                    End If
                                End If
                            End If
                            If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                                lstProcesos.Items.Add("Actualizando Google Calendario...")
                                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                                Application.DoEvents()
                                ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                            End If
                        End If

                        ControlMaterialAlqEnvioInfo()
                    Case "DUPLICAR"
                        ' The copy is detached from the source note's CRM event, so the Google
                        ' updates in the shared tail are skipped for it.
                        txtIdEvento.EditValue = 0
                        iPos = 0
                        ' The source number is captured before txtNumeroDoc is overwritten,
                        ' because the line copy selects its rows by that number.
                        Dim sNumDocOri As String = txtNumeroDoc.Text
                        If CInt(txtNumero.EditValue) = 0 Then
                            txtNumero.EditValue = objFunciones.Contador("ALBARANESVENTAS" & CStr(CInt(txtAño.EditValue)), CStr(slueSerie.EditValue))
                            If CInt(txtNumero.EditValue) = 0 Then
                                bNoCerrar = False
                                Exit Sub
                            End If
                        End If

                        txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), CStr(txtNumero.EditValue))

                        objInfo = objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", txtNumeroDoc.Text, 1)
                        If Not objInfo.dsDatos Is Nothing Then
                            objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                            txtNumero.Focus()
                            bNoCerrar = False
                            Exit Sub
                        End If
                        chkImpreso.Checked = False
                        ' Answering No gives the copy today's date; any other answer keeps the
                        ' duplicated date.
                        sResp = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha del Albarán Duplicado?", False, True, False, "", "")
                        If sResp = vbNo Then
                            dtFecha.EditValue = Now
                        End If

                        AbrirFrmEspere()

                        ' Rental copies pass the rental start and return dates, while other copies
                        ' pass the document date twice. Both calls order the source lines by
                        ' nNumLineaDocumento.
                        If chkAlquiler.Checked Then
                            DuplicarLineasDocumentoVenta("Albarán Venta", "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumDocOri, "'", "''") & "' ORDER BY nNumLineaDocumento ", "nIdConAlbCliente", CLng(txtAño.EditValue), slueSerie.EditValue,
                                                         "strNumAlbaran", txtNumeroDoc.Text, chkAlquiler.Checked, "ConAlbClientes", CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue),
                                                         "numPrecio", chkAlquiler.Checked, False, lstProcesos)
                        Else
                            DuplicarLineasDocumentoVenta("Albarán Venta", "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumDocOri, "'", "''") & "' ORDER BY nNumLineaDocumento ", "nIdConAlbCliente", CLng(txtAño.EditValue), slueSerie.EditValue,
                                                         "strNumAlbaran", txtNumeroDoc.Text, False, "ConAlbClientes", CDate(dtFecha.EditValue), CDate(dtFecha.EditValue),
                                                         "numPrecio", chkAlquiler.Checked, False, lstProcesos)
                        End If

                        ' The grid is reloaded with the copied lines before the header is
                        ' inserted.
                        MostrarDetalles()
                        ' sCambiosAntiguos is filled elsewhere in the form and is placed in the
                        ' log as the source side of the duplicate.
                        sCambios = "DUPLICADO de Albarán Venta Nº: " & sCambiosAntiguos & Chr(13) & Chr(10) & "NUEVA ALTA:" & Chr(13) & Chr(10) & "Albarán Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & Chr(13) & Chr(10) &
                        slueNombre.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc.Text, sCambios)
                        AltaCabecera()

                        ControlMaterialAlqEnvioInfo()
                        CerrarFrmEspere()
                    Case "CAMBIO SERIE"
                        Dim sDocCambiado As String = txtNumeroDoc.Text

                        iPos = 0
                        ' The number is reset and always taken from the counter, so a change of
                        ' series never keeps the old number.
                        txtNumero.EditValue = 0
                        txtNumero.EditValue = objFunciones.Contador("ALBARANESVENTAS" & CStr(CInt(txtAño.EditValue)), CStr(slueSerie.EditValue))
                        If CInt(txtNumero.EditValue) = 0 Then
                            bNoCerrar = False
                            Exit Sub
                        End If

                        ' Pending-return rental alerts are deleted while txtNumeroDoc still holds
                        ' the old number, because the next line replaces it.
                        objFunciones.ExecuteSql("DELETE FROM AvisosAlquiler WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND bDevolPend=1")

                        txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
                        CambiarSerie(sDocCambiado, txtNumeroDoc.Text, "AlbClientes", "ConAlbClientes", "strNumAlbaran", "Alb Ven")
                        sCambios = "CAMBIO SERIE" & Chr(13) & Chr(10) & "Albarán Venta Nº: " & sDocCambiado & " por: " & txtNumeroDoc.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc.Text, sCambios)
                        objBloqueos.EliminaBloqueo("AlbClientes", sDocCambiado, objFunciones.UsuarioNum)

                        ' The series list is reloaded and the header saved under the new series.
                        CargarSeries("")
                        EditaCabecera()
                        ControlMaterialAlqEnvioInfo()
                        slueSerie.Refresh()
                    Case "CAMBIO CODIGO"
                        ' A change of customer only logs the old and new names and updates the
                        ' existing record. No number or line changes are made.
                        iPos = obRegistros.dsDatos.Tables("AlbClientes").Rows.IndexOf(obRegistros.drFila)
                        sCambios = "CAMBIO DEL " & UCase("Cliente") & Chr(13) & Chr(10) & sCambiosAntiguos & " por " & slueNombre.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc.Text, sCambios)
                        objFunciones.Modificar_Registro(Me, "AlbClientes", "strNumAlbaran", txtNumeroDoc.Text, "'")
                End Select
                ' Everything from here runs for every mode that got through its branch.
                VisualizacionBotonesBarra("CONSULTAS")

                If chkAlquiler.Checked Then
                    InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Albarán Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If

                ' Incidents recorded under the user's number are moved to the final document
                ' number, as with the detail lines in ALTAS.
                objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")
                BorrarDatos()

                ' The event link is written straight to the table after the header save.
                ' QuitarNuloN treats an empty id as 0, so no link is written then.
                If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                    objFunciones.ExecuteSql("UPDATE AlbClientes SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

                If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                    If chkAlquiler.Checked Then
                        ' Rental days count both ends of the period. For example, a start on the
                        ' 1st and a return on the 3rd give a DateDiff of 2, plus 1, which is 3
                        ' days.
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If
                End If

                ComprobarControlesObligados(True)

                ' obRegistros is reloaded from the database so later navigation and edits work on
                ' the saved row, not the loaded copy.
                obRegistros = objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", txtNumeroDoc.Text, 1)

                GridDetalles.Enabled = True
                txtTarifa.Enabled = True

                ' The lock under the final number is released, so the note can be opened elsewhere
                ' once it is in consultation mode.
                objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                lstProcesos.Items.Add("Cargando Líneas de Detalles del Albarán...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
                MostrarDetalles()
                nbAltaCliPro.Visible = False

                EditarColumnas(False)

                If bContinuar = False Then
                    CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    NavigationAltasRef.SelectedPageIndex = 0
                    cmdRegAnterior.Visible = True
                    cmdRegSiguiente.Visible = True
                End If
                MostrarTotales()
                ' Edited cells tracked by the grid are cleared after the lines are reloaded, so
                ' the next edit starts a fresh set.
                modifiedCells.Clear()
                GridDetallesView.LayoutChanged()
                Application.DoEvents()
                ' The counter caption is refreshed again after the save, because CAMBIO SERIE and
                ' the other branches may have moved the counter.
                lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", CStr(slueSerie.EditValue), "NomTabla", "ALBARANESVENTAS" & CStr(CInt(txtAño.EditValue)), NumTipoDato.Cadena, NumTipoDato.Numérico, "")
                ComprobarBotonDoc()
                CalcularPartidasEstadisticas(txtNumeroDoc.Text)
                If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
                    nbFirma.Visible = True
                End If

                BotonesGris()
                ' Notes that use special prices open the footer on page 1 and highlight the
                ' special-prices button.
                If chkUtilPREesp.Checked Then
                    NavigationFramePie.SelectedPageIndex = 1
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
                End If

                If bContinuar = True Then Editar()

                ' The header's Hora is updated in the table on every successful save, whatever the
                ' mode.
                objFunciones.ExecuteSql("UPDATE AlbClientes SET Hora='" & Format(Now, "HH:mm") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

                NotificacionesBarra()
                cmdOcultarPanelAltas.Visible = False
                cmdMostrarPanelAltas.Visible = True

                NavigationAltasRef.Visible = False
                lstProcesos.Items.Clear()
                NavigationFrameDetalle.SelectedPageIndex = 0
                ControlInfoModo()
                ' The flag is cleared only after the panels, grid columns and control locks are
                ' back in their consultation layout.
                bNoCerrar = False
                GridDetallesView.Columns("GrupoRef").Visible = False
                GridDetallesView.Columns("SubGrupoRef").Visible = False
                GridDetallesView.Columns("imgGrupoRef").Visible = False
                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)
            End If
        End If
    End Sub

#End Region

End Class
