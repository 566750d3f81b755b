' Handles the supplier-order form's annotation lines, its management-bar side panels and dialogs,
' and stepping between orders. The annotation handler adds a placeholder line to
' ConPedProveedores: it works out VAT and surcharge from the tax regime, builds matching column
' and value lists, inserts the row, recalculates prices and reloads the grid. The bar handlers
' switch pages in NavigationFrameDetalle (0 detail, 1 VAT summary, 2 due dates) and
' NavigationFramePie (1 special prices). BotonesGris clears every button highlight before the
' active one is painted green. Most handlers take txtNumeroDoc as the order key.
Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts a line with reference "." and quantity 1 into the current order, then recalculates
    ''' and redisplays it. The order key is txtNumeroDoc, or objFunciones.UsuarioNum when no number
    ''' has been entered yet.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim dIva As Single
        Dim dRecargo As Single
        Dim sSql As String
        Dim sCampos As String
        Dim sCampoValor As String
        Dim lIdCon As Long
        Dim lIdGrid As Long

        Dim dDescuentoLinea As Single
        Dim numTipoIva As Integer

        Dim strNumPedProve As String

        If txtNumeroDoc.Text <> "" Then
            strNumPedProve = txtNumeroDoc.Text
        Else
            strNumPedProve = objFunciones.UsuarioNum
        End If

        ' The rental day count includes both ends: a start on the 1st and a return on the 3rd
        ' gives DateDiff 2, plus 1, so 3 days. It is written to txtDiasAlq, which later feeds
        ' numDiasAlq and the coefficient lookup.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                'Ponemos los días de Diferencia, Para ver si es Nuevo o Reposición
                txtDiasAlq.EditValue = DateDiff("d", dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        ' With chkMonoIva unchecked, the VAT type comes from the Articulos row whose reference is
        ' "."; with it checked, it comes from the supplier's numTipoIva. Any regime text other
        ' than the three listed leaves both rates at the Single default of 0, the same as
        ' "Exento".
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    numTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.IsString, Funciones.NumTipoDato.IsNumeric, "")
                Else
                    numTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.IsNumeric, Funciones.NumTipoDato.IsNumeric, "")
                End If
                dIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numTipoIva, Funciones.NumTipoDato.IsNumeric, Funciones.NumTipoDato.IsNumeric, "")
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    numTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.IsString, Funciones.NumTipoDato.IsNumeric, "")
                Else
                    numTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.IsString, Funciones.NumTipoDato.IsNumeric, "")
                End If
                dIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numTipoIva, Funciones.NumTipoDato.IsNumeric, Funciones.NumTipoDato.IsNumeric, "")
                ' Only the "Recargo" regime reads numTpcRe; under "General" dRecargo stays 0.
                dRecargo = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", numTipoIva, Funciones.NumTipoDato.IsNumeric, Funciones.NumTipoDato.IsNumeric, "")
            Case "Exento"
                dIva = 0
                dRecargo = 0
            Case Else
        End Select

        ' The same counter value serves as both the line id and nNumLineaDocumento.
        lIdCon = objFunciones.Contador("ContadorLineasDocs", "A")

        ' sCampos and sCampoValor grow in step. Every column appended needs exactly one value in
        ' the same position, or the INSERT's column and value counts will not match.
        sCampos = "nIdConPedProve"
        sCampoValor = lIdCon

        sCampos = sCampos + ",strNumPedido"
        ' Single quotes are doubled so that the order number stays a valid SQL string literal.
        sCampoValor = sCampoValor + ",'" + Replace(strNumPedProve, "'", "''") + "'"

        sCampos = sCampos + ",nNumLineaDocumento"
        sCampoValor = sCampoValor + "," + CStr(lIdCon)

        ' The focused row is captured before the insert and reload so that it can be restored
        ' after renumbering.
        lIdGrid = GridDetallesView.FocusedRowHandle

        '________________________________________________________________________________________________
        'AÑADIENDO EL GRUPO Y EL SUBGRUPO AL SQL DE INSERCION

        sCampos = sCampos + ",strReferencia"
        sCampoValor = sCampoValor + ",'.'"

        sCampos = sCampos + ",strLote"
        sCampoValor = sCampoValor + ",''"

        sCampos = sCampos + ",numCdAlmacen"
        ' The warehouse value is concatenated without quotes, as a numeric literal.
        sCampoValor = sCampoValor + "," & slueAlmacen.EditValue

        sCampos = sCampos + ",numCantidad"
        sCampoValor = sCampoValor + ",1"

        sCampos = sCampos + ",strGrupoRef"
        sCampoValor = sCampoValor + ",''"

        sCampos = sCampos + ",strSubGrupoRef"
        sCampoValor = sCampoValor + ",''"

        sCampos = sCampos + ",numTipoIVA"
        sCampoValor = sCampoValor + "," + objFunciones.PuntosXComas(dIva, False)

        sCampos = sCampos + ",numTipoRE"
        sCampoValor = sCampoValor + "," + objFunciones.PuntosXComas(dRecargo, False)

        ' Rental columns are added only when chkAlquiler is checked. Otherwise the line carries no
        ' days, coefficient or dates.
        If chkAlquiler.Checked Then

            sCampos = sCampos + ",numDiasAlq"
            sCampoValor = sCampoValor + "," + objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            sCampos = sCampos + ",numCoeficiente"
            ' The coefficient is 1 when the general configuration turns coefficients off or
            ' struControlArticulo.bCoeficientePorUno is set. Otherwise it is the numCoef row in
            ' Coeficientes whose numDia equals the rental day count.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                sCampoValor = sCampoValor + ",1"
            Else
                If struControlArticulo.bCoeficientePorUno Then
                    sCampoValor = sCampoValor + ",1"
                Else
                    'Ponemos los días de Diferencia, Para ver si es Nuevo o Siempre
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        ' The day count is recomputed right before the lookup, with the same
                        ' inclusive rule, so the lookup key follows the dates even if txtDiasAlq
                        ' was edited by hand.
                        txtDiasAlq.EditValue = DateDiff("d", dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    End If

                    dDescuentoLinea = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, Funciones.NumTipoDato.IsNumeric, Funciones.NumTipoDato.IsNumeric, "")
                    sCampoValor = sCampoValor + "," + objFunciones.PuntosXComas(dDescuentoLinea, False)
                End If

            End If

            If IsDate(dtFechaInicio.EditValue) Then
                sCampos = sCampos + ",fecFechaInicio"
                ' Left(..., 10) keeps the first ten characters of the date's string form, so the
                ' literal's layout follows the current culture's date format.
                sCampoValor = sCampoValor + ",'" + Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) + "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                sCampos = sCampos + ",fecFechaFin"
                sCampoValor = sCampoValor + ",'" + Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) + "'"
            End If
        End If
        '________________________________________________________________________________________________

        sSql = "INSERT INTO ConPedProveedores (" + sCampos + ") VALUES (" & sCampoValor & ")"
        ' The insert runs before the recalculation, so the SELECT passed to RecalcularPrecios
        ' already includes the new line.
        objFunciones.ExecuteSql(sSql)

        modifiedCells.Clear()

        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConPedProveedores WHERE strNumPedido='" & Replace(strNumPedProve, "'", "''") & "'"
        ' Recalculates every line of the order that sSql selects, passing the rental flag and
        ' numCoste as the price column.
        RecalcularPrecios(sSql, "strNumPedido", "nIdConPedProve", strNumPedProve, "ConPedProveedores", chkAlquiler.EditValue, "numCoste", False)

        MostrarDetalles()

        ' When line moving is on, the lines are renumbered, the order column is sorted ascending
        ' and shown, and focus returns to the row captured before the insert.
        If bMoverLineasActivado Then RenumerarLineas(True)

        If bMoverLineasActivado Then
            GridDetallesView.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns.Item(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado Then GridDetallesView.FocusedRowHandle = lIdGrid

    End Sub

    ''' <summary>
    ''' Needs a saved order and an explicit Yes before this order's references are pushed into the
    ''' supplier's special price and discount sheet through ActualizarPreciosDtosEspeciales.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto
        Dim Res As MsgBoxResult

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Pedido.", False, False, False, "", "")
            Exit Sub
        End If

        Res = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", False, True, False, "", "")

        ' Any answer other than Yes cancels.
        If Res <> vbYes Then
            Exit Sub
        End If

        ActualizarPreciosDtosEspeciales(txtNumeroDoc.Text, "ConPedProveedores", "strNumPedido", txtCodigo.EditValue, "Proveedor")

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad
        ' Availability needs a focused line with a real reference: not empty, and not the "."
        ' placeholder that cmdAnotacion inserts.
        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        Else
            If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
                objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False, False, "", "")
                ' For the placeholder reference the availability panel is collapsed; a successful
                ' query leaves it expanded.
                If CtlBarraMtoGestion1.aceDisponibilidad.Expanded Then
                    CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
                End If
                Exit Sub
            End If
        End If

        ' The order must have a number, and the focused line must have both a start date and an
        ' end date.
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        ElseIf Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")) Or
               Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")) Then
            objMsgBoxVoz.Show("Esta Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        ' The dialog is loaded with the focused row's reference and dates before it is shown, and
        ' disposed once it closes.
        Dim frmPasoParametros As New frmDisponibilidadMultiAlmacen
        frmPasoParametros.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
        frmPasoParametros.ShowDialog()
        frmPasoParametros.Dispose()

        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
    End Sub

    Private Sub cmdRegAnterior_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRegAnterior.Click
        ' Navigation does nothing when the user has an assigned client (ClienteAsignado other than
        ' 0).
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Dim cmd As Boolean
        ' Steps to the previous order number: descending order with "<" compared against
        ' txtNumeroDoc, which is quoted with "'" as a string key. The document reloads only when
        ' the move reports success.
        cmd = objFunciones.MoverRegistrosBotones("PedProveedores", "strNumPedido", "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If cmd Then
            CargarDocumento()
        End If
    End Sub

    Private Sub cmdRegSiguiente_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRegSiguiente.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Dim cmd As Boolean
        ' Mirror of the previous-record handler, using ascending order and ">".
        cmd = objFunciones.MoverRegistrosBotones("PedProveedores", "strNumPedido", "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If cmd Then
            CargarDocumento()
        End If
    End Sub
    ''' <summary>
    ''' Clears the background of the toggle buttons and sets their text colour for the active
    ''' palette: black under Calmness, white under Sharpness. Under other palettes the foreground is
    ''' left as it was. Callers then highlight the one active button in LimeGreen with white text.
    ''' </summary>
    Private Sub BotonesGris()
        Me.CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
        Me.CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
        Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.Transparent

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            Me.CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            Me.CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = System.Drawing.Color.White
            Me.CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = System.Drawing.Color.White
            Me.CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = System.Drawing.Color.White
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Toggles the detail frame between page 1 (VAT summary) and page 0. Users with bNoVerPrecios
    ''' are refused.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar el Resumen de I.V.A.", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        ' Closing the summary returns to page 0 and, if chkUtilPREesp is checked, reopens the
        ' special-prices footer page with its button highlighted.
        If Me.NavigationFrameDetalle.SelectedPageIndex = 1 Then
            Me.NavigationFrameDetalle.SelectedPageIndex = 0

            'Abrimos la Barra de Precios Especiales de ser necesario
            If Me.chkUtilPREesp.Checked = True Then
                BotonesGris()
                Me.NavigationFramePie.SelectedPageIndex = 1
                Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
                Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White

            End If
        Else
            ' Opening the summary resets the footer to page 0 and hides the new-references panel.
            ' The show and hide buttons are swapped so the user can bring the panel back.
            Me.NavigationFrameDetalle.SelectedPageIndex = 1
            Me.CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            Me.CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = System.Drawing.Color.White

            Me.NavigationFramePie.SelectedPageIndex = 0

            Me.cmdOcultarPanelAltas.Visible = False
            Me.cmdMostrarPanelAltas.Visible = True
            Me.NavigationAltasRef.Visible = False
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickPreciosEspeciales() Handles CtlBarraMtoGestion1.ClickPreciosEspeciales
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        ' Footer page 1 is special prices. Opening it sets the detail frame back to page 0, so the
        ' VAT summary or due-dates page is closed if it was showing.
        If Me.NavigationFramePie.SelectedPageIndex = 1 Then
            Me.NavigationFramePie.SelectedPageIndex = 0
        Else
            Me.NavigationFramePie.SelectedPageIndex = 1
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White

            Me.NavigationFrameDetalle.SelectedPageIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the documents linked to the current order in a modal dialog, filtered by strNumPedido
    ''' with its quotes doubled. Panels and buttons not used here are hidden. The wait form is
    ''' closed before ShowDialog, so it does not stay up while the modal dialog is open.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        AbrirFrmEspere()

        Dim frmDocumentos As New frmDocVinculados()
        frmDocumentos.CtlDocumentosVinculos.chkArchivados.Visible = False
        frmDocumentos.CtlDocumentosVinculos.pcCli.Visible = False
        frmDocumentos.CtlDocumentosVinculos.pcPro.Visible = False
        frmDocumentos.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        frmDocumentos.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        frmDocumentos.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frmDocumentos.CtlDocumentosVinculos.lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "


        frmDocumentos.CtlDocumentosVinculos.sFiltro = " WHERE PedProveedores.strNumPedido='" + Replace(txtNumeroDoc.Text, "'", "''") + "'"
        frmDocumentos.CtlDocumentosVinculos.InicializaRejillaPedidoC()

        frmDocumentos.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frmDocumentos.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = False

        CerrarFrmEspere()
        frmDocumentos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uses the same toggle pattern as the VAT summary, with detail page 2 for due dates.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVencimientos() Handles CtlBarraMtoGestion1.ClickVencimientos
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Vencimientos", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        If Me.NavigationFrameDetalle.SelectedPageIndex = 2 Then
            Me.NavigationFrameDetalle.SelectedPageIndex = 0
        Else
            Me.NavigationFrameDetalle.SelectedPageIndex = 2
            Me.CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            Me.CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = System.Drawing.Color.White

            Me.NavigationFramePie.SelectedPageIndex = 0
        End If
    End Sub


    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento
        Dim frmPasoParametros As New frmSeguimiento
        frmPasoParametros.Text = "Pedido Nº: " + txtNumeroDoc.Text + "            Proveedor: " + objFunciones.QuitarNulo(slueNombre.EditValue)
        frmPasoParametros.MostrarSeguimiento(txtNumeroDoc.Text, "Pedido Compra")
        frmPasoParametros.ShowDialog()

        ' If the tracking dialog reports changes and the order is a rental, pending supplier
        ' outputs are updated and a rental control line is written. The bar notifications are
        ' refreshed in every case.
        If frmPasoParametros.bHayCambios = True Then
            If Me.chkAlquiler.Checked = True Then
                objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text, False)
                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            End If
        End If

        NotificacionesBarra()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos
        ' Attachments need a document number; with none the click does nothing.
        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If

        objSuite.AdjuntarFicheros("Pedido Compra", txtNumeroDoc.Text, False)
    End Sub

End Class
