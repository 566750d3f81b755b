' Validates a supplier purchase order on the form and saves it, following the toolbar mode: edit,
' new, duplicate, series change or supplier change. Checks run first: the order has lines, a
' supplier is chosen, the start date is not after the return date, a supplier document number is
' present when configuration requires it, and no other order from that supplier in the same year
' has that document number. Each mode then writes the header and related rows, and several
' branches rename rows stored under the user number to the final order number. Shared steps then
' reload the record, release the lock, refresh lines and totals, and put the form back in query
' mode unless bContinuar asks to keep editing.
Imports System.Net.Mail
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmPedidosProve
    Inherits XtraForm

    ''' <summary>
    ''' When bContinuar is True, the toolbar is not switched to CONSULTAS and Editar() is called
    ''' after saving, so the saved order reopens for editing.
    ''' </summary>
    Private Sub Validar(bContinuar As Boolean)

        ' An order with no detail rows is refused before anything is written.
        If GridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Pedido sin líneas de Detalles", , , , "Introduzca al menos una Anotación")
            Exit Sub
        End If

        ' An empty supplier opens the lookup popup to pick one, with no message.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' Checked only when both editors hold dates. For example, start on the 10th and return on
        ' the 5th moves the start to the 5th and stops the save so the user can review it.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        If objConfiguracion.struConfiGeneral.PedirNumDocCompra Then
            If txtSuDocumento.Text = "" Then
                objMsgBoxVoz.Show("Introduzca el Número de Factura del Proveedor")
                txtSuDocumento.Focus()
                Exit Sub
            End If
        End If

        ' From here on, each Exit Sub first resets bNoCerrar to False, and the end of the method
        ' does the same.
        bNoCerrar = True

        ' The row comes from the lookup's data source for the selected key, and its first column
        ' is used as the supplier id below.
        Dim oRow As Object = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)

        If slueNombre.Text <> "" Then
            If txtSuDocumento.Text <> "" Then
                Dim lIdCliente As Long = CType(oRow, DataRowView).Row.ItemArray(0)

                ' Same document number, same supplier, and four characters of strNumPedido from
                ' position 2 equal to the year. For example, year 2024 matches an order number
                ' whose characters 2 to 5 are "2024". Single quotes are doubled before the text is
                ' placed in the SQL.
                Dim dt As DataTable = objFunciones.LlenarDataTable("SELECT strNumPedido, strSuDocumento FROM PedProveedores " &
                                                           "WHERE strSuDocumento='" & Replace(txtSuDocumento.Text, "'", "''") & "' AND numCdProvedor=" & lIdCliente & " AND SUBSTRING(strNumPedido, 2, 4) = '" & TextoSql(txtAño.EditValue) & "'")
                If dt.Rows.Count > 0 Then
                    Dim row As DataRow = dt.Rows(0)
                    ' Only the first matching row is examined, and a match on this same order is
                    ' not a duplicate, except when duplicating it.
                    If row("strNumPedido") <> txtNumeroDoc.Text OrElse CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Then
                        If row("strSuDocumento") = txtSuDocumento.Text Then
                            objMsgBoxVoz.Show("El Número de Pedido ya existe")
                            txtSuDocumento.Focus()
                            bNoCerrar = False
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Else
            bNoCerrar = False
            Exit Sub
        End If

        ' lstProcesos shows progress messages during the save. The detail frame goes to page 6
        ' here and back to page 0 near the end.
        NavigationFrameDetalle.SelectedPageIndex = 6
        NavigationAltasRef.SelectedPageIndex = 0
        lstProcesos.Items.Clear()

        ' Defaults are filled before the validation provider runs. A True result from ControlForm
        ' means a required field is empty and stops the save.
        AsignarValoresDefecto()

        ' Obligado relleno de campos
        If objFunciones.ControlForm(DxValidationProvider1) Then
            bNoCerrar = False
            Exit Sub
        End If

        txtHora.Text = Format(Now, "HH:mm")

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                ' iPos is the position of the current row in the loaded data set, used by the
                ' change log. The new, duplicate and series branches set it to 0.
                iPos = obRegistros.dsDatos.Tables("PedProveedores").Rows.IndexOf(obRegistros.drFila)

                ' The change log is taken before EditaCabecera writes the header, so it can
                ' compare against the values still held in the data set.
                objControlcambios.ControlCambios(Me, "Editar", "PedProveedores", obRegistros.dsDatos, iPos, objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, True)


                EditaCabecera()

                RenumerarLineas(False)

                ' The preparation time is stamped in the form and in the database only when
                ' someone is set as preparer.
                If sluePreparadoPor.Text <> "" Then
                    txtHoraPrep.Text = Format(Now, "HH:mm")
                    objFunciones.ExecuteSql("UPDATE PedProveedores SET HoraPrep='" & Format(Now, "HH:mm") & "' WHERE strNumPedido='" & TextoSql(txtNumeroDoc.Text) & "'")
                End If

                ' The calendar is updated only for an order linked to an event (non-zero id) and
                ' when the user's option is on. DoEvents lets the progress list repaint before the
                ' call.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        System.Windows.Forms.Application.DoEvents()

                        modGoogleDrive.ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                If chkAlquiler.Checked Then
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text)
                End If

            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario

                iPos = 0

                ' A zero number means a new one is taken from the counter named by year, e.g.
                ' "PEDIDOSCOMPRAS2024", for the chosen series. If the counter still yields 0, the
                ' save stops.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                RenumerarLineas(False)

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                ' A non-Nothing data set means an order with this composed number already exists.
                ' The number field is enabled so the user can type another.
                Dim struDatos As struDatos = objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", txtNumeroDoc.Text)
                If Not struDatos.dsDatos Is Nothing Then

                    objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe ", , , , " Introduzca otro Número")

                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub

                End If

                ' Lines entered before the order had a number are stored under the user number.
                ' They are moved to the final number before the header is inserted.
                objFunciones.ExecuteSql("UPDATE ConPedProveedores SET strNumPedido='" & TextoSql(txtNumeroDoc.Text) & "' WHERE strNumPedido='" & TextoSql(objFunciones.UsuarioNum) & "'")

                Dim sCambios As String = "ALTA" & vbNewLine &
                            "Pedido Compra Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine &
                            slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc.Text, sCambios)

                AltaCabecera()

                ' The label shows the counter's current value for this series and year after the
                ' number is consumed.
                lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), 1, 0))

                ' Availability rows and their incidents, created under the user number, are moved
                ' to the new order only when availability control is configured and the order is a
                ' rental.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedidoProve='" & TextoSql(txtNumeroDoc.Text) & "' WHERE strNumPedidoProve='" & TextoSql(objFunciones.UsuarioNum) & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & TextoSql(txtNumeroDoc.Text) & "' WHERE strNumDoc='" & TextoSql(objFunciones.UsuarioNum) & "' AND strTipoDoc='Pedido Proveedor'")
                End If

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        System.Windows.Forms.Application.DoEvents()

                        modGoogleDrive.ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                If chkAlquiler.Checked Then
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text)
                End If


            Case "DUPLICAR"
                ' The copy is not linked to the original's calendar event.
                txtIdEvento.EditValue = 0

                iPos = 0

                ' The original number is kept because the line copy below reads the original's
                ' lines after txtNumeroDoc has changed.
                Dim sDocOriginal As String = txtNumeroDoc.Text

                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                Dim struDatos As struDatos = objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", txtNumeroDoc.Text)
                If Not struDatos.dsDatos Is Nothing Then

                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro")

                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                chkImpreso.Checked = False

                ' The original date is kept unless the user answers No, in which case today is
                ' used.
                Dim x As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha del Pedido Duplicado?", , True)
                If x = MsgBoxResult.No Then
                    dtFecha.EditValue = Now
                End If

                AbrirFrmEspere()

                ' Rental orders copy lines with the rental start and return dates. Other orders
                ' pass the order date for both.
                If chkAlquiler.Checked Then
                    modCalculos.DuplicarLineasDocumentoVenta("Pedido Compra", "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & TextoSql(sDocOriginal) & "' ORDER BY nNumLineaDocumento ", "nIdConPedProve", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc.Text, chkAlquiler.Checked, "ConPedProveedores", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numCoste", chkAlquiler.Checked,, lstProcesos)
                Else
                    modCalculos.DuplicarLineasDocumentoVenta("Pedido Compra", "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & TextoSql(sDocOriginal) & "' ORDER BY nNumLineaDocumento ", "nIdConPedProve", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc.Text, False, "ConPedProveedores", dtFecha.EditValue, dtFecha.EditValue, "numCoste", chkAlquiler.Checked,, lstProcesos)
                End If

                MostrarDetalles()

                ' sCambiosAntiguos is not set in this method, and its current value is written
                ' into the log text.
                Dim sCambios As String = "DUPLICADO de Pedido Compra Nº: " & sCambiosAntiguos & vbNewLine &
                            "NUEVA ALTA:" & vbNewLine &
                            "Pedido Compra Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine &
                            slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc.Text, sCambios)

                AltaCabecera()

                If chkAlquiler.Checked Then
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text)
                End If

                CerrarFrmEspere()

            Case "CAMBIO SERIE"
                Dim sDocAnterior As String = txtNumeroDoc.Text

                ' Pending rental notices are first processed for the old number with the extra
                ' flag. If no new number can be drawn, they are processed again for the old number
                ' without it.
                If chkAlquiler.Checked Then
                    objAvisosAlquiler.SalidasPendientesProve(sDocAnterior, True)
                End If

                iPos = 0
                ' A change of series always draws a new number from the counter of the selected
                ' series and year. As in ALTAS, a zero result stops the save.
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    If chkAlquiler.Checked Then objAvisosAlquiler.SalidasPendientesProve(sDocAnterior)
                    bNoCerrar = False
                    Exit Sub
                End If
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                ' The header and lines move from the old number to the new one, so the lock on the
                ' old number is released separately below.
                modCalculos.CambiarSerie(sDocAnterior, txtNumeroDoc.Text, "PedProveedores", "ConPedProveedores", "strNumPedido", "Ped Com")

                Dim sCambios As String = "CAMBIO SERIE" & vbNewLine &
                            "Pedido Compra Nº: " & sDocAnterior & " por: " & txtNumeroDoc.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc.Text, sCambios)

                objBloqueos.EliminaBloqueo("PedProveedores", sDocAnterior, objFunciones.UsuarioNum)

                If chkAlquiler.Checked Then
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text)
                End If

                ' The series list is reloaded so the lookup reflects the changed counters.
                CargarSeries()

                slueSerie.Refresh()

            Case "CAMBIO CODIGO"
                ' In a supplier change, the log records the previous supplier text held in
                ' sCambiosAntiguos next to the new name, then the header row is updated in place.
                iPos = obRegistros.dsDatos.Tables("PedProveedores").Rows.IndexOf(obRegistros.drFila)
                Dim sCambios As String = "CAMBIO DEL " & UCase("Proveedor") & vbNewLine &
                                        sCambiosAntiguos & " por " & slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc.Text, sCambios)

                objFunciones.Modificar_Registro(Me, "PedProveedores", "strNumPedido", txtNumeroDoc.Text)
        End Select


        VisualizacionBotonesBarra("CONSULTAS")

        If chkAlquiler.Checked Then
            modCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        End If

        ' Incidents recorded under the user number during this session are reassigned to the
        ' order, whatever the mode.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & TextoSql(txtNumeroDoc.Text) & "' WHERE nNumDocumento='" & TextoSql(objFunciones.UsuarioNum) & "'")

        BorrarDatos()

        ' The event id is written only when non-zero, so an order without an event keeps its
        ' stored value.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE PedProveedores SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumPedido='" & TextoSql(txtNumeroDoc.Text) & "'")
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

            If chkAlquiler.Checked Then
                ' Rental days count both ends, e.g. start on the 1st and return on the 3rd gives
                ' 3.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If
        ComprobarControlesObligados(True)

        ' The record is reloaded so the next edit or navigation works on the saved row rather than
        ' the pre-save copy.
        obRegistros = objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", txtNumeroDoc.Text)

        GridDetalles.Enabled = True

        ' The lock is released under the current number, which in the series branch is the new
        ' one.
        objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        lstProcesos.Items.Add("Cargando Líneas de Detalles del Pedido...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        System.Windows.Forms.Application.DoEvents()

        MostrarDetalles()

        nbAltaCliPro.Visible = False

        EditarColumnas(False)

        ' Without bContinuar, the form returns to query mode and record navigation is shown again.
        If bContinuar = False Then

            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"

            NavigationAltasRef.SelectedPageIndex = 0
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        MostrarTotales()

        ' Cell edits tracked during this session are discarded now that they are saved.
        modifiedCells.Clear()

        GridDetallesView.LayoutChanged()

        System.Windows.Forms.Application.DoEvents()

        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), 1, 0))

        ComprobarBotonDoc()

        CalcularPartidasEstadisticas(txtNumeroDoc.Text)

        BotonesGris()

        ' When special prices are in use, the footer shows their page and the toolbar button is
        ' highlighted.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White

        End If

        If bContinuar = True Then
            Editar()
        End If

        ' The save time is written to the header in every mode, after the form has been refreshed.
        objFunciones.ExecuteSql("UPDATE PedProveedores SET Hora='" & Format(Now, "HH:mm") & "' WHERE strNumPedido='" & TextoSql(txtNumeroDoc.Text) & "'")

        NotificacionesBarra()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        lstProcesos.Items.Clear()

        NavigationFrameDetalle.SelectedPageIndex = 0

        ControlInfoModo()

        bNoCerrar = False

        ' The group columns are hidden again, whatever state the edit left them in.
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

        BloquearControlesCONSULTA(False)

        BloquearDesbloquear(False)

    End Sub

End Class
