' Handles the supplier invoice form's toolbar and navigation actions. These actions duplicate
' selected detail lines, switch drag-to-reorder mode on and off, and insert a note line whose
' reference is ".". They also push lines to the supplier's special conditions, check availability,
' step between invoices, and toggle the IVA summary and special-price panels. Line changes are
' written to ConFacProveedores as SQL strings, and the grid is then reloaded through
' MostrarDetalles. bMoverLineasActivado and _imageHelper are set by ClickOrganizarLineas, cleared
' by ClickMultiseleccion and read by cmdAnotacion_ElementClick. BotonesGris must run before a
' panel button is highlighted so only one stays green.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmFacturasProve
    Inherits XtraForm

    ''' <summary>
    ''' Duplicates each selected row by loading its values into the entry editors and calling the
    ''' normal add-line routine. An UPDATE then copies the dates and text formatting that the
    ''' editors do not carry.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas
        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
        If Resp = vbNo Then
            Exit Sub
        End If

        ' DoEvents lets the form repaint the switched frame and the log message before the loop
        ' holds the UI thread.
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        lstProcesos.Items.Add("Iniciando Proceso de Duplicar Referencias...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()

        Dim bCambios As Boolean
        Dim View = Me.GridDetallesView
        AbrirFrmEspere()
        ' GetSelectedRows is read again on every pass. Negative handles, which DevExpress uses for
        ' group rows, are skipped, so selecting only group rows leaves bCambios False.
        For lngI As Long = 0 To View.SelectedRowsCount - 1
            If View.GetSelectedRows()(lngI) >= 0 Then
                Dim intIndex As Integer = View.GetSelectedRows()(lngI)
                txtReferencia.Text = CStr(View.GetRowCellValue(intIndex, "strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(View.GetRowCellValue(intIndex, "strDescripcion"))
                txtCantidad.Text = View.GetRowCellValue(intIndex, "numCantidad")
                txtPrecio.Text = View.GetRowCellValue(intIndex, "numCoste")
                txtImporte.Text = View.GetRowCellValue(intIndex, "numImporte")
                txtPorDto.Text = View.GetRowCellValue(intIndex, "numDto")
                txtGrupoRef.Text = View.GetRowCellValue(intIndex, "strGrupoRef")
                txtSubGrupoRef.Text = View.GetRowCellValue(intIndex, "strSubGrupoRef")

                dtInicio.EditValue = View.GetRowCellValue(intIndex, "fecFechaInicio")
                dtFin.EditValue = View.GetRowCellValue(intIndex, "fecFechaFin")
                txtDiasAlq.EditValue = View.GetRowCellValue(intIndex, "numDiasAlq")
                slueCoeficientes.EditValue = View.GetRowCellValue(intIndex, "numCoeficiente")

                ' A line with no coefficient is duplicated with 1, a neutral multiplier, rather
                ' than an empty value.
                If slueCoeficientes.Text = "" Then
                    slueCoeficientes.EditValue = 1
                End If

                ' Reuses the ordinary add-line path with the editor values just loaded, so the new
                ' line gets the same defaults and calculations as a line typed by hand.
                Me.AltasLineasDetalle("", True)
                ' Targets nIdLineaUpdate, so it expects that field to name the line
                ' AltasLineasDetalle just created. The Boolean style flags go through CLng, which
                ' gives -1 for True and 0 for False. Quotes in the font name are doubled, so
                ' O'Neil becomes 'O''Neil'. Size and colours pass through PuntosXComas like other
                ' numeric SQL values.
                Dim Sql As String = "UPDATE ConFacProveedores SET fecFechaInicio=" &
                                    FechaSql(View.GetRowCellValue(intIndex, "fecFechaInicio")) & ", fecFechaFin=" &
                                    FechaSql(View.GetRowCellValue(intIndex, "fecFechaFin")) & ", bolNegrita=" &
                                    CLng(View.GetRowCellValue(intIndex, "bolNegrita")) & ", bolItalica=" &
                                    CLng(View.GetRowCellValue(intIndex, "bolItalica")) & ", bolTachado=" &
                                    CLng(View.GetRowCellValue(intIndex, "bolTachado")) & ", bolSubRayado=" &
                                    CLng(View.GetRowCellValue(intIndex, "bolSubRayado")) & ", strFuenteDescri='" &
                                    Replace("" & View.GetRowCellValue(intIndex, "strFuenteDescri"), "'", "''") & "', numFuenteSize=" &
                                    objFunciones.PuntosXComas(CSng(View.GetRowCellValue(intIndex, "numFuenteSize")), False) & ", numColorFuente=" &
                                    objFunciones.PuntosXComas(CSng(View.GetRowCellValue(intIndex, "numColorFuente")), False) & ", numColorFondo=" &
                                    objFunciones.PuntosXComas(CSng(View.GetRowCellValue(intIndex, "numColorFondo")), False) & " WHERE nIdConFacProve=" & nIdLineaUpdate
                objFunciones.ExecuteSql(Sql)
                bCambios = True
            End If
        Next

        ' Totals, grid and notifications are refreshed only when at least one line was added.
        ' Otherwise the wait form is closed first so the message is not hidden behind it.
        If bCambios Then
            MostrarTotales()
            MostrarDetalles()
            NotificacionesBarra()
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
        End If

        ' Both paths return the detail frame to page 0 and close the wait form.
        NavigationFrameDetalle.SelectedPageIndex = 0
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Leaves reorder mode: it drops the drag image helper, swaps the bar buttons back and hides
    ''' the order column. The ascending sort set by ClickOrganizarLineas is left in place.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickMultiseleccion() Handles CtlBarraMtoGestion1.ClickMultiseleccion
        _imageHelper = Nothing
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
        CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        bMoverLineasActivado = False

        GridDetallesView.Columns(OrderFieldName).Visible = False

    End Sub

    ''' <summary>
    ''' Enters reorder mode only outside CONSULTAS and with at least two rows, since there is
    ''' nothing to move otherwise.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
            Return
        End If

        If GridDetallesView.RowCount <= 1 Then
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "")
            Return
        End If

        bMoverLineasActivado = True
        _imageHelper = New DragImageHelper(GridDetallesView)

        CtlBarraMtoGestion1.aceMultiseleccion.Visible = True
        CtlBarraMtoGestion1.aceMoverLineas.Visible = False

        GridDetallesView.Columns(OrderFieldName).Visible = True
        ' Existing sorts are cleared first so only the order column decides row position, making
        ' the visible order match the stored order.
        GridDetallesView.ClearSorting()
        GridDetallesView.Columns(OrderFieldName).SortOrder = ColumnSortOrder.Ascending

    End Sub

    ''' <summary>
    ''' Inserts a note line: reference ".", quantity 1, empty lot and groups, and tax rates from the
    ''' current regime. In rental mode it also sets days, coefficient and dates. Prices are then
    ''' recalculated for the whole document and the grid is reloaded.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim lngNumLin As Long
        Dim strCampos, strValores, strSql As String
        Dim SngTipoIva, SngTipoRe As Single
        Dim lngIdLinAct As Long

        Dim strNumDocNoModif As String
        ' With no document number yet, the line is stored under UsuarioNum. The later SELECT and
        ' RecalcularPrecios use the same value, so they find it.
        If txtNumeroDoc.Text <> "" Then
            strNumDocNoModif = txtNumeroDoc.Text
        Else
            strNumDocNoModif = objFunciones.UsuarioNum
        End If

        ' Rental days count both ends: a start of day 1 and a return on day 3 gives DateDiff 2,
        ' plus 1, so 3 days.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If


        ' General takes the IVA code from the supplier when chkMonoIva is checked, otherwise from
        ' article ".", and sets RE to 0. Recargo also reads the RE rate for the same code. Exento
        ' sets both to 0, and any other text leaves both at 0 by default.
        Select Case cboRegiIva.Text
            Case "General"
                Dim intTipoIva As Integer
                If chkMonoIva.Checked Then
                    intTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, 0, 0, "")
                Else
                    intTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", 1, 0, "")
                End If

                SngTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", intTipoIva, 0, 0, "")
                SngTipoRe = 0
            Case "Recargo"
                Dim intTipoIva As Integer
                If chkMonoIva.Checked Then
                    intTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, 1, 0, "")
                Else
                    intTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", 1, 0, "")
                End If

                SngTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", intTipoIva, 0, 0, "")
                SngTipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", intTipoIva, 0, 0, "")
            Case "Exento"
                SngTipoIva = 0
                SngTipoRe = 0
        End Select


        ' The same counter value fills both the line key and nNumLineaDocumento.
        lngNumLin = CLng(objFunciones.Contador("ContadorLineasDocs", "A"))
        'Contador de Lineas
        strCampos = "nIdConFacProve"
        strValores = lngNumLin
        'Campo: Número de Documento que Provoca NO poder Esribir el Número de Documento
        strCampos += ",strNumFactura"
        strValores += ",'" & Replace(strNumDocNoModif, "'", "''") & "'"
        strCampos += ",nNumLineaDocumento"
        strValores += "," & lngNumLin

        'Para Cargar Los ultimos datos que hay que cambiar
        lngIdLinAct = GridDetallesView.FocusedRowHandle

        strCampos += ",strReferencia"
        ' "." marks the line as a note; ClickDisponibilidad refuses availability checks for this
        ' reference.
        strValores += ",'" & "." & "'"

        strCampos += ",strLote"
        strValores += ",''"

        strCampos += ",numCdAlmacen"
        strValores += "," & slueAlmacen.EditValue

        strCampos += ",numCantidad"
        strValores += "," & 1

        strCampos += ",strGrupoRef"
        strValores += ",''"

        strCampos += ",strSubGrupoRef"
        strValores += ",''"

        strCampos += ",numTipoIVA"
        strValores += "," & objFunciones.PuntosXComas(SngTipoIva, False)

        strCampos += ",numTipoRE"
        strValores += "," & objFunciones.PuntosXComas(SngTipoRe, False)

        ' The days, coefficient and date columns are written only for rental documents; otherwise
        ' they are left out of the INSERT entirely.
        If chkAlquiler.Checked Then
            strCampos += ",numDiasAlq"
            strValores += "," & objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)

            '-------------- PARA EL COEFICIENTE EN MODO ALQUILER ------------------------------------
            strCampos += ",numCoeficiente"
            ' The coefficient is 1 when coefficients are disabled in the configuration or the
            ' article is set to one. Otherwise days are recomputed from the header dates and the
            ' Coeficientes row for that day count is used.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then 'No Utilizar Coeficientes
                strValores += ",1"
            Else    'Con Coeficientes
                If struControlArticulo.bCoeficientePorUno Then
                    strValores += ",1"
                Else
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    End If
                    Dim sngCoe As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, 0, 0, "")
                    strValores += "," & objFunciones.PuntosXComas(sngCoe, False)
                End If
            End If

            If IsDate(dtFechaInicio.EditValue) Then
                strCampos += ",fecFechaInicio"
                ' Left(…, 10) keeps the first ten characters of the date's text. For a value shown
                ' as dd/mm/yyyy followed by a time, only dd/mm/yyyy is kept.
                strValores += ",'" & Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                strCampos += ",fecFechaFin"
                strValores += ",'" & Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        ' strCampos and strValores are built in parallel, so each added column must be matched by
        ' a value at the same position.
        strSql = "INSERT INTO ConFacProveedores (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSql)

        modifiedCells.Clear()
        strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq " &
                     "FROM ConFacProveedores WHERE strNumFactura='" & Replace(strNumDocNoModif, "'", "''") & "'"

        ' RecalcularPrecios receives the SELECT of every line of the document, not just the new
        ' one, so the other lines' prices are recalculated too.
        RecalcularPrecios(strSql, "strNumFactura", "nIdConFacProve", strNumDocNoModif, "ConFacProveedores", chkAlquiler.EditValue, "numCoste", False)

        MostrarDetalles()

        ' MostrarDetalles reloads the grid. In reorder mode the lines are renumbered, the order
        ' sort and column are restored, and focus returns to the saved row handle, which is a grid
        ' position rather than a line id.
        If bMoverLineasActivado Then
            RenumerarLineas(True)
        End If

        If bMoverLineasActivado Then
            GridDetallesView.Columns.Item(OrderFieldName).SortOrder = ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado Then
            GridDetallesView.FocusedRowHandle = lngIdLinAct
        End If

    End Sub

    ''' <summary>
    ''' Requires a saved invoice number, because the lines to update are selected by strNumFactura.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Factura.", False, False, False, "", "")
            Exit Sub
        End If

        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", False, True, False, "", "")
        If Resp = vbYes Then
            ActualizarPreciosDtosEspeciales(txtNumeroDoc.Text, "ConFacProveedores", "strNumFactura", CLng(txtCodigo.EditValue), "Proveedor")
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order: empty reference, note line ".", no document, then missing start or end
    ''' date. Only a line passing all of them opens the availability dialog, which is disposed after
    ''' it closes.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad
        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
            objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False, False, "", "")
            ' The availability element is expanded again even when the check is refused.
            CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
            Exit Sub
        End If

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        ElseIf Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")) Or
               Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")) Then
            objMsgBoxVoz.Show("Esta Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        Dim frmDisponibilidadMultiAlmacen As New frmDisponibilidadMultiAlmacen
        frmDisponibilidadMultiAlmacen.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
        frmDisponibilidadMultiAlmacen.ShowDialog()
        frmDisponibilidadMultiAlmacen.Dispose()

        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
    End Sub

    ''' <summary>
    ''' Users with an assigned client cannot browse records. DESC with "&lt;" and a quote character,
    ''' because strNumFactura is text, asks for the previous number. The document loads only when
    ''' MoverRegistrosBotones returns True.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegAnterior.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub 'NO PERMITIREMOS UN USUARIO DE TIPO CLIENTE AVANZAR REGISTROS

        Dim bResp As Boolean = objFunciones.MoverRegistrosBotones("FacProveedores", "strNumFactura", "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bResp Then
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the previous-record handler, using ASC with "&gt;" to reach the next invoice
    ''' number.
    ''' </summary>
    Private Sub cmdRegSiguiente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegSiguiente.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub 'NO PERMITIREMOS UN USUARIO DE TIPO CLIENTE AVANZAR REGISTROS

        Dim bResp As Boolean = objFunciones.MoverRegistrosBotones("FacProveedores", "strNumFactura", "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bResp Then
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Clears the green highlight from the three summary elements. Text colour is reset only for
    ''' the Calmness and Sharpness palettes; other palettes keep whatever colour was set last.
    ''' </summary>
    Private Sub BotonesGris()

        'BOTONES DE RESUMEN
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
        End If

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Toggles detail page 1. Closing it returns to page 0 and, when chkUtilPREesp is checked,
    ''' re-highlights the special-price footer. Opening it shows footer page 0 and hides the
    ''' add-reference panel so the summary has room.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar el Resumen de I.V.A.", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()
        If NavigationFrameDetalle.SelectedPageIndex = 1 Then
            NavigationFrameDetalle.SelectedPageIndex = 0
            If chkUtilPREesp.Checked Then
                BotonesGris()
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        Else
            NavigationFrameDetalle.SelectedPageIndex = 1
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.White

            NavigationFramePie.SelectedPageIndex = 0

            cmdOcultarPanelAltas.Visible = False
            cmdMostrarPanelAltas.Visible = True
            NavigationAltasRef.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles footer page 1. Opening it also returns the detail frame to page 0, so the IVA
    ''' summary highlight cleared by BotonesGris does not stay on screen.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickPreciosEspeciales() Handles CtlBarraMtoGestion1.ClickPreciosEspeciales
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()
        If NavigationFramePie.SelectedPageIndex = 1 Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Configures the linked-documents control for supplier invoices only and filters it by the
    ''' current invoice number with quotes doubled. The wait form is closed before the modal dialog
    ''' opens so it does not cover it.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        AbrirFrmEspere()
        Dim Vinculos = New frmDocVinculados
        With Vinculos.CtlDocumentosVinculos
            .chkArchivados.Visible = False
            .pcCli.Visible = False
            .pcPro.Visible = False

            .cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
            .cmdIncluirVinculos.Appearance.ForeColor = Color.White

            .tnpDocCliente.Visible = False

            .lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "

            .sFiltro = " WHERE FacProveedores.strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

            .FacturaC()

            .cmdSoloPend.Visible = False
            .cmdIncluirVinculos.Visible = False

        End With
        CerrarFrmEspere()
        Vinculos.ShowDialog()

    End Sub

End Class
