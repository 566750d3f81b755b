' Drives the mode changes of a customer quote form: adding a new quote, editing a stored one,
' cancelling back to query mode, printing, and reacting when the start or return date changes. The
' toolbar control's ModoBarra string is the shared state. Each routine reads it or sets it through
' ControlModo, then shows or hides buttons to match. Altas clears the screen and loads defaults.
' Editar reloads the stored header and checks the record lock, which Cancelar releases. Unsaved
' quotes keep their detail lines under the user's number, so ControlFechas and Cancelar use that
' key when the quote number is still blank.
Imports DevExpress.XtraEditors
Imports Funciones

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When bCambioFechas is True, the new header dates can be pushed to every detail line.
    ''' Whatever the flag, the rental day count and the dtInicio/dtFin copies are refreshed
    ''' afterwards.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub 'Para evitar que pase a Modo Ediccion
        ' If the start date is after the return date, the return date is set equal to the start
        ' date and the call ends there. For example, start 10/05 and return 08/05 gives return
        ' 10/05, and no line update or day count happens on this pass.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If
        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If gridDetallesView.RowCount > 0 Then
                    Dim txtDoc As String
                    Dim rspMsgBox As Microsoft.VisualBasic.MsgBoxResult
                    Dim i As Integer

                    ' A quote without a number has its lines stored under the user's number, so
                    ' txtDoc picks the right key for the UPDATE below.
                    If txtNumeroDoc.Text = "" Then txtDoc = objFunciones.UsuarioNum Else txtDoc = txtNumeroDoc.Text
                    rspMsgBox = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True)
                    If rspMsgBox = MsgBoxResult.Yes Then
                        ' Every line whose reference is not "." is checked first. If any of them
                        ' has a served quantity above zero, both dates are reloaded from the
                        ' stored PreClientes header and no line is changed.
                        For i = 0 To gridDetallesView.RowCount - 1
                            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")) <> "." Then
                                If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Pedido")
                                    dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("PreClientes", "fecFechaSolicitud", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Fecha, ""))
                                    dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("PreClientes", "fecFechaEntrega", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Fecha, ""))
                                    Exit Sub
                                End If
                            End If
                        Next
                        ' Availability is rebuilt before the new dates are written, and
                        ' MostrarDetalles then reloads the grid so it shows the updated lines. The
                        ' dates are written as dd/MM/yyyy text.
                        ReconstruirDisponibilidadRejilla()
                        objFunciones.ExecuteSql("UPDATE ConPreClientes SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumPresupuesto='" & Replace(txtDoc, "'", "''") & "'")
                        MostrarDetalles()
                    End If
                End If
            End If
        End If
        ' The day count includes both ends. From 01/06 to 03/06, DateDiff gives 2, plus 1 makes 3
        ' days. The count is skipped while adding a new quote.
        If chkAlquiler.Checked And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
    End Sub
    ''' <summary>
    ''' Opens the form as an MDI child and loads the quote whose code is given. Before
    ''' CargarDocumento runs, the code is placed in the shared clsFunciones.sItemBuscarKeyDown. In
    ''' VB, comparing a string with Nothing treats Nothing as empty, so an empty mode passes as well
    ''' as CONSULTAS. Any other mode is refused, so an unsaved add or edit is never replaced.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(ByVal strCodigo As String)
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" And CtlBarraMtoGestion1.ModoBarra <> Nothing Then
            objMsgBoxVoz.Show("No se Puede Cargar el Presupuesto en este Momento")
            Me.Focus()
            Exit Sub
        End If
        Me.MdiParent = frmPrincipal
        Me.Show()
        clsFunciones.sItemBuscarKeyDown = strCodigo
        CargarDocumento()
        Me.Focus()
    End Sub

#Region "Gestion de Botones de Funcionalidades"
    Private Sub Informes()
        objInformes.MuestraInformes("Presupuesto de Ventas")
    End Sub
    ''' <summary>
    ''' The special-prices notice only warns the user; printing still goes ahead.
    ''' </summary>
    Private Sub Imprimir()
        If txtNumeroDoc.Text = "" Then Exit Sub
        If chkUtilPREesp.Checked Then
            objMsgBoxVoz.Show("Este Presupuesto Utiliza Precios Especiales", False, False, False, "Seleccione el Informe adecuado")
        End If
        ' When line moving is active, the lines are renumbered first so the preview shows them in
        ' their current order.
        If bMoverLineasActivado Then RenumerarLineas(True)
        Dim strNombreFichero As String
        ' The report file name comes from the event's strFormatoPresu only when an event is
        ' chosen. Otherwise it stays Nothing when passed to VistaPrevia.
        If slueEvento.Text <> "" Then strNombreFichero = objFunciones.Vinculo("Eventos", "strFormatoPresu", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        objInformes.VistaPrevia("PreClientes", txtNumeroDoc.Text, txtCodigo.EditValue, "strNumPresupuesto", chkAlquiler.Checked, strNombreFichero)
    End Sub
#End Region

#Region "Altas"
    ''' <summary>
    ''' Puts the form into add mode with a blank quote. When bNoDesplegar is True, the customer
    ''' lookup does not open, and the toolbar buttons are switched from the CANCELAR set to the
    ''' ALTAS set.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)
        objFunciones.BorrarPantalla(Me)

        NavigationFrameDetalle.SelectedPageIndex = 0

        slueSerie.Text = "A"
        AsignarValoresDefecto()

        dtFecha.EditValue = Now
        CtlBarraMtoGestion1.aceVinculos.Visible = False
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate() 'Para Validar Controles Obligados
        slueNombre.Focus()

        CargarDatosVinculados()
        EditarColumnas(True)
        ' Validity days and the Pendiente status come from configuration and a fixed value, not
        ' from any previous quote.
        txtDiasValidez.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        cboEstado.Text = "Pendiente"
        NavigationAltasRef.SelectedPageIndex = 1
        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            picVerFirma.Visible = False
        End If
        cmdCrearFacDePresu.Visible = False
        slueSerieElegida.Visible = False
        nbCategorizar.Visible = False
        cmdCrear2FacDePresu.Visible = False

        ' A default load order is set only when EAN use is on, taken from the user's setting.
        If objConfiguracion.struConfiGeneral.UtilEan Then
            If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido = True Then cboOrdenCarga.Text = "Igualar al Pedido" Else cboOrdenCarga.Text = "Independiente"
        End If
        slueNombre.Enabled = True
        If bNoDesplegar = True Then VisualizacionBotonesBarra("ALTAS")
        ComprobarPendientes()
        nbAltaCliPro.Visible = True
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        CtlBarraMtoGestion1.aceUtilidades.Visible = True

        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        ' Pending UI messages are processed before the controls are locked and the customer popup
        ' opens.
        Application.DoEvents()
        BloquearControlesCONSULTA(True)
        If bNoDesplegar = False Then slueNombre.ShowPopup()
        cmdBaseImpDto.Visible = True
    End Sub
