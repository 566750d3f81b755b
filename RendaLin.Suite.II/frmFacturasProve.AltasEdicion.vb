' Supplier invoice screen logic for deleting detail lines, keeping the start and return dates
' consistent, opening an invoice from another form, printing, and switching into new-document and
' edit modes. Behaviour is gated by the mode string in CtlBarraMtoGestion1.ModoBarra ("ALTAS",
' "EDITAR", "CONSULTAS"), which Altas and Editar set through ControlModo. The flag
' bMoverLineasActivado makes deletion and printing call RenumerarLineas first. Editar reports each
' refusal by setting bNoCambiar. Several paths key detail rows by txtNumeroDoc, or by
' objFunciones.UsuarioNum while the document has no number yet.
Imports DevExpress.XtraCharts.Demos
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Deletes the selected detail lines in two passes. The first pass checks every selected line
    ''' before anything is removed. The second calls EliminarLinea for each row handle, and
    ''' DeleteSelectedRows then clears the view. Totals and statistics are recalculated afterwards.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim iBucle As Integer
        With GridDetallesView
            ' Focus is moved off the grid and pending messages are processed before the selection
            ' is read.
            txtReferencia.Focus()
            System.Windows.Forms.Application.DoEvents()

            ' The user permission NoElimDocNiDetal is checked only outside ALTAS, so lines of a
            ' document still being created can always be removed.
            If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
                If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
                    objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", [Aceptar]:=False)
                    Exit Sub
                End If
            End If
            ' An empty selection exits silently. A single selection is confirmed with the focused
            ' row's reference and description, several with a generic question.
            If .SelectedRowsCount = 0 Then Exit Sub
            If .SelectedRowsCount = 1 Then
                Dim btQuery As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia " & vbNewLine & objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("strDescripcion")) & ".?", [Aceptar]:=False, VkOpcion:=True, [MonoAceptar]:=False)
                If btQuery <> MsgBoxResult.Yes Then Exit Sub
            Else
                Dim InfoRef As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", [Aceptar]:=False, VkOpcion:=True, [MonoAceptar]:=False)
                If InfoRef <> MsgBoxResult.Yes Then Exit Sub
            End If

            ' Negative handles are skipped, and lines whose reference is "." are exempt. Example:
            ' if three lines are selected and the second has numServidas 2, the method stops
            ' before any line is deleted.
            For iBucle = 0 To .SelectedRowsCount - 1
                If .GetSelectedRows()(iBucle) >= 0 AndAlso objFunciones.QuitarNulo(.GetRowCellValue(.GetSelectedRows()(iBucle), "strReferencia")) <> "." AndAlso CDbl(.GetRowCellValue(.GetSelectedRows()(iBucle), "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Facturadas.", [Aceptar]:=False)
                    Exit Sub
                End If
            Next

            ' Renumbering happens before deletion, while the row handles still point at the lines
            ' the user selected.
            If bMoverLineasActivado = True Then RenumerarLineas(bNoSalirModo:=True)

            ' Each EliminarLinea call gets the handle of one selected row, read again from
            ' GetSelectedRows on every iteration.
            For iBucle = 0 To .SelectedRowsCount - 1
                If .GetSelectedRows()(iBucle) >= 0 Then
                    Dim iRow = .GetSelectedRows()(iBucle)
                    If objFunciones.QuitarNulo(.GetRowCellValue(iRow, "strReferencia")) = "." Then
                        EliminarLinea(iRow)
                    Else
                        ' Lines with a served quantity above 0 were refused above, before any
                        ' line was deleted.
                        If CDbl(.GetRowCellValue(iRow, "numServidas")) > 0 Then
                            objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Facturadas.", [Aceptar]:=False)
                            Exit Sub
                        Else
                            EliminarLinea(iRow)
                        End If
                    End If
                End If
            Next
        End With

        ' This runs after every EliminarLinea call; UpdateCurrentRow then commits the grid state
        ' before the totals are read.
        GridDetallesView.DeleteSelectedRows()
        GridDetallesView.UpdateCurrentRow()

        MostrarTotales()

        ' When line moving is active, the order column is sorted ascending and shown again so the
        ' remaining lines appear in sequence.
        If bMoverLineasActivado = True Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        System.Windows.Forms.Application.DoEvents()
        ' The supplier selector is enabled again only once no lines remain.
        If GridDetallesView.RowCount = 0 Then slueNombre.Enabled = True
        Dim NumeroDeFactura As String
        ' A document without a number is keyed by UsuarioNum, the same key ControlFechas uses for
        ' its update.
        If txtNumeroDoc.Text = "" Then
            NumeroDeFactura = objFunciones.UsuarioNum
        Else
            NumeroDeFactura = txtNumeroDoc.Text
        End If
        CalcularPartidasEstadisticas(NumeroDeFactura)
    End Sub


    ''' <summary>
    ''' Keeps the start date no later than the return date and can push new dates onto all detail
    ''' lines. Example: start 10, return 5 sets the return to 10 and exits. That call then skips the
    ''' line update and the day recount.
    ''' </summary>
    Private Sub ControlFechas(bCambioFechas As Boolean)
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' Only when the caller reports a date change, both values are dates, and the grid has
        ' lines, is the user asked to apply the dates to every line.
        If bCambioFechas = True Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If GridDetallesView.RowCount > 0 Then
                    Dim NumeroDeFactura As String
                    If txtNumeroDoc.Text = "" Then
                        NumeroDeFactura = objFunciones.UsuarioNum
                    Else
                        NumeroDeFactura = txtNumeroDoc.Text
                    End If
                    Dim btQuery As MsgBoxResult

                    btQuery = objMsgBoxVoz.Show("¿Desea Actualizar las nuevas Fechas de Inicio y Devolución en Todas las Líneas?", [Aceptar]:=False, VkOpcion:=True, [MonoAceptar]:=False)
                    If btQuery = MsgBoxResult.Yes Then
                        For i As Integer = 0 To GridDetallesView.RowCount - 1

                            ' Any real line (reference not ".") with a nonzero nIdConAlbProve
                            ' aborts the whole update and restores the previous dates. For an
                            ' unsaved document these come from dtInicio/dtFin; otherwise they are
                            ' re-read from the saved invoice header.
                            If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")) <> "." Then
                                If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "nIdConAlbProve")) <> 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que vengan de un Albarán", [Aceptar]:=False)
                                    If txtNumeroDoc.Text = "" Then
                                        dtFechaInicio.EditValue = dtInicio.EditValue
                                        dtFechaDevol.EditValue = dtFin.EditValue
                                    Else
                                        Dim fechaInicio As New Date
                                        fechaInicio = objFunciones.Vinculo("FacProveedores", "fecFechaSolicitud", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")
                                        dtFechaInicio.EditValue = fechaInicio
                                        Dim fechaFin As New Date
                                        fechaFin = objFunciones.Vinculo("FacProveedores", "fecFechaEntrega", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")
                                        dtFechaDevol.EditValue = fechaFin
                                    End If
                                    Exit Sub
                                End If

                            End If
                        Next

                        ' Updates every line of the invoice in one statement, writing the dates as
                        ' dd/MM/yyyy text and doubling single quotes in the key. MostrarDetalles
                        ' then reloads the grid so it shows the stored dates.
                        objFunciones.ExecuteSql("UPDATE ConFacProveedores SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumFactura='" & Replace(NumeroDeFactura, "'", "''") & "'")
                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        ' Rental days count both ends: from the 1st to the 3rd gives DateDiff 2 + 1 = 3. The count
        ' is skipped in ALTAS.
        If chkAlquiler.Checked = True And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        ' These hidden editors keep the last accepted dates, which the restore branch above falls
        ' back to for unsaved documents.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
    End Sub

    ''' <summary>
    ''' Loads an invoice by code when called from another form. The mode test treats an empty or
    ''' Nothing mode like CONSULTAS, so loading is refused only while the form is adding or editing.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(strCodigo As String)


        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" And CtlBarraMtoGestion1.ModoBarra <> Nothing Then
            objMsgBoxVoz.Show("No se Puede Cargar la Factura en este Momento", [Aceptar]:=False)
            Me.Focus()
            Exit Sub
        End If


        Me.MdiParent = frmPrincipal

        Me.Show()
        ' The code is handed over through the shared sItemBuscarKeyDown field before
        ' CargarDocumento runs, after the form is shown as an MDI child.
        Funciones.clsFunciones.sItemBuscarKeyDown = strCodigo
        CargarDocumento()
        Me.Focus()


    End Sub

    Private Sub Informes()

        objInformes.MuestraInformes("Factura de Compras")

    End Sub

    ''' <summary>
    ''' Printing needs a numbered invoice. The special-prices notice is informational and does not
    ''' stop printing. Lines are renumbered first so the preview follows the current order, and the
    ''' rental flag is passed to the preview.
    ''' </summary>
    Private Sub Imprimir()
        If txtNumeroDoc.Text = "" Then Exit Sub
        If chkUtilPREesp.Checked = True Then
            objMsgBoxVoz.Show("esta Factura Utiliza Precios Especiales", [Aceptar]:=False, Titulo:="Seleccione el Informe adecuado")
        End If
        If bMoverLineasActivado = True Then RenumerarLineas(True)
        objInformes.VistaPrevia("FacProveedores", txtNumeroDoc.Text, txtCodigo.EditValue,
                                 "strNumFactura", chkAlquiler.Checked)

    End Sub
    ''' <summary>
    ''' Resets the form for a new invoice: series "A", defaults, the current date, validation, the
    ''' ALTAS mode, and detail columns opened for editing. bNoDesplegar suppresses the automatic
    ''' opening of the supplier list at the end.
    ''' </summary>
    Sub Altas(Optional bNoDesplegar As Boolean = False)

        objFunciones.BorrarPantalla(Me) ' Borramos todos los controles Vinculados de la Pantlla

        NavigationFrameDetalle.SelectedPageIndex = 0

        slueSerie.Text = "A"
        AsignarValoresDefecto()
        dtFecha.EditValue = Now

        CtlBarraMtoGestion1.aceVinculos.Visible = False

        ComprobarControlesObligados(False)

        ' activamos el Provider de Errores sencillo
        DxValidationProvider1.Validate()

        slueNombre.Focus()

        CargarDatosVinculados()
        EditarColumnas(True)
        NavigationAltasRef.SelectedPageIndex = 1
        System.Windows.Forms.Application.DoEvents()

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

        ' Reads the counter from Contadores, using the column named by the series and the row
        ' whose NomTabla is "FACTURACOMPRAS" followed by the integer value of txtAño.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, ""))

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

        System.Windows.Forms.Application.DoEvents()
        ' Runs after DoEvents so the mode and page changes above are applied before the
        ' consultation-only controls are locked.
        BloquearControlesCONSULTA(True)
        If bNoDesplegar = False Then slueNombre.ShowPopup()
    End Sub
    ''' <summary>
    ''' Enters edit mode for the loaded invoice. An accounted invoice, any instalment with a receipt
    ''' number that is no longer pending, or a record lock each refuse with a message and set
    ''' bNoCambiar.
    ''' </summary>
    Private Sub Editar()
        Dim bResultadoBloqueo As Boolean

        Dim GridVtosViewT = CtlVencimientosII1.GridVtosViewT

        If txtNumeroDoc.Text = "" Then Exit Sub
        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada", [Aceptar]:=False)
            bNoCambiar = True
            Exit Sub
        End If

        'Comprobamos que no tenga vencimientos cobrdos ó remesados.

        VerVencimientos(False)
        ' GridVtosViewT was just filled by VerVencimientos. Rows without a receipt number are
        ' ignored, whatever their pending flag.
        If GridVtosViewT.RowCount > 0 Then
            For iVtos As Integer = 0 To GridVtosViewT.RowCount - 1
                If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(iVtos, "strNumRecibo")) <> "" Then
                    If GridVtosViewT.GetRowCellValue(iVtos, "bolPendiente") = False Then
                        objMsgBoxVoz.Show("No se puede Modificar una Factura con Vencimentos Cobrados o Remesados", [Aceptar]:=False)
                        bNoCambiar = True
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' Reloads the header from the database and loads it into the controls at the found row's
        ' index. If no dataset comes back, the mode is not switched and only the add page and
        ' group columns are shown.
        obRegistros = objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.[Texto])

        If obRegistros.dsDatos IsNot Nothing Then
            iPos = obRegistros.dsDatos.Tables("FacProveedores").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "FacProveedores", obRegistros.dsDatos, iPos)

            ' The controls are already refreshed when the lock is checked. A True result means
            ' another session holds the invoice, and edit mode is not entered.
            bResultadoBloqueo = objBloqueos.BloqueoDeRegistro("FacProveedores", txtNumeroDoc.Text)
            If bResultadoBloqueo = True Then
                bNoCambiar = True
                objMsgBoxVoz.Show("Factura Bloqueada por el Usuario " & objFunciones.Usuario, [Aceptar]:=False)
                NavigationFrameDetalle.SelectedPageIndex = 0
                Exit Sub
            End If

            If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then
                CtlBarraMtoGestion1.ControlModo("EDITAR")
            End If

            ComprobarControlesObligados(False)

            ' activamos el Provider de Errores sencillo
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

            ' An empty shipping text is filled from the second column of the selected carrier row.
            ' It is saved to the header at once, with quotes doubled, and the collection carrier
            ' is handled the same way below.
            If txtEnvio.Text = "" Then
                Dim row As Object = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                If row Is Nothing Then
                    txtEnvio.Text = ""
                Else
                    txtEnvio.Text = CType(row, DataRowView).Row.ItemArray(1)
                    objFunciones.ExecuteSql("UPDATE FacProveedores SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If
            If txtRecogida.Text = "" Then
                Dim row As Object = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                If row Is Nothing Then
                    txtRecogida.Text = ""
                Else
                    txtRecogida.Text = CType(row, DataRowView).Row.ItemArray(1)
                    objFunciones.ExecuteSql("UPDATE FacProveedores SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

        End If

        tnpAñadir.Visible = True
        ' Invoices using special prices open the second footer page and highlight the
        ' special-prices button.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White

        End If

        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True
    End Sub
End Class
