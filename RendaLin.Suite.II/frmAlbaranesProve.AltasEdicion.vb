' Handles the supplier delivery note form as it moves between consultation, new-document, edit and
' cancel states, plus printing and opening a note from elsewhere. The mode string in
' CtlBarraMtoGestion1.ModoBarra is the shared state: each routine checks it before acting, and
' Altas, Editar and Cancelar set it through ControlModo. Lines of a note that has no number yet
' are kept in ConAlbProveedores under the user number, so ControlFechas and Cancelar use that key.
' Editar reloads the record and takes a record lock, and Cancelar releases it.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports Google.Apis.Drive.v3.Data

Imports iTextSharp.text.pdf.qrcode


Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Keeps the start date no later than the return date. When bCambioFechas is True it can copy
    ''' both dates to every detail line, then recalculates rental days. In CONSULTAS mode it does
    ''' nothing.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)

        Dim retVal As MsgBoxResult
        Dim sSerieAlbaran As String
        Dim strLinea As String

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        Else
            ' If the start date is later than the return date, the return date is raised to match
            ' the start and the method stops at once. Lines are not updated and dtInicio/dtFin are
            ' not refreshed.
            If IsDate(dtFechaInicio.EditValue) = True And
               IsDate(dtFechaDevol.EditValue) = True Then
                If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                    dtFechaDevol.EditValue = dtFechaInicio.EditValue
                    Exit Sub
                End If
            End If

            If bCambioFechas = True Then
                If IsDate(dtFechaInicio.EditValue) = True And
                   IsDate(dtFechaDevol.EditValue) = True Then
                    If GridDetallesView.RowCount > 0 Then
                        ' A note not yet numbered has its lines stored under the user number, so
                        ' that value becomes the key for the UPDATE below.
                        If txtNumeroDoc.Text = "" Then
                            sSerieAlbaran = objFunciones.UsuarioNum
                        Else
                            sSerieAlbaran = txtNumeroDoc.Text
                        End If
                        retVal = objMsgBoxVoz.Show("¿Desea Actualizar las nuevas Fechas de Inicio y Devolución en Todas las Líneas?", False, True, False,
                            "", "")
                        If retVal = vbYes Then
                            ' Every line is checked before anything is written, so a rejection
                            ' leaves all lines untouched. Lines whose reference is "." are
                            ' skipped.
                            For inFila As Integer = 0 To GridDetallesView.RowCount - 1
                                strLinea = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(inFila, "strReferencia"))
                                If Not strLinea = "." Then
                                    ' A single line with a non-zero nIdConPedProve rejects the
                                    ' whole change. The header dates are then put back: from
                                    ' dtInicio/dtFin for an unsaved note, or from the stored
                                    ' fecFechaSolicitud/fecFechaEntrega for a saved one.
                                    If Not CDbl(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(inFila, "nIdConPedProve"))) = 0 Then
                                        objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que vengan de Otro Pedido", False, False, False,
                                        "", "")

                                        If txtNumeroDoc.Text = "" Then
                                            Me.dtFechaInicio.EditValue = dtInicio.EditValue
                                            Me.dtFechaDevol.EditValue = dtFin.EditValue
                                        Else
                                            Dim F As Date
                                            F = objFunciones.Vinculo("AlbProveedores", "fecFechaSolicitud", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")
                                            Me.dtFechaInicio.EditValue = F
                                            Dim F2 As Date
                                            F2 = objFunciones.Vinculo("AlbProveedores", "fecFechaEntrega", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")
                                            Me.dtFechaDevol.EditValue = F2
                                        End If

                                        Exit Sub
                                    End If
                                End If
                            Next

                            ' Availability is rebuilt before the new dates are written, and the
                            ' grid is reloaded afterwards by MostrarDetalles.
                            ReconstruirDisponibilidadRejilla()

                            ' Dates are written as dd/MM/yyyy text and quotes in the key are
                            ' doubled. All lines of the note get the same start and end.
                            objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumAlbaran='" & Replace(sSerieAlbaran, "'", "''") & "'")
                            MostrarDetalles()
                        End If
                    End If
                End If
            End If

            If chkAlquiler.Checked = True Then
                If Not CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                    ' Rental days count both ends, so a start of day 1 and a return on day 3 gives
                    ' 2 + 1 = 3. This is skipped in ALTAS mode.
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                End If
            End If

            ' dtInicio/dtFin hold the last accepted dates. They are the values restored for an
            ' unsaved note when a line refuses the change.
            dtInicio.EditValue = dtFechaInicio.EditValue
            dtFin.EditValue = dtFechaDevol.EditValue

        End If
    End Sub

    ''' <summary>
    ''' Loads the note strCodigo into this form as an MDI child. This is allowed only in CONSULTAS
    ''' mode or when no mode is set; otherwise the user is told and the form just gets focus. The
    ''' code is passed through the shared sItemBuscarKeyDown field, which is set just before
    ''' CargarDocumento runs.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(strCodigo As String)

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Or
           CtlBarraMtoGestion1.ModoBarra = Nothing Then
        Else
            objMsgBoxVoz.Show("No se Puede Cargar el Albarán en este Momento", False, False, False, "", "")
            Focus()
            Exit Sub
        End If

        Me.MdiParent = frmPrincipal
        Show()

        Funciones.clsFunciones.sItemBuscarKeyDown = strCodigo
        CargarDocumento()

        Focus()

    End Sub

    Private Sub Informes()

        objInformes.MuestraInformes("Albarán de Compras")

    End Sub

    ''' <summary>
    ''' Does nothing without a document number. The special-prices notice is only a warning and the
    ''' preview still opens.
    ''' </summary>
    Private Sub Imprimir()

        If txtNumeroDoc.Text = "" Then
            Exit Sub
        Else
            If chkUtilPREesp.Checked = True Then
                objMsgBoxVoz.Show("Este Albarán Utiliza Precios Especiales", False, False, False,
                                        "Seleccione el Informe adecuado", "")
            End If

            ' When line moving is active, lines are renumbered before the preview is built.
            If bMoverLineasActivado = True Then
                RenumerarLineas(True)
            End If

            objInformes.VistaPrevia("AlbProveedores", txtNumeroDoc.Text, txtCodigo.EditValue, "strNumAlbaran", chkAlquiler.Checked, "", False)
        End If
    End Sub

    ''' <summary>
    ''' Starts a new note. It clears the screen, sets series A, defaults and today's date, then
    ''' switches the bar to ALTAS. The later ModoBarra = "ALTAS" checks depend on that switch having
    ''' happened.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)

        objFunciones.BorrarPantalla(Me)

        NavigationFrameDetalle.SelectedPageIndex = 0

        slueSerie.Text = "A"

        AsignarValoresDefecto()

        dtFecha.EditValue = Now

        CtlBarraMtoGestion1.aceVinculos.Visible = False

        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

        slueNombre.Focus()

        CargarDatosVinculados()

        EditarColumnas(True)

        NavigationAltasRef.SelectedPageIndex = 1

        Application.DoEvents()

        ' The buttons are first reset with the CANCELAR layout, and the ALTAS layout is applied
        ' after the mode change.
        VisualizacionBotonesBarra("CANCELAR")

        CtlBarraMtoGestion1.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True

        VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()

        nbAltaCliPro.Visible = True

        NavigationFrameDetalle.SelectedPageIndex = 0

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            CtlBarraMtoGestion1.BotonCrearDocDeDoc = True
        End If

        ' Reads the last number from Contadores: the column named after the series, in the row
        ' whose NomTabla is ALBARANESCOMPRAS followed by the year in txtAño.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "ALBARANESCOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

        MostrarDetalles()

        CtlBarraMtoGestion1.aceDetalles.Visible = True

        CtlBarraMtoGestion1.aceUtilidades.Visible = True

        ControlInfoModo()

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then

            NavigationAltasRef.SelectedPageIndex = 1
            tnpAñadir.Visible = True

        End If

        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

        Application.DoEvents()

        BloquearControlesCONSULTA(True)

        ' Passing bNoDesplegar = True leaves the supplier dropdown closed, for callers that fill
        ' the supplier themselves.
        If bNoDesplegar = False Then
            slueNombre.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Switches the loaded note to edit mode. A closed note, or one the lock check refuses, sets
    ''' bNoCambiar and stays as it is. The record is reloaded from the database before locking, so
    ''' edits start from stored values.
    ''' </summary>
    Private Sub Editar()
        Dim bBloqueo As Boolean

        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If

        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Albarán Cerrado", False, False, False,
                                "", "")
            bNoCambiar = True
            Exit Sub
        End If

        obRegistros = objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", txtNumeroDoc.Text, 1)

        If Not obRegistros.dsDatos Is Nothing Then
            iPos = obRegistros.dsDatos.Tables("AlbProveedores").Rows.IndexOf(obRegistros.drFila)

            objFunciones.CargarDatosNew(Me, "AlbProveedores", obRegistros.dsDatos, iPos)

            ' A True result from BloqueoDeRegistro stops editing. The mode is not changed and the
            ' form returns to the first detail page.
            bBloqueo = objBloqueos.BloqueoDeRegistro("AlbProveedores", txtNumeroDoc.Text)

            If bBloqueo = True Then
                bNoCambiar = True
                NavigationFrameDetalle.SelectedPageIndex = 0
                Exit Sub
            End If

            If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            Else
                CtlBarraMtoGestion1.ControlModo("EDITAR")
            End If

            ComprobarControlesObligados(False)
            DxValidationProvider1.Validate()
            BloquearControlesCONSULTA(True)

            BloquearDesbloquear(True)

            CtlBarraMtoGestion1.aceVinculos.Visible = False

            EditarColumnas(True)

            VisualizacionBotonesBarra("EDITAR")

            nbModoBarra.Caption = "EDICIÓN"

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False

            CtlBarraMtoGestion1.aceImprimir.Visible = True

            NavigationFrameDetalle.SelectedPageIndex = 0

            BotonesGris()

            ' An empty shipping text is filled from the second column of the selected carrier's
            ' lookup row. It is written to AlbProveedores at once rather than on validation; with
            ' no carrier selected it stays empty.
            If txtEnvio.Text = "" Then
                Dim dr As Object = Me.slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)

                If dr Is Nothing Then
                    txtEnvio.Text = ""
                Else
                    txtEnvio.Text = CType(dr, DataRowView).Row.ItemArray(1)
                    objFunciones.ExecuteSql("UPDATE AlbProveedores SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

            ' Same rule for the pickup carrier, stored in strRecogida.
            If txtRecogida.Text = "" Then
                Dim dr As Object = Me.slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)

                If dr Is Nothing Then
                    txtRecogida.Text = ""
                Else
                    txtRecogida.Text = CType(dr, DataRowView).Row.ItemArray(1)
                    objFunciones.ExecuteSql("UPDATE AlbProveedores SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

            cmdFacturarDoc.Visible = False
        End If

        ' This runs even when the record was not found, so the add panel and group columns are
        ' shown in both cases.
        tnpAñadir.Visible = True

        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

    End Sub

    ''' <summary>
    ''' Returns True only when the user declines to lose the lines of a new note. The EDITAR case
    ''' exits returning False without resetting anything, since editing must end by validating.
    ''' </summary>
    Private Function Cancelar() As Boolean
        Dim retVal As Integer

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                'VAMOS A BORRAR TODOS LOS REGISTROS DE LOS DETALLES
                'VAMOS A BORRAR LO QUE QUEDE EN LA TABLA DE CONALBPROVEEDORES
                If GridDetallesView.RowCount > 0 Then
                    retVal = objMsgBoxVoz.Show("El Albarán se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False,
                                    "Si Cancela se Perderán Todos los Registros del mismo." & vbNewLine & "¿Desea Continuar?", "")
                    If retVal = vbNo Then
                        Cancelar = True
                        Exit Function
                    End If
                End If

                ' Undoes the effects of an unsaved note. For each line whose article has
                ' bolCompraVenta, a SALIDA movement is posted for the line's warehouse and
                ' quantity. Rental availability is also removed when availability control is on.
                AlmacenYDocsVinculados()

                For inFila As Integer = 0 To GridDetallesView.RowCount - 1
                    Dim bCompraVenta As Boolean

                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(inFila, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

                    If bCompraVenta = True Then
                        objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(inFila, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(inFila, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(inFila, "numCantidad")))), vbEmpty)
                    End If
                Next

                'DISPONIBILIDAD PARA ALQUILER
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                    objDisponibilidad.EliminarDisponibilidad("AlbaránProve", txtNumeroDoc.Text)
                End If

                ' The temporary lines are deleted by user number, which is the key they were
                ' stored under while the note had no number.
                objFunciones.Eliminar_Registro("ConAlbProveedores", "strNumAlbaran", objFunciones.UsuarioNum, "'", "", "")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                objMsgBoxVoz.Show("El Albarán se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False,
                                  "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function
            ' These modes may hold a record lock, so it is released before returning to
            ' consultation.
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        VisualizacionBotonesBarra("CANCELAR")

        nbModoBarra.Caption = "CONSULTAS"

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Releases the lock again for every mode that reaches this point. In ALTAS mode the
        ' document number may already be empty after the screen was cleared.
        objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        BorrarDatos()

        NavigationFrameDetalle.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        NavigationAltasRef.SelectedPageIndex = 0

        ComprobarControlesObligados(True)
        objFunciones.BorrarPantalla(Me)
        CargarDatosVinculados()

        nbInfoPendientes.Visible = False

        GridDetalles.Enabled = True

        BloquearControlesCONSULTA(False)

        BloquearDesbloquear(False)

        ' The year and series are reset first, so the counter label below is read for series A and
        ' the current year.
        txtAño.EditValue = Year(Now)

        EditarColumnas(False)

        CtlBarraMtoGestion1.aceVinculos.Visible = False

        CargarSeries()

        slueSerie.EditValue = "A"

        chkAlquiler.Checked = False

        nbAltaCliPro.Visible = False

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True

        NavigationAltasRef.Visible = False

        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "ALBARANESCOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

        txtNumero.Focus()

    End Function

    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, sFiltro)
    End Sub

End Class