#End Region

#Region "Editar"
    ''' <summary>
    ''' Enters edit mode for the shown quote. A closed quote only sets bNoCambiar and stays as it
    ''' is.
    ''' </summary>
    Private Sub Editar()
        If txtNumeroDoc.Text = "" Then Exit Sub
        If chkCerrado.Checked Then
            objMsgBoxVoz.Show("No se puede Modificar un Presupuesto Cerrado")
            bNoCambiar = True
        Else
            gridDetallesView.Columns("bolSeleccionLinea").Visible = False
            ' The header is reloaded from the database, so editing starts from the stored values
            ' rather than whatever the screen holds.
            obRegistros = objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", txtNumeroDoc.Text)
            If obRegistros.dsDatos IsNot Nothing Then
                iPos = obRegistros.dsDatos.Tables("PreClientes").Rows.IndexOf(obRegistros.drFila)
                objFunciones.CargarDatosNew(Me, "PreClientes", obRegistros.dsDatos, iPos)

                ' A True result is treated as the record being in use. The method sets bNoCambiar
                ' and returns before any mode change.
                Dim bResu As Boolean = objBloqueos.BloqueoDeRegistro("PreClientes", txtNumeroDoc.Text)
                If bResu Then
                    bNoCambiar = True
                    objMsgBoxVoz.Show("Registro Bloqueado por el Usuario " & objFunciones.Usuario)
                    NavigationFrameDetalle.SelectedPageIndex = 0
                    Exit Sub
                End If

                If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")
                ComprobarControlesObligados(False)
                DxValidationProvider1.Validate() 'Para Validar Controles Obligados
                BloquearControlesCONSULTA(True)
                BloquearDesbloquear(True)
                CtlBarraMtoGestion1.aceVinculos.Visible = False
                EditarColumnas(True)
                VisualizacionBotonesBarra("EDITAR")
                nbModoBarra.Caption = "EDICIÓN"
                ControlInfoModo()
                cmdRegAnterior.Visible = False
                cmdRegSiguiente.Visible = False
                ' The tariff is refreshed from the customer record on each edit.
                txtTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                CtlBarraMtoGestion1.aceImprimir.Visible = True
                BotonesGris()
                ' If the delivery text is blank, it is filled from the second column of the
                ' selected carrier row. In a single-line If, the statements after Else joined by
                ' ":" belong to Else, so the UPDATE runs only when a row is found.
                If txtEnvio.Text = "" Then
                    Dim dr = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                    If dr Is Nothing Then txtEnvio.Text = "" Else txtEnvio.Text = CType(dr, DataRowView).Row.ItemArray(1) : objFunciones.ExecuteSql("UPDATE PreClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

                If txtRecogida.Text = "" Then
                    Dim dr = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                    If dr Is Nothing Then txtRecogida.Text = "" Else txtRecogida.Text = CType(dr, DataRowView).Row.ItemArray(1) : objFunciones.ExecuteSql("UPDATE PreClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

                cmdCrear2FacDePresu.Visible = False
                nbCategorizar.Visible = False
                nbCrearVariosPed.Visible = False
                cmdFacturarDoc.Visible = False
                cmdCrearFacDePresu.Visible = False
                slueSerieElegida.Visible = False
                nbCategorizar.Visible = False

                chkSeleccionLineas.Visible = False
                chkGastosGenerales.Visible = True
                chkCalculoAvanzado.Visible = True

            End If

            ' This block runs for any quote that is not closed, even when no stored record was
            ' found above.
            tnpAñadir.Visible = True
            lblInfoOrganizarLineas.Visible = True

            ' With special prices on, the footer switches to its second page and that button is
            ' highlighted.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If

            ' The shared search code is cleared so a later load does not reuse it.
            clsFunciones.sItemBuscarKeyDown = ""

            gridDetallesView.Columns("GrupoRef").Visible = True
            gridDetallesView.Columns("SubGrupoRef").Visible = True
            gridDetallesView.Columns("imgGrupoRef").Visible = True
            cmdBaseImpDto.Visible = True
        End If
    End Sub
#End Region

#Region "Cancelar"
    ''' <summary>
    ''' Returns True only when the user refuses to abandon a new quote that has lines. Every other
    ''' path, including EDITAR, ends with the default False. In EDITAR the method returns before any
    ''' reset.
    ''' </summary>
    Private Function Cancelar() As Boolean
        Dim iRes As Int16
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                If gridDetallesView.RowCount > 0 Then
                    iRes = objMsgBoxVoz.Show("El Presupuesto se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, , "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If iRes = MsgBoxResult.No Then
                        Return True
                    End If
                End If

                ' Availability entries are removed only when availability control is on and the
                ' quote is a rental.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc.Text)
                ' The unsaved lines were stored under the user's number, so they are deleted by
                ' that key.
                objFunciones.Eliminar_Registro("ConPreClientes", "strNumPresupuesto", objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                objMsgBoxVoz.Show("El Presupuesto se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, , , , "No se puede Cancelar. Pulse F6 para Validar.")
                Exit Function
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select
        bCrearVersion = False
        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True : cmdRegSiguiente.Visible = True

        ' The lock is released for every mode that reaches here, not just the query-like modes
        ' above.
        objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        BorrarDatos()

        NavigationFrameDetalle.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        NavigationAltasRef.SelectedPageIndex = 0
        cmdBaseImpDto.Visible = False

        ComprobarControlesObligados(True)
        objFunciones.BorrarPantalla(Me)
        CargarDatosVinculados()
        nbInfoPendientes.Visible = False
        gridDetalles.Enabled = True
        txtTarifa.Enabled = True
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        ' The current year is set here because the line below builds the counter key from it:
        ' "PRESUPUESTOSVENTAS" followed by the year, with the series name as the column read.
        txtAño.EditValue = Year(Now)
        EditarColumnas(False)
        CtlBarraMtoGestion1.aceVinculos.Visible = False

        CargarSeries()
        chkGastosGenerales.Visible = False

        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False

        nbAltaCliPro.Visible = False
        cmdCrearFacDePresu.Visible = False
        slueSerieElegida.Visible = False
        cmdOcultarPanelAltas.Visible = False : cmdMostrarPanelAltas.Visible = True : NavigationAltasRef.Visible = False
        nbCategorizar.Visible = False

        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numerico, ""))

        txtNumero.Focus()
    End Function
#End Region

#Region "Carga Series"
    ''' <summary>
    ''' The same filter is applied to both series lookups so they list the same series.
    ''' </summary>
    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
        objSlueGrid.CargarSeries("SeriesCli", slueSerieElegidaView, slueSerieElegida, sFiltro)
    End Sub
#End Region

End Class
