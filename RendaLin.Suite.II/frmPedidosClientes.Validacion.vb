' Validates the customer order on the form and saves it along one of five paths, chosen by the
' toolbar mode: EDITAR, ALTAS, DUPLICAR, CAMBIO SERIE or CAMBIO CODIGO. Checks on lines, customer
' and dates come first and can stop the method before anything changes. After that, bNoCerrar
' stays True while the save runs, and every later early exit resets it to False. Once the chosen
' path finishes, common steps move records still keyed by objFunciones.UsuarioNum onto the final
' document number. They then reload obRegistros and the grid, release the lock, and either return
' the form to CONSULTAS or reopen the order for editing when bContinuar is True.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports Funciones

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Validar Pedidos, Duplicar, Cambiar Series y Códigos
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)

        ' Igualar orden de carga al pedido
        If objConfiguracion.struConfiGeneral.UtilEan = True And chkAlquiler.Checked = True Then
            ' When EAN use and rental are both on, the user configuration replaces the load order
            ' mode the user chose, so the "Independiente" check below sees the configured value.
            If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido = True Then
                cboOrdenCarga.Text = "Igualar al Pedido"
            Else
                cboOrdenCarga.Text = "Independiente"
            End If
        End If

        ' Verificar si hay al menos una línea de detalles y si el campo cboOrdenCarga es diferente de "Independiente"
        If GridDetallesView.RowCount = 0 And cboOrdenCarga.Text <> "Independiente" Then
            ' An order with zero detail lines is rejected unless its load order is independent;
            ' nothing has been changed yet when this exits.
            objMsgBoxVoz.Show("No se puede Validar un Pedido sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación", "")
            Exit Sub
        End If

        ' Verificar si el nombre no está establecido
        If slueNombre.Text = "" Then
            ' An empty customer name opens the lookup popup instead of showing a message, and
            ' validation ends so the user can pick a customer and validate again.
            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' Verificar fechas de inicio y devolución
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' This applies only when both dates hold valid dates. A start later than the return is
            ' reset to the return date, and the save stops. For example, start 10 and return 8 of
            ' the same month leaves both at 8, and the user must validate again.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' Continuar con la validación
        bNoCerrar = True
        ' Detail page 6 and the cleared lstProcesos are used from here on to show progress
        ' messages during the long steps below.
        NavigationFrameDetalle.SelectedPageIndex = 6
        NavigationAltasRef.SelectedPageIndex = 0
        lstProcesos.Items.Clear()
        AsignarValoresDefecto()

        ' A True result from ControlForm on the validation provider ends the save and releases
        ' bNoCerrar; no database write has happened yet.
        If objFunciones.ControlForm(DxValidationProvider1) = True Then
            bNoCerrar = False
            Exit Sub
        End If

        ' The current time goes into txtHora before any header is written, so the saved header
        ' carries the validation time.
        txtHora.Text = Format(Now, "HH:mm")

        ' A ModoBarra value matching none of these cases skips straight to the common steps after
        ' End Select.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"

                ' Cambios en Fechas
                If chkAlquiler.Checked = True Then
                    ' For rental orders, ControlCambioFechas compares the new dates with the
                    ' stored order. When it reports a change, declining ends the save, and
                    ' accepting deletes the order's route sheets before the header is rewritten.
                    If ControlCambioFechas("PedClientes", txtNumeroDoc.Text, "strNumPedido", CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) Then
                        Dim Pregunta As MsgBoxResult = objMsgBoxVoz.Show("Se ha Modificado la Fecha de Inicio por una Fecha Mayor ó la Fecha de Devolución por una Fecha Menor.", False, True, False, "Si continua se Eliminarán las Hojas de Ruta asociadas a este Pedido, También se Recalculará la Nómina.", "¿Desea Continuar?")
                        If Pregunta = vbNo Then
                            bNoCerrar = False
                            Exit Sub
                        Else
                            EliminarHojaRuta("Pedido Venta", txtNumeroDoc.Text, "strNumPedido")
                        End If
                    End If
                End If
                ' iPos is the position of the loaded row inside obRegistros' PedClientes table.
                ' ControlCambios receives it with that dataset and runs before EditaCabecera
                ' writes the new header values.
                iPos = obRegistros.dsDatos.Tables("PedClientes").Rows.IndexOf(obRegistros.drFila)
                objControlcambios.ControlCambios(Me, "Editar", "PedClientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, True)
                EditaCabecera()
                RenumerarLineas(False)

                ' The preparation time is stamped only when a preparer is chosen, both in the text
                ' box and directly in the PedClientes row.
                If sluePreparadoPor.Text <> "" Then
                    txtHoraPrep.Text = Format(Now(), "HH:mm")
                    objFunciones.ExecuteSql("UPDATE PedClientes SET HoraPrep='" & Format(Now(), "HH:mm") & "' WHERE strNumPedido='" & txtNumeroDoc.Text & "'")
                End If

                If objConfiguracion.struConfiGeneral.UtilEan = True And chkAlquiler.Checked = True Then cboOrdenCarga.Enabled = True
                ' The Google steps run only for orders linked to a CRM event. The Drive document
                ' is updated only when the order's bSubidoDrive flag is set and the event has a
                ' non-empty Drive folder id.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        If objFunciones.Vinculo("PedClientes", "bSubidoDrive", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.TextoST, NumTipoDato.NumeroDec, "") Then
                            ' Each progress message is appended and selected, and DoEvents lets
                            ' the list repaint before the slow call that follows.
                            lstProcesos.Items.Add("Actualizando Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            Dim strIdCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.NumeroEnt, NumTipoDato.TextoST, "")
                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, strIdCarpetaDrive, txtCodigo.EditValue, "Pedido Cliente", "PedClientes")
                        End If
                    End If

                    ' The calendar update depends only on its own user setting, not on the Drive
                    ' branch above.
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()

                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)

                    End If
                End If

                ' Alerts are recalculated for the current number with False; CAMBIO SERIE below
                ' passes True only for the number being replaced.
                objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, False)

            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A number typed by the user is kept. Only a zero draws one from the counter keyed
                ' by "PEDIDOSVENTAS" plus the year, per series. A zero back from the counter
                ' aborts the save.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                RenumerarLineas(False)

                ' The composed series, year and number form the document key. If PedClientes
                ' already has that key, the save stops and the number field is enabled for manual
                ' entry.
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)

                Dim Datos As struDatos
                Datos = objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", txtNumeroDoc.Text, 1)

                If Not Datos.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' Detail lines of a new order are stored under the user's number as a temporary
                ' key. They are moved to the real number only after the uniqueness check passes
                ' and before AltaCabecera writes the header.
                objFunciones.ExecuteSql("UPDATE ConPedClientes SET strNumPedido='" & txtNumeroDoc.Text & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'")
                Dim strCambio As String = "ALTA" & vbCrLf & "Pedido Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbCrLf & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc.Text, strCambio)
                AltaCabecera()
                ' The label reads the Contadores column named after the series, in the row whose
                ' NomTabla is the counter key used above.
                lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.TextoST, NumTipoDato.NumeroEnt, "")
                ' Availability records and availability incidents are re-keyed from the temporary
                ' user number in the same way, but only when availability control is on and the
                ' order is a rental.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedido='" & txtNumeroDoc.Text & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & txtNumeroDoc.Text & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Cliente'")
                End If

                ' With EAN, a load order is created for the new number, and a linked CRM event is
                ' marked as having an order.
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc.Text)
                    If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & txtIdEvento.EditValue)
                End If

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        If objFunciones.Vinculo("PedClientes", "bSubidoDrive", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.TextoST, NumTipoDato.NumeroDec, "") Then
                            lstProcesos.Items.Add("Actualizando Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            Dim strIdCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.NumeroEnt, NumTipoDato.TextoST, "")
                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, strIdCarpetaDrive, txtCodigo.EditValue, "Pedido Cliente", "PedClientes")

                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()

                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)

                    End If
                End If

                objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, False)

            Case "DUPLICAR"
                ' The copy is detached from the source's CRM event, and Numdoc keeps the source
                ' number so its lines can be read for copying.
                txtIdEvento.EditValue = 0
                iPos = 0
                Dim Numdoc As String = txtNumeroDoc.Text
                ' Number assignment and the duplicate-number check follow the same rules as ALTAS,
                ' except that the number field is not re-enabled on a clash.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                Dim Datos As struDatos
                Datos = objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", txtNumeroDoc.Text, 1)
                If Not Datos.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                chkImpreso.Checked = False
                Dim Pregunta As MsgBoxResult
                Pregunta = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha del Pedido Duplicado?", False, True, False, "", "")
                ' Answering No replaces the order date with now; otherwise the source order's date
                ' is kept.
                If Pregunta = vbNo Then dtFecha.EditValue = Now()

                AbrirFrmEspere()
                ' Rental copies pass the start and return dates and a True rental flag. Non-rental
                ' copies pass the order date for both dates and False.
                If chkAlquiler.Checked = True Then
                    DuplicarLineasDocumentoVenta("Pedido Venta", "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Numdoc & "' ORDER BY nNumLineaDocumento ", "nIdConPedCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc.Text, chkAlquiler.Checked, "ConPedClientes", CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), "numPrecio", chkAlquiler.Checked, False, lstProcesos)
                Else
                    DuplicarLineasDocumentoVenta("Pedido Venta", "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Numdoc & "' ORDER BY nNumLineaDocumento ", "nIdConPedCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc.Text, False, "ConPedClientes", CDate(dtFecha.EditValue), CDate(dtFecha.EditValue), "numPrecio", chkAlquiler.Checked, False, lstProcesos)
                End If

                ' The grid is reloaded with the copied lines before the log entry and AltaCabecera
                ' write the new header.
                MostrarDetalles()

                ' The log text places sCambiosAntiguos where the source order number belongs.
                Dim strCambio As String = "DUPLICADO de Pedido Venta Nº: " & sCambiosAntiguos & vbCrLf & "NUEVA ALTA:" & vbCrLf & "Pedido Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbCrLf & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc.Text, strCambio)
                AltaCabecera()

                If objConfiguracion.struConfiGeneral.UtilEan Then objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc.Text)
                objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, False)

                ' This closes the wait form opened before copying; no exit path lies between the
                ' two calls.
                CerrarFrmEspere()

            Case "CAMBIO SERIE"
                ' Changing series always draws a fresh number from the counter of the selected
                ' series, whatever was typed. The old number is kept for CambiarSerie, the log,
                ' lock release and alerts.
                Dim strNumDocAnt As String = txtNumeroDoc.Text
                iPos = 0
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("PEDIDOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)

                ' CambiarSerie receives both the header table and the lines table with their key
                ' column, so both are moved from the old number to the new one.
                CambiarSerie(strNumDocAnt, txtNumeroDoc.Text, "PedClientes", "ConPedClientes", "strNumPedido", "Ped Ven")

                Dim strCambio As String = "CAMBIO SERIE" & vbCrLf & "Pedido Venta Nº: " & strNumDocAnt & " por: " & txtNumeroDoc.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc.Text, strCambio)
                ' The lock under the old number is removed here; the common steps later remove the
                ' one under the new number.
                objBloqueos.EliminaBloqueo("PedClientes", strNumDocAnt, objFunciones.UsuarioNum)

                CargarSeries("")
                EditaCabecera()

                objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, False)
                ' Alerts are rebuilt for the new number and called with True for the number that
                ' no longer exists.
                objAvisosAlquiler.PedidosClientes(strNumDocAnt, True)

                slueSerie.Refresh()

            Case "CAMBIO CODIGO"
                ' The customer change is logged with sCambiosAntiguos as the previous value before
                ' Modificar_Registro writes the form into the PedClientes row.
                iPos = obRegistros.dsDatos.Tables("PedClientes").Rows.IndexOf(obRegistros.drFila)
                Dim strCambio As String = "CAMBIO DEL " & UCase("Cliente") & vbCrLf & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc.Text, strCambio)

                objFunciones.Modificar_Registro(Me, "PedClientes", "strNumPedido", txtNumeroDoc.Text, "'")
        End Select

        ' Everything from here runs for every mode that reached the end of its case.
        VisualizacionBotonesBarra("CONSULTAS")


        ' Rental orders get a control line recording which mode produced this save.
        If chkAlquiler.Checked = True Then InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        ' Incidents and EAN load orders left under the temporary user number are moved to the
        ' final number; in modes with no such rows, these updates change nothing.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & txtNumeroDoc.Text & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")
        objFunciones.ExecuteSql("UPDATE OrdenesCargaEAN SET strNumPedido='" & txtNumeroDoc.Text & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'")
        BorrarDatos()

        ' Importamos EL EVENTO CRM
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then objFunciones.ExecuteSql("UPDATE PedClientes SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumPedido='" & txtNumeroDoc.Text & "'")


        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' Rental days count both ends. For example, start day 3 and return day 5 give DateDiff
            ' 2 plus 1, which is 3.
            If chkAlquiler.Checked = True Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If

        ComprobarControlesObligados(True)

        ' obRegistros is reloaded from the saved record so a later EDITAR finds its row and iPos
        ' against the stored data.
        obRegistros = objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", txtNumeroDoc.Text, 1)

        GridDetalles.Enabled = True
        txtTarifa.Enabled = True

        ' This releases the lock on the final number, so the order is no longer held by this user.
        objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        lstProcesos.Items.Add("Cargando Líneas de Detalles del Pedido...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()

        MostrarDetalles()

        nbAltaCliPro.Visible = False

        EditarColumnas(False)

        ' With bContinuar False, the toolbar returns to CONSULTAS and record navigation reappears.
        ' With True, the order is instead reopened by Editar near the end, after the refresh
        ' steps.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"

            NavigationAltasRef.SelectedPageIndex = 0
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If
        MostrarTotales()

        ' Clearing modifiedCells and redrawing the layout stops edit marks from the previous
        ' session showing on the reloaded grid.
        modifiedCells.Clear()
        GridDetallesView.LayoutChanged()
        Application.DoEvents()
        ' The last-number label is refreshed again here because CAMBIO SERIE may have changed the
        ' series after the ALTAS refresh.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.TextoST, NumTipoDato.NumeroEnt, "")

        ComprobarBotonDoc()

        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        BotonesGris()

        ' Orders using special prices open the footer's second page and highlight the
        ' special-prices button.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        If bContinuar = True Then Editar()
        ' The header time is written straight to PedClientes after Editar, using the current time
        ' at the end of the save.
        objFunciones.ExecuteSql("UPDATE PedClientes SET Hora='" & Format(Now(), "HH:mm") & "' WHERE strNumPedido='" & txtNumeroDoc.Text & "'")

        NotificacionesBarra()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then nbFirma.Visible = True
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
        lstProcesos.Items.Clear()
        NavigationFrameDetalle.SelectedPageIndex = 0

        ControlInfoModo()
        ' bNoCerrar is released only after every refresh step has finished.
        bNoCerrar = False

        ' Bloquear columnas auxilires
        GridDetallesView.Columns("GrupoRef").Visible = False
        ' The auxiliary group columns are hidden last, after the detail reload and column setup
        ' above.
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

        ' The form's controls are set to their non-consulting state, matching the final mode
        ' chosen above.
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
    End Sub

End Class
