' Validates and saves the supplier invoice being edited on the form, then switches the form back
' to browsing it. The single method checks the entered data first and then branches on the toolbar
' mode (EDITAR, ALTAS, DUPLICAR, CAMBIO SERIE, CAMBIO CODIGO) to write the header, lines and
' change log. Afterwards it reloads the saved record and its lines, and refreshes totals, counters
' and control states. The form-level flag bNoCerrar is held True while the save runs and is
' cleared on the later exits and at the end. Any failed check shows a spoken message and leaves
' the form in its current mode.
Imports Funciones
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When bContinuar is True the form goes straight back into edit mode after saving (see the
    ''' Editar call near the end); when False it returns to query mode.
    ''' </summary>
    Private Sub Validar(bContinuar As Boolean)
        Dim objResultado As struDatos

        ' With no supplier chosen, nothing is validated or saved; the supplier lookup popup is
        ' opened so the user can pick one.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        Else
            ' The date order is only checked when both dates hold valid dates. A start date later
            ' than the return date is replaced by the return date and the save stops, so the user
            ' must validate again.
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                    objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución")
                    dtFechaInicio.EditValue = dtFechaDevol.EditValue
                    Exit Sub
                End If
            End If

            ' An invoice must have at least one detail row in the grid before it can be saved.
            If GridDetallesView.RowCount = 0 Then
                objMsgBoxVoz.Show("No se puede Validar una Factura sin líneas de Detalles", , , , "Introduzca al menos una Anotación")
                Exit Sub
            End If

            ' The supplier's own document number is required only when the general configuration
            ' flag PedirNumDocCompra is set; otherwise it may stay empty.
            If txtSuDocumento.Text = "" And objConfiguracion.struConfiGeneral.PedirNumDocCompra Then
                objMsgBoxVoz.Show("Introduzca el Número de Factura del Provedor")
                txtSuDocumento.Focus()
                Exit Sub
            End If

            Dim nCodPro As Long, dtResul As DataTable, drResul As DataRow
            Dim drProvee As Object

            ' bNoCerrar stays True until the save finishes or stops at one of the later checks.
            bNoCerrar = True

            'Comprobamos que no existe el Numero con el suDocumento
            drProvee = (slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue))

            If slueNombre.Text <> "" Then
                If txtSuDocumento.Text <> "" Then
                    ' The supplier code is read from the first column of the lookup row that
                    ' matches the selected key.
                    nCodPro = CType(drProvee, DataRowView).Row.ItemArray(0)

                    ' Looks for the same supplier document number from the same supplier, limited
                    ' to invoices whose strNumFactura has the form's year in characters 2 to 5.
                    ' Single quotes in the typed number are doubled so the value stays inside the
                    ' SQL literal.
                    dtResul = objFunciones.LlenarDataTable("SELECT strNumFactura, strSuDocumento FROM FacProveedores WHERE strSuDocumento='" & Replace(txtSuDocumento.Text, "'", "''") &
                                                     "' AND numCdProvedor=" & nCodPro & " AND SUBSTRING(strNumFactura, 2, 4) = '" & TextoSql(txtAño.EditValue) & "'")
                    ' Only the first matching row is examined.
                    If dtResul.Rows.Count > 0 Then
                        drResul = dtResul.Rows(0)
                        ' A match on the invoice being saved is not a duplicate, so editing an
                        ' invoice keeps its own supplier number. A duplicate needs its own.
                        If drResul("strNumFactura") <> txtNumeroDoc.Text OrElse CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Then
                            ' The match is compared again in code, so only a value equal to the
                            ' typed text under the VB string comparison blocks the save.
                            If drResul("strSuDocumento") = txtSuDocumento.Text Then
                                objMsgBoxVoz.Show("El Número de la Factura ya existe")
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

            ' Before saving, the detail frame switches to its progress page and the process list
            ' is emptied, so the steps that follow can show their messages there.
            NavigationFrameDetalle.SelectedPageIndex = 6
            NavigationAltasRef.SelectedPageIndex = 0
            lstProcesos.Items.Clear()

            AsignarValoresDefecto()
            ' A True result from ControlForm on the validation provider stops the save, leaving
            ' the form editable.
            If objFunciones.ControlForm(DxValidationProvider1) Then
                bNoCerrar = False
                Exit Sub
            End If

            txtHora.Text = Format(Now, "HH:mm")
            Select Case CtlBarraMtoGestion1.ModoBarra
                Case "EDITAR"
                    ' iPos is the position of the current record in the loaded FacProveedores
                    ' table; ControlCambios uses it to compare old and new values before
                    ' EditaCabecera writes the header.
                    iPos = obRegistros.dsDatos.Tables("FacProveedores").Rows.IndexOf(obRegistros.drFila)
                    objControlcambios.ControlCambios(Me, "Editar", "FacProveedores", obRegistros.dsDatos, iPos, objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, True)
                    EditaCabecera()
                    RenumerarLineas(False)

                    ' The preparation time is stamped both on screen and in the database only when
                    ' someone is set as preparer.
                    If sluePreparadoPor.Text <> "" Then
                        txtHoraPrep.Text = Format(Now, "HH:mm")
                        objFunciones.ExecuteSql("UPDATE FacProveedores SET HoraPrep='" & Format(Now, "HH:mm") &
                                   "' WHERE strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'")
                    End If

                Case "ALTAS"
                    txtRealizadoPor.Text = objFunciones.Usuario
                    iPos = 0
                    ' A number of 0 means no number was entered, so the next value is taken from
                    ' the counter for this year and series. A counter that still returns 0 stops
                    ' the save.
                    If CInt(txtNumero.EditValue) = 0 Then
                        txtNumero.EditValue = objFunciones.Contador("FACTURACOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                        If CInt(txtNumero.EditValue) = 0 Then
                            bNoCerrar = False
                            Exit Sub
                        End If
                    End If
                    RenumerarLineas(False)
                    txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                    ' A non-Nothing dsDatos means an invoice with the composed number already
                    ' exists, so the user is asked for another number.
                    objResultado = objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.String)
                    If objResultado.dsDatos Is Nothing = False Then
                        objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número")
                        txtNumero.Enabled = True
                        txtNumero.Focus()
                        bNoCerrar = False
                        Exit Sub
                    End If
                    ' Detail lines entered for a new invoice are stored under the user's temporary
                    ' number (UsuarioNum); they are moved to the real invoice number before the
                    ' header is created.
                    objFunciones.ExecuteSql("UPDATE ConFacProveedores SET strNumFactura='" & TextoSql(txtNumeroDoc.Text) &
                                   "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'")
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc.Text, "ALTA" & vbNewLine & "Factura Compra Nº: " & txtNumeroDoc.Text & _
                                                        "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text)
                    AltaCabecera()
                    lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.String, NumTipoDato.Numerico, "")
                Case "DUPLICAR"
                    Dim sNumAntiguo As String
                    Dim resultado2 As MsgBoxResult

                    ' The event link is reset so a duplicate never inherits it; with 0 the
                    ' numIdEvento update further down is skipped.
                    txtIdEvento.EditValue = 0
                    iPos = 0
                    ' The source invoice number is kept before renumbering because its lines are
                    ' copied from it below.
                    sNumAntiguo = txtNumeroDoc.Text

                    If CInt(txtNumero.EditValue) = 0 Then
                        txtNumero.EditValue = objFunciones.Contador("FACTURACOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                        If CInt(txtNumero.EditValue) = 0 Then
                            bNoCerrar = False
                            Exit Sub
                        End If
                    End If

                    txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                    objResultado = objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.String)
                    If objResultado.dsDatos Is Nothing = False Then
                        objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro")
                        txtNumero.Focus()
                        bNoCerrar = False
                        Exit Sub
                    End If
                    ' A duplicate starts as neither printed nor posted to accounts.
                    chkImpreso.Checked = False
                    chkContabilizada.Checked = False

                    resultado2 = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha de la Factura Duplicada?", , True)
                    If resultado2 = MsgBoxResult.No Then
                        dtFecha.EditValue = Now
                    End If

                    'Abre espere
                    AbrirFrmEspere()

                    ' Rental invoices copy their lines with the rental start and return dates;
                    ' other invoices use the invoice date for both.
                    If chkAlquiler.Checked Then
                        DuplicarLineasDocumentoVenta("Factura Compra", "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & TextoSql(sNumAntiguo) &
                                        "' ORDER BY nNumLineaDocumento ", "nIdConFacProve", txtAño.EditValue, slueSerie.EditValue, "strNumFactura",
                                        txtNumeroDoc.Text, chkAlquiler.Checked, "ConFacProveedores", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numCoste",
                                        chkAlquiler.Checked, False, lstProcesos)
                    Else
                        DuplicarLineasDocumentoVenta("Factura Compra", "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & TextoSql(sNumAntiguo) &
                                        "' ORDER BY nNumLineaDocumento ", "nIdConFacProve", txtAño.EditValue, slueSerie.EditValue, "strNumFactura",
                                        txtNumeroDoc.Text, False, "ConFacProveedores", dtFecha.EditValue, dtFecha.EditValue, "numCoste",
                                       chkAlquiler.Checked, False, lstProcesos)
                    End If

                    MostrarDetalles()
                    ' sCambiosAntiguos is a form field that supplies the old invoice text for the
                    ' log entry.
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc.Text, "DUPLICADO de Factura Compra Nº: " & sCambiosAntiguos & _
                                                        vbNewLine & "NUEVA ALTA:" & vbNewLine & "Factura Compra Nº: " & txtNumeroDoc.Text & _
                                                        "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text)
                    ' The header is inserted only after the lines have been copied and reloaded.
                    AltaCabecera()
                    'Cerrado espere
                    CerrarFrmEspere()

                Case "CAMBIO SERIE"
                    Dim sNumAntiguo As String
                    sNumAntiguo = txtNumeroDoc.Text

                    iPos = 0
                    ' A series change always takes a fresh number from the new series' counter,
                    ' ignoring any number already on the form.
                    txtNumero.EditValue = 0
                    txtNumero.EditValue = objFunciones.Contador("FACTURACOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                    txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                    ' CambiarSerie moves the header and the ConFacProveedores lines from the old
                    ' number to the new one.
                    CambiarSerie(sNumAntiguo, txtNumeroDoc.Text, "FacProveedores", "ConFacProveedores", "strNumFactura", "Fac Com")
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc.Text, "CAMBIO SERIE" & vbNewLine & "Factura Compra Nº: " &
                                                        sNumAntiguo & " por: " & txtNumeroDoc.Text)

                    ' The lock and the supplier due-date rows of the old number are removed;
                    ' CrearVtoAsiento runs later for the new number.
                    objBloqueos.EliminaBloqueo("FacProveedores", sNumAntiguo, objFunciones.UsuarioNum)
                    objFunciones.ExecuteSql("DELETE FROM VtosProveedores WHERE strNumFactura='" & TextoSql(sNumAntiguo) & "'")
                    CargarSeries("")
                    slueSerie.Refresh()

                Case "CAMBIO CODIGO"
                    ' A supplier change only logs old and new supplier names and rewrites the
                    ' header record in place.
                    iPos = obRegistros.dsDatos.Tables("FacProveedores").Rows.IndexOf(obRegistros.drFila)
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc.Text, "CAMBIO DEL " & UCase("Proveedor") & vbNewLine & _
                                                        sCambiosAntiguos & " por " & slueNombre.Text)
                    objFunciones.Modificar_Registro(Me, "FacProveedores", "strNumFactura", txtNumeroDoc.Text, "'")
            End Select
            VisualizacionBotonesBarra("CONSULTAS")
            ' Incidents recorded under the user's temporary number are reassigned to the saved
            ' invoice.
            objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & TextoSql(txtNumeroDoc.Text) & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")

            BorrarDatos()

            If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                objFunciones.ExecuteSql("UPDATE FacProveedores SET numIdEvento=" & CLng(objFunciones.QuitarNuloN(txtIdEvento.EditValue)) & " WHERE strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'")
            End If

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                ' Rental days count both ends inclusively: start and return on the same day give
                ' 1, three days apart give 4.
                If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If

            ComprobarControlesObligados(True)
            ' The saved invoice is read back from the database so obRegistros matches what was
            ' stored.
            obRegistros = objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.String)
            GridDetalles.Enabled = True

            ' The edit lock on the saved invoice is released.
            objBloqueos.EliminaBloqueo("FacProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            lstProcesos.Items.Add("Cargando Líneas de Detalles de la Factura...")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            ' DoEvents lets the progress message repaint before the lines are loaded.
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
            ' Totals are refreshed first, then the due dates and accounting entry are created from
            ' the saved invoice.
            CrearVtoAsiento()
            modifiedCells.Clear()
            GridDetallesView.LayoutChanged()

            Application.DoEvents()

            ' Shows the counter's current value for this series and year after the save.
            lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.String, NumTipoDato.Numerico, "")
            ComprobarBotonDoc()

            CalcularPartidasEstadisticas(txtNumeroDoc.Text)

            BotonesGris()

            ' Invoices that use special prices open the footer page for them and highlight the
            ' special-prices button.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceAnularPend.Visible = False

            If bContinuar = True Then Editar()

            ' The stored save time is written again after the follow-up steps have run.
            objFunciones.ExecuteSql("UPDATE FacProveedores SET Hora='" & Format(Now, "HH:mm") & "' WHERE strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'")
            NotificacionesBarra()

            ' The entry panel is hidden, its show button is offered again, and the detail frame
            ' returns to its first page.
            cmdOcultarPanelAltas.Visible = False
            cmdMostrarPanelAltas.Visible = True
            NavigationAltasRef.Visible = False
            lstProcesos.Items.Clear()
            NavigationFrameDetalle.SelectedPageIndex = 0

            ControlInfoModo()
            ' The save is complete, so the form may be closed again.
            bNoCerrar = False
            GridDetallesView.Columns("GrupoRef").Visible = False
            GridDetallesView.Columns("SubGrupoRef").Visible = False
            GridDetallesView.Columns("imgGrupoRef").Visible = False

            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
        End If

    End Sub

End Class
