' Saves a supplier delivery note and handles search from the same form. Validar first checks the
' header, the date range, that there is at least one detail line, and that the supplier's own
' document number is not already used that year. It then branches on the toolbar mode (EDITAR,
' ALTAS, DUPLICAR, CAMBIO SERIE, CAMBIO CODIGO) to write the header, assign numbers, log the
' change and update related tables. Finally it reloads the record, releases its lock and returns
' the form to consulting mode, or reopens editing. The bNoCerrar flag is raised while saving, and
' every exit after it is raised lowers it again. Buscar either opens the search dialog or ends the
' current new or edit session, depending on the mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports Bloqueos
Imports Funciones
Imports DevExpress.XtraRichEdit

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' bContinuar decides the final state: False leaves the saved note in consulting mode, while
    ''' True calls Editar at the end so the user keeps editing the same note.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        ' An empty supplier stops the save and opens the lookup so one can be chosen; bNoCerrar is
        ' not touched yet.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' When both rental dates are set, a start after the return date is rejected and the start
        ' date is reset to the return date.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        If GridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede validar un Albarán sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación")
            Exit Sub
        End If

        ' From here on, every early exit sets bNoCerrar back to False so the flag never stays
        ' raised after a failed save.
        bNoCerrar = True

        'comprobar que no existe otro num albarán con la misma serie y mismo Sudocumento
        Dim valor = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        If slueNombre.Text <> "" Then
            If txtSuDocumento.Text <> "" Then
                ' The supplier code is taken from the first column of the lookup row that matches
                ' the selected key.
                Dim numCliProve As Long = CType(valor, DataRowView).Row.ItemArray(0)
                ' The query assumes the year occupies characters 2 to 5 of strNumAlbaran, so only
                ' notes from the same year and supplier with the same supplier document are found.
                ' Only the first returned row is examined.
                Dim RecAlb As DataTable = objFunciones.LlenarDataTable("SELECT strNumAlbaran, strSuDocumento FROM AlbProveedores WHERE strSuDocumento='" & txtSuDocumento.Text.Replace("'", "''") & "' AND numCdProvedor=" & numCliProve & " AND SUBSTRING(strNumAlbaran, 2, 4) = '" & TextoSql(txtAño.EditValue) & "'")
                If RecAlb.Rows.Count > 0 Then
                    Dim DrRec As DataRow = RecAlb.Rows(0)
                    ' A match on the note being edited is not a duplicate, except when duplicating it.
                    If DrRec("strNumAlbaran") <> txtNumeroDoc.Text OrElse CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Then
                        If DrRec("strSuDocumento") = txtSuDocumento.Text Then
                            objMsgBoxVoz.Show("El Número de Albarán ya existe")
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

        ' The detail frame moves to page 6 while the save runs, and the process list is emptied so
        ' the status messages added below start from a clean list.
        NavigationFrameDetalle.SelectedPageIndex = 6
        NavigationAltasRef.SelectedPageIndex = 0
        lstProcesos.Items.Clear()

        ' Defaults must be filled in before the validation provider runs, or empty required fields
        ' would fail the check.
        AsignarValoresDefecto()

        ' ControlForm returning True means a validated control failed, so nothing is written.
        If objFunciones.ControlForm(DxValidationProvider1) Then
            bNoCerrar = False
            Exit Sub
        End If

        txtHora.Text = Format(Now, "HH:mm")
        Dim StrCambios As String
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                ' iPos is the current record's position in the loaded table; ControlCambios
                ' receives it with the loaded dataset to record what changed before EditaCabecera
                ' writes the header.
                iPos = obRegistros.dsDatos.Tables("AlbProveedores").Rows.IndexOf(obRegistros.drFila)
                objControlcambios.ControlCambios(Me, "Editar", "AlbProveedores", obRegistros.dsDatos, iPos, objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, True)
                EditaCabecera()

                RenumerarLineas(False)

                If sluePreparadoPor.Text <> "" Then
                    txtHoraPrep.Text = Format(Now, "HH:mm")
                    objFunciones.ExecuteSql("UPDATE AlbProveedores SET HoraPrep='" & Format(Now, "HH:mm") & "' WHERE strNumAlbaran='" & TextoSql(txtNumeroDoc.Text) & "'")
                End If

                ' A nonzero event id links the note to a calendar event, which is refreshed only
                ' when the user's configuration enables calendar sync. DoEvents lets the status
                ' line paint first.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                If chkAlquiler.Checked Then objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc.Text)
            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A zero number means none has been assigned yet, so the next value is drawn from
                ' the counter keyed by "ALBARANESCOMPRAS" plus the year, for the selected series.
                ' A result that is still zero means no number could be obtained, and the save is
                ' abandoned.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("ALBARANESCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                RenumerarLineas(False)

                ' The full document number is built from series, year and number. Any existing
                ' record with that number, meaning a non-Nothing dataset, blocks the new note.
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                Dim objRegistrosCompr As struDatos = objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", txtNumeroDoc.Text)
                If objRegistrosCompr.dsDatos Is Nothing = False Then
                    objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' While the note is new, its detail lines are keyed by the user's number, so they
                ' are moved to the real document number before the header is created.
                objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET strNumAlbaran='" & TextoSql(txtNumeroDoc.Text) & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")

                StrCambios = "ALTA" & vbNewLine & "Albarán Compra Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc.Text, StrCambios)

                AltaCabecera()

                ' Shows the counter's current value for this series and year so the user sees the
                ' last number used.
                lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "ALBARANESCOMPRAS" & CInt(txtAño.EditValue))

                ' With availability control enabled, rental entries saved under the user's number
                ' are re-keyed to the new document number in the same way as the detail lines.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    ' actualizar el Num Albarán Provee en ControlDisponibles
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaranProve='" & TextoSql(txtNumeroDoc.Text) & "' WHERE strNumAlbaranProve='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & TextoSql(txtNumeroDoc.Text) & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Proveedor'")
                End If

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        lstProcesos.Items.Add("Actualizando Google Calendario...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                        Application.DoEvents()
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If
                If chkAlquiler.Checked Then objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc.Text)
            Case "DUPLICAR"
                ' The copy starts without a calendar event so it is not linked to the source
                ' note's event.
                txtIdEvento.EditValue = 0
                iPos = 0
                ' sNumDoc keeps the source note's number before txtNumeroDoc is overwritten at
                ' 158; the source lines are later selected by it.
                Dim sNumDoc As String = txtNumeroDoc.Text
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("ALBARANESCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                Dim objRegistrosCompr As struDatos = objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", txtNumeroDoc.Text)
                If objRegistrosCompr.dsDatos Is Nothing = False Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro")
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                chkImpreso.Checked = False

                Dim Respuesta As MsgBoxResult
                ' Answering No replaces the copied date with the current date and time; any other
                ' answer keeps the source date.
                Respuesta = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha del Albarán Duplicado?", False, True)
                If Respuesta = vbNo Then
                    dtFecha.EditValue = Now
                End If

                AbrirFrmEspere()

                ' Rental notes pass the start and return dates and a True rental flag for the
                ' copied lines; other notes pass the note date for both dates and False.
                If chkAlquiler.Checked Then
                    DuplicarLineasDocumentoVenta("Albarán Compra", "SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & TextoSql(sNumDoc) & "' ORDER BY nNumLineaDocumento ", "nIdConAlbProve", txtAño.EditValue, slueSerie.EditValue, "strNumAlbaran", txtNumeroDoc.Text, chkAlquiler.Checked, "ConAlbProveedores", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numCoste", chkAlquiler.Checked, False, lstProcesos)
                Else
                    DuplicarLineasDocumentoVenta("Albarán Compra", "SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & TextoSql(sNumDoc) & "' ORDER BY nNumLineaDocumento ", "nIdConAlbProve", txtAño.EditValue, slueSerie.EditValue, "strNumAlbaran", txtNumeroDoc.Text, False, "ConAlbProveedores", dtFecha.EditValue, dtFecha.EditValue, "numCoste", chkAlquiler.Checked, False, lstProcesos)
                End If

                ' The duplicated lines are shown before the header is created so the copy's
                ' details appear immediately.
                MostrarDetalles()

                StrCambios = "DUPLICADO de Albarán Compra Nº: " & sCambiosAntiguos & vbNewLine & "NUEVA ALTA:" & vbNewLine & "Albarán Compra Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc.Text, StrCambios)

                AltaCabecera()
                If chkAlquiler.Checked Then objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc.Text)
                CerrarFrmEspere()
            Case "CAMBIO SERIE"
                ' strNumNew holds the number the note had before the series change; it is used
                ' below to re-key the lines and release the old lock.
                Dim strNumNew As String = txtNumeroDoc.Text
                ' This rental call on the current number uses the True flag before renumbering. If
                ' no new number can be obtained, it is called again on the same number without the
                ' flag before aborting.
                If chkAlquiler.Checked Then objAvisosAlquiler.DevolPendientesProve(strNumNew, True)
                iPos = 0
                ' The number is cleared first, so a change of series always draws a fresh number
                ' from the counter, unlike ALTAS, which keeps a nonzero number.
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("ALBARANESCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    If chkAlquiler.Checked Then objAvisosAlquiler.DevolPendientesProve(strNumNew)
                    bNoCerrar = False
                    Exit Sub
                End If
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                CambiarSerie(strNumNew, txtNumeroDoc.Text, "AlbProveedores", "ConAlbProveedores", "strNumAlbaran", "Alb Com")

                StrCambios = "CAMBIO SERIE" & vbNewLine & "Albarán Compra Nº: " & strNumNew & " por: " & txtNumeroDoc.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc.Text, StrCambios)

                ' The lock was held under the old number, so it is released here; the lock under
                ' the new number is released further down.
                objBloqueos.EliminaBloqueo("AlbProveedores", strNumNew, objFunciones.UsuarioNum)

                CargarSeries("")
                If chkAlquiler.Checked Then objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc.Text)
                slueSerie.Refresh()
            Case "CAMBIO CODIGO"
                iPos = obRegistros.dsDatos.Tables("AlbProveedores").Rows.IndexOf(obRegistros.drFila)
                ' The change log records the previous supplier text from sCambiosAntiguos and then
                ' the newly selected name.
                StrCambios = "CAMBIO DEL " & UCase("Proveedor") & vbNewLine & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc.Text, StrCambios)
                objFunciones.Modificar_Registro(Me, "AlbProveedores", "strNumAlbaran", txtNumeroDoc.Text)
        End Select

        VisualizacionBotonesBarra("CONSULTAS")


        If chkAlquiler.Checked Then
            InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Albarán Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        End If

        BorrarDatos()

        ' QuitarNuloN treats a null event id as zero, so only a real event id is stored on the
        ' saved row.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE AlbProveedores SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumAlbaran='" & TextoSql(txtNumeroDoc.Text) & "'")
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Rental days count both ends: a start on day 1 and a return on day 3 gives
                ' DateDiff 2, plus 1, so 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        ComprobarControlesObligados(True)

        ' The record is reloaded by its final number so later edits and position lookups work on
        ' the saved row, not the pre-save one.
        obRegistros = objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", txtNumeroDoc.Text)
        GridDetalles.Enabled = True

        ' Releases the edit lock the current user holds on the saved note.
        objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        lstProcesos.Items.Add("Cargando Líneas de Detalles del Albarán...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()

        MostrarDetalles()

        nbAltaCliPro.Visible = False
        EditarColumnas(False)
        If Not (bContinuar) Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            NavigationAltasRef.SelectedPageIndex = 0
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        MostrarTotales()

        ' Clearing the set of modified cells and forcing a layout pass redraws the grid without
        ' the cells marked as edited.
        modifiedCells.Clear()
        GridDetallesView.LayoutChanged()

        Application.DoEvents()

        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "ALBARANESCOMPRAS" & CInt(txtAño.EditValue))

        ComprobarBotonDoc()

        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        BotonesGris()

        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        ' Reopening edit mode happens after the reload, the totals and the button refresh, so
        ' editing starts from the saved state.
        If bContinuar Then Editar()

        ' The time of the last save is written again so the stored Hora matches the moment the
        ' save finished.
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET Hora='" & Format(Now, "HH:mm") & "' WHERE strNumAlbaran='" & TextoSql(txtNumeroDoc.Text) & "'")

        NotificacionesBarra()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        lstProcesos.Items.Clear()

        NavigationFrameDetalle.SelectedPageIndex = 0
        ControlInfoModo()
        ' bNoCerrar is lowered only after every refresh step, so the flag stays raised for the
        ' whole save.
        bNoCerrar = False

        ' The grouping columns are hidden again after the grid has been reloaded.
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
    End Sub

    ''' <summary>
    ''' In consulting mode this opens the search dialog. In ALTAS mode it cancels the new note. In
    ''' EDITAR mode with detail lines it saves the note without continuing and then cancels.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                Dim frmBuscar As New frmBusquedasDocs
                frmBuscar.AlbaranC()
                frmBuscar.nbNuevo.Caption = "ALBARANES PROVEEDORES"
                frmBuscar.nbNuevo.Visible = False
                frmBuscar.ShowDialog()
                ' The search dialog leaves the chosen key in the shared sItemBuscarKeyDown; a
                ' non-empty value means a note was picked and must be loaded.
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                End If


            Case "ALTAS"
                If GridDetallesView.RowCount = 0 Then
                    Cancelar()
                ElseIf GridDetallesView.RowCount > 0 Then
                    Dim res As Boolean = Cancelar()
                    If res = True Then Exit Sub
                End If
            Case "EDITAR"
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                    ' Validar(False) saves the note and returns the form to consulting mode before
                    ' Cancelar runs.
                    Validar(False)
                    Cancelar()
                End If
        End Select

    End Sub


End Class
