' Validates and saves the customer invoice open in the form, choosing the work by the mode text
' held in the maintenance toolbar: edit, new, duplicate, series change, customer change or
' categorize. Guard checks run first and leave the form untouched when they fail. Defaults are
' then filled in and the validation provider runs before the mode branch writes the header and
' lines. A common tail follows. It re-keys temporary incident rows from the user's provisional
' number to the final invoice number, reloads obRegistros, releases the record lock and
' recalculates totals and due dates. Finally it returns to query mode or reopens editing,
' depending on bContinuar.
#Region "Imports"
Imports DevExpress.Charts.Native
Imports DevExpress.Data.PivotGrid
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Fields
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList.Nodes.Operations

#End Region

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"
#End Region

#Region "Metodos Generales"

    ''' <summary>
    ''' bContinuar decides the ending: False puts the toolbar in CONSULTAS mode and shows the record
    ''' navigation buttons, while True calls Editar so the saved invoice reopens for editing.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        ' In CATEGORIZAR mode a category is required before anything else runs, so a missing one
        ' exits without setting bNoCerrar or clearing the progress list.
        If CtlBarraMtoGestion1.ModoBarra = "CATEGORIZAR" Then
            If cboCategoria.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
                cboCategoria.ShowPopup()
                Exit Sub
            End If
        End If
        ' The guards run in a fixed order: an empty detail grid, then a missing customer name,
        ' then inverted rental dates. A missing customer only opens the lookup popup and shows no
        ' message.
        If GridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar una Factura sin Líneas de Detalles" & Chr(13) & Chr(10) & "Introduzca al menos una Anotación", False, False, False, "", "")
            Exit Sub
        ElseIf slueNombre.Text = "" Then
            slueNombre.ShowPopup()
            Exit Sub
        ElseIf IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                ' The start date is set to the return date so the next attempt passes, e.g. a
                ' start of the 10th and a return of the 8th leave both on the 8th, and the user
                ' must validate again.
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' bNoCerrar stays True while saving; every Exit Sub taken after this point sets it back to
        ' False, as does the end of the method.
        bNoCerrar = True
        NavigationFrameDetalle.SelectedPageIndex = 6
        NavigationAltasRef.SelectedPageIndex = 0

        ' lstProcesos serves as a progress log; each message added later is selected and followed
        ' by DoEvents so it paints during the slow steps.
        lstProcesos.Items.Clear()

        ' Defaults are assigned before ControlForm runs the validation provider, so filled
        ' defaults count toward required fields.
        AsignarValoresDefecto()

        ' A True result from ControlForm stops the save with nothing written.
        If objFunciones.ControlForm(DxValidationProvider1) = True Then
            bNoCerrar = False
            Exit Sub
        End If

        ' The textbox time is stamped before saving; the same time is written straight to
        ' FacClientes again near the end.
        txtHora.Text = Format(Now, "HH:mm")

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                ' iPos is the index of the loaded row in the FacClientes table. Change control
                ' runs with it before EditaCabecera writes the header and before obRegistros is
                ' reloaded at the end.
                iPos = obRegistros.dsDatos.Tables("FacClientes").Rows.IndexOf(obRegistros.drFila)
                objControlcambios.ControlCambios(Me, "Editar", "FacClientes", obRegistros.dsDatos, iPos, objFunciones.Usuario,
                                                 "FACTURAS VENTAS", txtNumeroDoc, True)

                EditaCabecera()
                RenumerarLineas(False)

                ' The preparation time is stamped only when a preparer is chosen, both in the
                ' textbox and directly in the table row.
                If sluePreparadoPor.Text <> "" Then
                    txtHoraPrep.Text = Format(Now, "HH:mm")
                    objFunciones.ExecuteSql("UPDATE FacClientes SET HoraPrep='" & Format(Now, "HH:mm") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

                ' Google sync runs only for invoices linked to an event, meaning a nonzero id.
                ' Drive is updated only when the invoice row's bSubidoDrive flag is true and the
                ' event has a folder id. The calendar update depends only on its own setting.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        Dim nAccion As Boolean = CBool(objFunciones.Vinculo("FacClientes", "bSubidoDrive", "strNumFactura", txtNumeroDoc.Text,
                                 Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Cadena, ""))

                        If nAccion = True Then
                            lstProcesos.Items.Add("Actualizando Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            Dim nGoogleIdCarpeta As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue,
                                        Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")

                            If objFunciones.QuitarNulo(nGoogleIdCarpeta) <> "" Then
                                Call ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, nGoogleIdCarpeta, txtCodigo.EditValue,
                                                            "Factura Cliente", "FacClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()

                        Call ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                ' Only for the two listed company CIFs is the notes and delivery address row in
                ' CategoriasAyto_Hucha updated. Notes pass through CaracterNoValido, and the
                ' address id is concatenated as a number.
                Select Case objConfiguracion.struConfiGeneral.CifEmp
                    Case "B03507647", "B54590831"
                        objFunciones.ExecuteSql("UPDATE CategoriasAyto_Hucha SET strNotas='" & objFunciones.CaracterNoValido(memNotas.Text) _
                            & "', numCdDomi=" & slueDomiEnvio.EditValue & " WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                    Case Else
                        ' No es necesario hacer nada en este caso
                End Select

            ' New invoice: the current user is recorded as operator, and iPos is 0 because the
            ' record is not yet in the loaded table.
            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario  '<== Asignamos el Operario.
                iPos = 0

                ' A number of 0 means none is assigned yet, so the next one comes from the counter
                ' named "FACTURAVENTAS" plus the year, for the chosen series. A counter result of
                ' 0 aborts the save.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                RenumerarLineas(False)
                ' The document number is composed from series, year and number and then looked up.
                ' A hit means the number is taken, so the number field is enabled for manual
                ' entry.
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                Dim xRs As Funciones.struDatos = objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", txtNumeroDoc.Text, 1)

                If xRs.dsDatos Is Nothing = False Then
                    objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' Lines entered on a new invoice were stored under the user's UsuarioNum as a
                ' provisional invoice number. They are re-keyed to the final number before the
                ' header is inserted.
                objFunciones.ExecuteSql("UPDATE ConFacClientes SET strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(objFunciones.UsuarioNum, "'", "''") & "'")
                Dim sCambios As String = "ALTA" & Chr(13) & Chr(10) & "Factura Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " _
                    & objFunciones.QuitarNulo(dtFecha.EditValue) & Chr(13) & Chr(10) & slueNombre.Text

                ' The change-log entry is written before AltaCabecera inserts the header.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc.Text, sCambios)

                AltaCabecera()
                lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue),
                                             "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

                ' The same Google sync as in editing runs here after the header exists, so
                ' bSubidoDrive is read from the new row.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        Dim nAccion As Boolean = CBool(objFunciones.Vinculo("FacClientes", "bSubidoDrive", "strNumFactura", txtNumeroDoc.Text,
                                 Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Cadena, ""))

                        If nAccion = True Then
                            lstProcesos.Items.Add("Actualizando Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            Dim nGoogleIdCarpeta As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue,
                                        Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")

                            If objFunciones.QuitarNulo(nGoogleIdCarpeta) <> "" Then
                                Call ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc.Text, nGoogleIdCarpeta, txtCodigo.EditValue,
                                                                    "Factura Cliente", "FacClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()

                        Call ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

            ' Duplicate: the copy is detached from any event, and the source number is kept in
            ' sNumAntiguo to select the lines to copy.
            Case "DUPLICAR"
                txtIdEvento.EditValue = 0
                iPos = 0

                Dim sNumAntiguo As String = txtNumeroDoc.Text

                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                Dim xRs As Funciones.struDatos = objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", txtNumeroDoc.Text, 1)

                If xRs.dsDatos Is Nothing = False Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' The copy starts as neither printed nor posted.
                chkImpreso.Checked = False
                chkContabilizada.Checked = False

                ' Answering No replaces the source date with the current date and time; Yes keeps
                ' it.
                Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha de la Factura Duplicada?", False, True, False, "", "")
                If nRespuesta = MsgBoxResult.No Then
                    dtFecha.EditValue = Now
                End If

                AbrirFrmEspere()

                ' Rental invoices copy the lines with the rental start and return dates and the
                ' rental flag. Other invoices pass the invoice date as both dates and False as the
                ' rental argument.
                If chkAlquiler.Checked = True Then
                    DuplicarLineasDocumentoVenta("Factura Venta", "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumAntiguo, "'", "''") & "' ORDER BY nNumLineaDocumento ",
                                                 "nIdConFacCliente", txtAño.EditValue, slueSerie.EditValue, "strNumFactura", txtNumeroDoc.Text,
                                                 chkAlquiler.Checked, "ConFacClientes", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numPrecio",
                                                 chkAlquiler.Checked, False, lstProcesos)
                Else
                    DuplicarLineasDocumentoVenta("Factura Venta", "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumAntiguo, "'", "''") & "' ORDER BY nNumLineaDocumento ",
                                                 "nIdConFacCliente", txtAño.EditValue, slueSerie.EditValue, "strNumFactura", txtNumeroDoc.Text,
                                                 False, "ConFacClientes", dtFecha.EditValue, dtFecha.EditValue, "numPrecio",
                                                 chkAlquiler.Checked, False, lstProcesos)
                End If

                MostrarDetalles()

                ' sCambiosAntiguos is a form-level value that describes the source invoice in the
                ' log text.
                Dim sCambios As String = "DUPLICADO de Factura Venta Nº: " & sCambiosAntiguos & Chr(13) & Chr(10) & "NUEVA ALTA:" & Chr(13) & Chr(10) _
                    & "Factura Venta Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & Chr(13) & Chr(10) & slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc.Text, sCambios)

                ' The lines are copied before the header is inserted, and the wait form closes
                ' only after both are done.
                AltaCabecera()
                CerrarFrmEspere()

            Case "CAMBIO SERIE"
                Dim sNumAntiguo As String = txtNumeroDoc.Text
                iPos = 0

                ' The number is always re-drawn from the counter here, even when one was already
                ' set, and a counter result of 0 aborts.
                txtNumero.EditValue = 0     '<== Si le damos la serie y el numero si que le asigna el mismo numero. Lo reseteamos
                txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                ' CambiarSerie receives the old and new numbers, both table names and the key
                ' column.
                CambiarSerie(sNumAntiguo, txtNumeroDoc.Text, "FacClientes", "ConFacClientes", "strNumFactura", "Fac Ven")

                Dim sCambios As String = "CAMBIO SERIE" & Chr(13) & Chr(10) & "Factura Venta Nº: " & sNumAntiguo & " por: " & txtNumeroDoc.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc.Text, sCambios)

                ' The lock held on the old number is released, and its due-date rows in
                ' VtosClientes are deleted. CrearVtoAsiento at the end runs again for the new
                ' number.
                objBloqueos.EliminaBloqueo("FacClientes", sNumAntiguo, objFunciones.UsuarioNum)
                objFunciones.ExecuteSql("DELETE FROM VtosClientes WHERE strNumFactura='" & Replace(sNumAntiguo, "'", "''") & "'")
                ' The series list is reloaded and the header is saved under the new number.
                CargarSeries("")
                EditaCabecera()
                slueSerie.Refresh()

            Case "CAMBIO CODIGO"
                ' A customer change keeps the same invoice number; the log records the old value
                ' and the new name, and Modificar_Registro writes the form to the row with that
                ' number.
                iPos = obRegistros.dsDatos.Tables("FacClientes").Rows.IndexOf(obRegistros.drFila)
                Dim sCambios As String = "CAMBIO DEL CLIENTE" & Chr(13) & Chr(10) & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc.Text, sCambios)
                objFunciones.Modificar_Registro(Me, "FacClientes", "strNumFactura", txtNumeroDoc.Text, "'")

            ' Categorize builds a new invoice much like a duplicate does: the event is cleared, a
            ' number is drawn if it is 0, the number is checked for duplicates, and the printed
            ' and posted flags are reset.
            Case "CATEGORIZAR"
                If cboCategoria.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
                    cboCategoria.ShowPopup()
                    bNoCerrar = False
                    Exit Sub
                Else
                    txtIdEvento.EditValue = 0
                    iPos = 0

                    Dim sNumAntiguo As String = txtNumeroDoc.Text

                    If CInt(txtNumero.EditValue) = 0 Then
                        txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                        If CInt(txtNumero.EditValue) = 0 Then
                            bNoCerrar = False
                            Exit Sub
                        End If
                    End If

                    txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                    Dim xRs As Funciones.struDatos = objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", txtNumeroDoc.Text, 1)

                    If xRs.dsDatos Is Nothing = False Then
                        objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                        txtNumero.Focus()
                        bNoCerrar = False
                        Exit Sub
                    End If

                    chkImpreso.Checked = False
                    chkContabilizada.Checked = False

                    AbrirFrmEspere()

                    Dim dt As DataTable
                    Dim dr As DataRow

                    ' The category name is quoted by doubling apostrophes, e.g. O'Neil becomes
                    ' O''Neil in the WHERE clause.
                    Dim sSql As String = "SELECT numId, numCdCliente, strCategoria, strReferencia, strDescripcion, numCantidad, nPorGastos1, nPorGastos2, " _
                               & "numPrecio, numImporte, bMediosHumanos FROM CategoriasAyto WHERE strCategoria='" & Replace(cboCategoria.Text, "'", "''") & "'"

                    dt = objFunciones.LlenarDataTable(sSql)
                    ' Each CategoriasAyto row for the category fills the line-entry controls and
                    ' is added through AltasLineasDetalle, with discount 0, no groups, rental
                    ' dates as the line dates, and days and coefficient set to 1. With no rows the
                    ' header is still created without lines.
                    If dt.Rows.Count > 0 Then
                        For Each dr In dt.Rows
                            txtReferencia.Text = dr.Item("strReferencia")
                            txtDescripcion.Text = dr.Item("strDescripcion")
                            txtCantidad.Text = dr.Item("numCantidad")
                            txtPrecio.Text = dr.Item("numPrecio")
                            txtImporte.Text = dr.Item("numImporte")
                            txtPorDto.Text = 0
                            txtGrupoRef.Text = ""
                            txtSubGrupoRef.Text = ""
                            dtInicio.EditValue = dtFechaInicio.EditValue
                            dtFin.EditValue = dtFechaDevol.EditValue
                            txtDiasAlq.EditValue = 1
                            slueCoeficientes.EditValue = 1
                            Call AltasLineasDetalle("", True)
                        Next
                    End If

                    MostrarDetalles()
                    AltaCabecera()
                    CerrarFrmEspere()
                End If

        End Select

        ' This common tail runs for every mode that did not exit early.
        VisualizacionBotonesBarra("CONSULTAS")

        ' Incidents logged under the provisional UsuarioNum are re-keyed to the final invoice
        ' number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & Replace(objFunciones.UsuarioNum, "'", "''") & "'")

        BorrarDatos()

        ' The event id is written to the header only when nonzero, so duplicated and categorized
        ' invoices skip this step.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE FacClientes SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked = True Then
                ' Rental days are inclusive, e.g. from the 1st to the 3rd DateDiff gives 2, plus 1
                ' makes 3; the same start and return day gives 1.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        ComprobarControlesObligados(True)

        ' obRegistros is reloaded from the database under the final number, so a later edit finds
        ' its row index there. The lock on that number is then released.
        obRegistros = objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", txtNumeroDoc.Text, 1)
        GridDetalles.Enabled = True
        txtTarifa.Enabled = True

        objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        lstProcesos.Items.Add("Cargando Líneas de Detalles de la Factura...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()
        MostrarDetalles()

        nbAltaCliPro.Visible = False
        EditarColumnas(False)

        ' Only when the user is not continuing does the form switch to query mode with record
        ' navigation.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            NavigationAltasRef.SelectedPageIndex = 0
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        ' Totals are shown before CrearVtoAsiento creates the due dates.
        MostrarTotales()
        CrearVtoAsiento()

        modifiedCells.Clear() '<== Guarda las Cells del Grid que se han modificado, para ser guardadas

        GridDetallesView.LayoutChanged()
        Application.DoEvents()

        ' The label shows the counter's current value for the series and year.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue,
                                                                        "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue),
                                                                        Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
        ComprobarBotonDoc()
        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        BotonesGris()

        ' Invoices using special prices open the footer page 1 and highlight the special-price
        ' button green with white text.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        CtlBarraMtoGestion1.aceAnularPend.Visible = False

        ' Editar runs after the whole save and reload, so editing resumes on the stored record.
        If bContinuar = True Then
            Call Editar()
        End If

        CtlBarraMtoGestion1.aceFactElec.Visible = True

        ' The header time is written again directly after every save.
        objFunciones.ExecuteSql("UPDATE FacClientes SET Hora='" & Format(Now, "HH:mm") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

        Call NotificacionesBarra()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        ' The progress list is cleared and the detail frame returns to page 0 only at the end,
        ' after which bNoCerrar is released.
        lstProcesos.Items.Clear()
        NavigationFrameDetalle.SelectedPageIndex = 0
        ControlInfoModo()
        bNoCerrar = False

        ' The group columns are hidden, and the controls are set for consultation at the very end.
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

        BloquearControlesCONSULTA(False)
        Call BloquearDesbloquear(False)

    End Sub

#End Region

End Class
