' Validates the sales budget on the form and saves it according to the mode of
' CtlBarraMtoGestion1, then returns the form to a read-only view. The first checks (category,
' detail lines, customer, date order, DxValidationProvider1) end the method before anything is
' written. The Select Case then handles EDITAR, ALTAS, DUPLICAR, CAMBIO SERIE, CAMBIO CODIGO or
' CATEGORIZAR: it assigns or keeps the document number, writes the header, logs an incidence and
' syncs Google Drive, Google Calendar and rental notices where configured. A shared tail re-keys
' placeholder rows, reloads obRegistros and the detail grid, and resets the panels and buttons.
' bNoCerrar stays True from the start of saving until every exit path clears it.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Calendar.v3.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Mask

Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When bContinuar is True the form stays in editing: the switch back to CONSULTAS is skipped,
    ''' ALTAS copies no version lines, and Editar is called near the end.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        ' CATEGORIZAR needs a category before any other check runs; the same test is repeated
        ' inside its Case branch.
        If CtlBarraMtoGestion1.ModoBarra = "CATEGORIZAR" Then
            If cboCategoria.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
                cboCategoria.ShowPopup()
                Exit Sub
            End If
        End If
        ' The grid view's RowCount is the detail line count, so a budget with no lines is never
        ' saved.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Presupuesto sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación", "")
            Exit Sub
        End If
        ' An empty customer opens the lookup popup and ends the save without a message.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' For rental budgets with UtilEan on, a blank load order gets a default from the user's
        ' OCIgualarAlPedido setting; this never stops the save.
        If objConfiguracion.struConfiGeneral.UtilEan = True And chkAlquiler.Checked Then
            If cboOrdenCarga.Text = "" Then
                If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
                    cboOrdenCarga.Text = "Igualar al Pedido"
                Else
                    cboOrdenCarga.Text = "Independiente"
                End If
            End If
        End If

        ' Both dates must parse before they are compared. If the start is later than the return
        ' date (start day 10, return day 5), the start is set to the return date and the save
        ' ends, so the user can confirm again.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' Switches the panels so the progress messages appended to lstProcesos below are visible;
        ' the list starts empty for this save.
        NavigationFrameDetalle.SelectedPageIndex = 6
        NavigationAltasRef.SelectedPageIndex = 0
        lstProcesos.Items.Clear()

        ' A True result from ControlForm ends the save before any record is written.
        If objFunciones.ControlForm(DxValidationProvider1) Then
            Exit Sub
        End If

        ' Stamps the current time as HH:mm; the same format is written straight to
        ' PreClientes.Hora near the end of the method.
        txtHora.Text = Format(Now, "HH:mm")

        ' Every exit from here on sets bNoCerrar back to False, whether at an early Exit Sub or at
        ' the end of the method.
        bNoCerrar = True
        Dim obRegName As struDatos
        Dim strIncidencia As String
        ' Modes not listed here skip straight to the shared tail after End Select.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                ' iPos is the loaded record's index in the dataset. ControlCambios gets this row
                ' ahead of EditaCabecera; obRegistros is only re-read from the database after the
                ' Select.
                iPos = obRegistros.dsDatos.Tables("PreClientes").Rows.IndexOf(obRegistros.drFila)

                objControlcambios.ControlCambios(Me, "Editar", "PreClientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, True)

                ' With ConfirmarVersion off the version is stored at once with a progress line.
                ' Otherwise the user is asked, and any answer other than No stores it.
                If bCrearVersion = True Then
                    If objConfiguracion.struConfiGeneral.ConfirmarVersion = False Then
                        lstProcesos.Items.Add("Guardando Versión del Presupuesto...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        ' DoEvents lets the progress list repaint before the long step that
                        ' follows.
                        Application.DoEvents()
                        AnotarVersion()
                    Else
                        Dim Reply As MsgBoxResult
                        Reply = objMsgBoxVoz.Show("¿Desea Crear una Nueva Versión del Presupuesto?", False, True, False, "", "")
                        If Reply <> vbNo Then
                            AnotarVersion()
                        End If
                    End If
                End If

                EditaCabecera()

                RenumerarLineas(False)

                ' HoraPrep is stamped only when a preparer is chosen, both in the field and
                ' directly in PreClientes; single quotes in the document number are doubled for
                ' the SQL literal.
                If sluePreparadoPor.Text <> "" Then
                    txtHoraPrep.Text = Format(Now, "HH:mm")
                    objFunciones.ExecuteSql("UPDATE PreClientes SET HoraPrep='" & Format(Now, "HH:mm") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

                End If

                ' A Rejected rental budget under availability control loses its availability
                ' entries, and the sDispo mark is cleared on all its lines.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    If cboEstado.Text = "Rechazado" Then
                        objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc.Text)
                        objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo='' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                    End If
                End If

                ' Google sync runs only for budgets linked to an event. Drive is updated only when
                ' this budget's bSubidoDrive flag is set and the event has a folder id.
                Dim bSubidoDrive As Boolean = False
                Dim strIdCarpetaDrive As String

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then

                        bSubidoDrive = objFunciones.Vinculo("PreClientes", "bSubidoDrive", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "")
                        If bSubidoDrive Then
                            lstProcesos.Items.Add("Actualizando Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            strIdCarpetaDrive = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "")

                            ' QuitarNulo turns a missing folder id into an empty string, which
                            ' skips the Drive update.
                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, strIdCarpetaDrive, txtCodigo.EditValue, "Presupuesto Cliente", "PreClientes")
                            End If
                        End If
                    End If

                    ' The Calendar update does not depend on the Drive flag; it needs only the
                    ' event link and the user setting.
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()

                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                '----GRUPO AYUNTAMIENTO---------------------------------------------------
                Select Case objConfiguracion.struConfiGeneral.CifEmp
                    ' For these two CifEmp values the notes and the delivery address id are copied
                    ' to CategoriasAyto_Hucha rows whose strNumFactura equals this budget number.
                    ' QuitarNuloN keeps the SQL valid when no address is chosen.
                    Case "B03507647", "B54590831"
                        objFunciones.ExecuteSql("UPDATE CategoriasAyto_Hucha SET strNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "', numCdDomi=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue) & " WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        '----FIN GRUPO AYUNTAMIENTO---------------------------------------------------
                    Case Else

                End Select

                ' Once an invoice number exists, the invoice-creation controls are hidden and the
                ' number is shown. nbCategorizar is hidden here, but the Else branch does not make
                ' it visible again.
                If txtNumFactuPresu.Text <> "" Then
                    lblNumFactuPresu.Visible = True
                    txtNumFactuPresu.Visible = True
                    cmdCrearFacDePresu.Visible = False
                    slueSerieElegida.Visible = False
                    cmdCrear2FacDePresu.Visible = False
                    nbCategorizar.Visible = False
                Else
                    lblNumFactuPresu.Visible = False
                    txtNumFactuPresu.Visible = False
                    cmdCrearFacDePresu.Visible = True
                    slueSerieElegida.Visible = True
                    cmdCrear2FacDePresu.Visible = True
                End If

                ' False is passed for the budget being saved; CAMBIO SERIE passes True only for
                ' the number being replaced.
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, False)

            Case "ALTAS"
                ' A visible version field is increased by one for each new record.
                If txtVersion.Visible Then
                    txtVersion.EditValue = txtVersion.EditValue + 1
                End If
                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A zero number means the next value is drawn from the counter keyed by
                ' "PRESUPUESTOSVENTAS" plus the year, for the chosen series. A zero from Contador
                ' as well ends the save.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                RenumerarLineas(False)

                ' The final number is built from series, year and number. If PreClientes already
                ' holds it, the number field is enabled for manual entry and nothing is saved.
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                obRegName = objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", txtNumeroDoc.Text, 1)
                If Not obRegName.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' Lines entered for a new budget are stored under the user's numeric id as a
                ' placeholder key. They are re-keyed here, after the number is final;
                ' ControlDisponibles, Disponibilidad_Incid and Inciden are re-keyed the same way
                ' below.
                objFunciones.ExecuteSql("UPDATE ConPreClientes SET strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumPresupuesto='" & objFunciones.UsuarioNum & "'")

                ' The incidence text records the new number, the date (empty if none) and the
                ' customer name.
                strIncidencia = "ALTA" & vbCrLf & "Presupuesto Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbCrLf & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc.Text, strIncidencia)

                AltaCabecera()

                ' Reads the counter for this series and year from Contadores, where the series
                ' names the column and NomTabla selects the row.
                lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numerico, ""))

                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumPresupuesto='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Presupuesto Cliente'")
                End If

                ' A version copy of the lines is written only on a final save, not when the user
                ' continues editing.
                If bContinuar = False Then
                    If bCrearVersion = True Then
                        CopiarLineaPresupuesto(txtNumeroDoc.Text, "ConPreClientes", "ConPreClientes_Versiones", txtVersion.EditValue)
                    End If
                End If

                ' The same Google Drive and Calendar sync as in EDITAR, run after the header is
                ' first written.
                Dim bSubidoDrive As Boolean = False
                Dim strIdCarpetaDrive As String

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then

                        bSubidoDrive = objFunciones.Vinculo("PreClientes", "bSubidoDrive", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "")
                        If bSubidoDrive Then
                            lstProcesos.Items.Add("Actualizando Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            strIdCarpetaDrive = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "")

                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, strIdCarpetaDrive, txtCodigo.EditValue, "Presupuesto Cliente", "PreClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()

                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, False)

                ' bPresuOtroCliCRM is used once: it is persisted as bNoCambiaCliDesdeCRM and then
                ' cleared, so later budgets do not inherit it.
                If bPresuOtroCliCRM = True Then
                    objFunciones.ExecuteSql("UPDATE PreClientes SET bNoCambiaCliDesdeCRM=1 WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "' ")
                    bPresuOtroCliCRM = False
                End If

            ' The copy is unlinked from any CRM event. strNumDoc keeps the source number before
            ' txtNumeroDoc is overwritten, because the line query reads from it.
            Case "DUPLICAR"
                Dim strNumDoc As String

                txtIdEvento.EditValue = 0
                iPos = 0

                strNumDoc = txtNumeroDoc.Text
                ' A number already typed by the user is kept; only zero draws from the counter.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                obRegName = objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", txtNumeroDoc.Text, 1)

                If Not obRegName.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                chkImpreso.Checked = False

                Dim Reply As MsgBoxResult
                ' Answering No sets today's date; any other answer keeps the source budget's date.
                Reply = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha del Presupuesto Duplicado?", False, True, False, "", "")
                If Reply = MsgBoxResult.No Then
                    dtFecha.EditValue = Now
                End If
                cboEstado.Text = "Pendiente"
                AbrirFrmEspere()
                ' Rental copies pass the rental start and return dates for the new lines; other
                ' copies pass dtFecha as both dates.
                If chkAlquiler.Checked Then
                    DuplicarLineasDocumentoVenta("Presupuesto Venta", "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(strNumDoc, "'", "''") & "' ORDER BY nNumLineaDocumento ", "nIdConPreCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPresupuesto", txtNumeroDoc.Text, chkAlquiler.Checked, "ConPreClientes", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numPrecio", chkAlquiler.Checked, False, lstProcesos)
                Else
                    DuplicarLineasDocumentoVenta("Presupuesto Venta", "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(strNumDoc, "'", "''") & "' ORDER BY nNumLineaDocumento ", "nIdConPreCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPresupuesto", txtNumeroDoc.Text, False, "ConPreClientes", dtFecha.EditValue, dtFecha.EditValue, "numPrecio", chkAlquiler.Checked, False, lstProcesos)
                End If

                MostrarDetalles()

                ' sCambiosAntiguos supplies the source reference for the incidence text.
                strIncidencia = "DUPLICADO de Presupuesto Venta Nº: " & sCambiosAntiguos & vbCrLf & "NUEVA ALTA:" & vbCrLf & "Presupuesto Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbCrLf & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc.Text, strIncidencia)
                AltaCabecera()
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, False)
                CerrarFrmEspere()
            ' A series change always draws a new number, because the field is zeroed first, and
            ' this branch does not check for an existing record. strNumDocAnt keeps the old number
            ' for CambiarSerie, the incidence, the lock release and the notices.
            Case "CAMBIO SERIE"
                Dim strNumDocAnt As String
                strNumDocAnt = txtNumeroDoc.Text
                iPos = 0

                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                CambiarSerie(strNumDocAnt, txtNumeroDoc.Text, "PreClientes", "ConPreClientes", "strNumPresupuesto", "Pre Ven")

                strIncidencia = "CAMBIO SERIE" & vbCrLf & "Presupuesto Venta Nº: " & strNumDocAnt & " por: " & txtNumeroDoc.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc.Text, strIncidencia)
                ' The lock on the old number is released here; the lock on the new number is
                ' released in the shared tail.
                objBloqueos.EliminaBloqueo("PreClientes", strNumDocAnt, objFunciones.UsuarioNum)
                objAvisosAlquiler.PresupuestosConfirmados(strNumDocAnt, True)
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, False)
                ' The series list is reloaded after the counter has advanced.
                CargarSeries("")

                EditaCabecera()
                slueSerie.Refresh()

            ' Logs the old and new customer, then writes the form to PreClientes by document
            ' number; the "'" argument is passed as the key's quote character.
            Case "CAMBIO CODIGO"
                Application.DoEvents()
                iPos = obRegistros.dsDatos.Tables("PreClientes").Rows.IndexOf(obRegistros.drFila)
                strIncidencia = "CAMBIO DEL " & UCase("Cliente") & vbCrLf & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc.Text, strIncidencia)

                ' iPos is recalculated from the current obRegistros row, as in EDITAR.
                objFunciones.Modificar_Registro(Me, "PreClientes", "strNumPresupuesto", txtNumeroDoc.Text, "'")

            Case "CATEGORIZAR"
                ' This repeats the opening check; in this branch an empty category also clears
                ' bNoCerrar before leaving.
                If cboCategoria.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
                    cboCategoria.ShowPopup()
                    bNoCerrar = False
                    Exit Sub
                End If

                Dim strNumDoc As String

                ' Like DUPLICAR, the new budget gets no event link and a number that must not
                ' already exist.
                txtIdEvento.EditValue = 0
                iPos = 0
                strNumDoc = txtNumeroDoc.Text
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                obRegName = objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", txtNumeroDoc.Text, 1)

                If Not obRegName.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                chkImpreso.Checked = False

                cboEstado.Text = "Pendiente"
                AbrirFrmEspere()

                Dim strSql As String
                Dim dtDomi As DataTable
                Dim drDomi As DataRow

                ' Each CategoriasAyto row for the chosen category becomes one detail line. Its
                ' values go into the line entry fields and AltasLineasDetalle adds it, with
                ' discount 0, one rental day, coefficient 1, no group or subgroup, and the
                ' header's rental dates.
                strSql = "SELECT numId, numCdCliente, strCategoria, strReferencia, strDescripcion, numCantidad, nPorGastos1, nPorGastos2, numPrecio, numImporte, bMediosHumanos FROM CategoriasAyto WHERE strCategoria='" & Replace(cboCategoria.Text, "'", "''") & "'"

                dtDomi = objFunciones.LlenarDataTable(strSql)
                ' With no matching rows, no lines are added and the header is still created.
                If dtDomi.Rows.Count > 0 Then

                    For Each drDomi In dtDomi.Rows

                        txtReferencia.Text = drDomi.Item("strReferencia")
                        txtDescripcion.Text = drDomi.Item("strDescripcion")
                        txtCantidad.Text = drDomi.Item("numCantidad")
                        txtPrecio.Text = drDomi.Item("numPrecio")
                        txtImporte.Text = drDomi.Item("numImporte")
                        txtPorDto.Text = 0
                        txtGrupoRef.Text = ""
                        txtSubGrupoRef.Text = ""
                        dtInicio.EditValue = dtFechaInicio.EditValue
                        dtFin.EditValue = dtFechaDevol.EditValue
                        txtDiasAlq.EditValue = 1
                        slueCoeficientes.EditValue = 1
                        AltasLineasDetalle("", True)
                    Next

                End If


                MostrarDetalles()

                AltaCabecera()

                CerrarFrmEspere()

        End Select

        ' The shared tail runs after every mode that did not exit early.
        VisualizacionBotonesBarra("CONSULTAS")

        If chkAlquiler.Checked Then
            ' A rental control line is added only when the current user's bIncluirPre setting is
            ' True; the current bar mode is passed with it.
            If CBool(objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "")) Then
                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Presupuesto Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            End If
        End If

        ' Incidences entered before the budget had a number are moved from the user-id placeholder
        ' to the real number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")

        BorrarDatos()

        ' Re-saves the event link when there is one; DUPLICAR and CATEGORIZAR zero it, so they
        ' skip this.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE PreClientes SET numIdEvento=" & objFunciones.QuitarNuloN(txtIdEvento.EditValue) & " WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Rental days count both ends: start on day 3 and return on day 7 gives 4 + 1 = 5
                ' days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        cmdBaseImpDto.Visible = False

        ComprobarControlesObligados(True)

        ' obRegistros is re-read from the database, so later navigation and the next EDITAR iPos
        ' lookup use the saved row.
        obRegistros = objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", txtNumeroDoc.Text, 1)

        gridDetalles.Enabled = True
        txtTarifa.Enabled = True

        ' The lock is released after the reload. The lines are then shown again from the database.
        objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        lstProcesos.Items.Add("Cargando Líneas de Detalles del Presupuesto...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()
        MostrarDetalles()

        nbAltaCliPro.Visible = False

        EditarColumnas(False)

        ' On a final save the bar returns to CONSULTAS and record navigation is shown again.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            NavigationAltasRef.SelectedPageIndex = 0
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        MostrarTotales()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            nbFirma.Visible = True
        End If


        ' Clearing modifiedCells and forcing a layout pass redraws the grid without edit
        ' highlighting.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()
        Application.DoEvents()

        ' The counter label is refreshed again because DUPLICAR, CAMBIO SERIE and CATEGORIZAR may
        ' have used the counter.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", CStr(slueSerie.EditValue), "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numerico, ""))

        ComprobarBotonDoc()

        CalcularPartidasEstadisticas(txtNumeroDoc.Text)

        BotonesGris()

        ' Special pricing shows its footer page and highlights the bar button in green.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        ' nbContrato colors are adjusted only for the Calmness and Sharpness skin palettes; other
        ' palettes keep their current colors.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.nbContrato.Appearance.BackColor = Color.WhiteSmoke
            Me.nbContrato.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.nbContrato.Appearance.BackColor = Color.Transparent
            Me.nbContrato.Appearance.ForeColor = Color.White
        End If

        ' Editar reopens the record when continuing. bCrearVersion is cleared afterwards, so the
        ' next save makes a version only if it is requested again.
        If bContinuar Then
            Editar()
        End If
        bCrearVersion = False

        ' Hora is written directly with the current HH:mm, independent of the header save.
        objFunciones.ExecuteSql("UPDATE PreClientes SET Hora='" & Format(Now, "HH:mm") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

        NotificacionesBarra()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
        lstProcesos.Items.Clear()
        NavigationFrameDetalle.SelectedPageIndex = 0

        ' The general expenses box stays visible only while it is checked.
        If chkGastosGenerales.Checked = False Then
            chkGastosGenerales.Visible = False
        End If

        ControlInfoModo()
        ' Saving is finished, so the form may close again.
        bNoCerrar = False

        ' The group, subgroup and group-image columns are hidden after every save.
        gridDetallesView.Columns.Item("GrupoRef").Visible = False
        gridDetallesView.Columns.Item("SubGrupoRef").Visible = False
        gridDetallesView.Columns.Item("imgGrupoRef").Visible = False

        BloquearControlesCONSULTA(False)


        BloquearDesbloquear(False)
    End Sub


End Class
