' Adds annotation lines to a customer invoice and drives the side action bar of the invoice form.
' cmdAnotacion_ElementClick looks up VAT and surcharge rates for a line with reference ".", writes
' it to ConFacClientes with concatenated SQL, recalculates every line of the invoice and reloads
' the grid. The bar handlers toggle pages of NavigationFrameDetalle and NavigationFramePie. Before
' each toggle, BotonesGris resets the button colours so that only the open panel is painted green.
' Users flagged bNoVerPrecios are stopped before any price, VAT or due-date panel opens. The other
' handlers open modal forms or step through invoice numbers.
Imports DevExpress.Data
Imports DevExpress.Data.Helpers
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Forms
Imports Funciones

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts one line with reference "." and quantity 1 into the current invoice, then rebuilds
    ''' prices and the grid.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim strCampos As String
        Dim strValores As String
        Dim strSQL As String
        Dim nIva As Single, nRE As Single
        Dim sNumFactura As String
        Dim nIdConFacCliente As Long
        Dim nFila As Long

        ' With no invoice number, the line is keyed by objFunciones.UsuarioNum instead, so lines
        ' can be added before the document has a number.
        If txtNumeroDoc.Text <> "" Then
            sNumFactura = txtNumeroDoc.Text
        Else
            sNumFactura = objFunciones.UsuarioNum
        End If

        ' Rental days count both ends. For example, from 1 to 3 of a month DateDiff gives 2, plus
        ' 1 gives 3.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                txtDiasAlq.EditValue = DateAndTime.DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        ' The tax regime text picks where the rates come from. Under "General" nRE stays at 0. A
        ' text matching none of the three cases leaves both rates at their Single default of 0.
        Select Case cboRegiIva.Text
            Case "General"
                Dim nTipoIva As Integer
                ' With chkMonoIva unchecked, the VAT type comes from the "." article record. With
                ' it checked, the VAT type comes from the customer record. Either way, the
                ' percentage is then read from TiposIva.
                If chkMonoIva.Checked = False Then nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numero, "") Else nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numero, NumTipoDato.Numero, "")
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numero, NumTipoDato.Numero, "")
            Case "Recargo"
                Dim nTipoIva As Integer
                If chkMonoIva.Checked = False Then nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numero, "") Else nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numero, "")
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numero, NumTipoDato.Numero, "")
                ' The surcharge percentage is read from the same TiposIva row as the VAT
                ' percentage.
                nRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, NumTipoDato.Numero, NumTipoDato.Numero, "")
            Case "Exento"
                nIva = 0
                nRE = 0
        End Select

        ' A single counter value from "ContadorLineasDocs" fills both the line id and
        ' nNumLineaDocumento.
        nIdConFacCliente = objFunciones.Contador("ContadorLineasDocs", "A")
        strCampos = "nIdConFacCliente"
        strValores = nIdConFacCliente
        strCampos = strCampos + ",strNumFactura"
        ' Single quotes are doubled so the invoice number stays one SQL string literal.
        strValores = strValores + ",'" + Replace(sNumFactura, "'", "''") + "'"

        strCampos = strCampos + ",nNumLineaDocumento"
        strValores = strValores + "," & nIdConFacCliente

        ' The focused row handle is saved before the grid is reloaded, so focus can be put back
        ' when line moving is active.
        nFila = GridDetallesView.FocusedRowHandle

        strCampos = strCampos + ",strReferencia"
        strValores = strValores + ",'" + "." + "'"
        strCampos = strCampos + ",strLote"
        strValores = strValores + ",'" + "" + "'"
        strCampos = strCampos + ",numCdAlmacen"
        ' The warehouse value is appended without quotes, as a numeric literal.
        strValores = strValores + "," & slueAlmacen.EditValue

        strCampos = strCampos + ",numCantidad"
        strValores = strValores + ",1"

        strCampos = strCampos + ",strGrupoRef"
        strValores = strValores + ",'" + "" + "'"
        strCampos = strCampos + ",strSubGrupoRef"
        strValores = strValores + ",'" + "" + "'"

        strCampos = strCampos + ",numTipoIVA"
        ' Rates pass through objFunciones.PuntosXComas before they are concatenated, rather than
        ' through the default number-to-string conversion.
        strValores = strValores + "," + objFunciones.PuntosXComas(nIva, False)

        strCampos = strCampos + ",numTipoRE"
        strValores = strValores + "," + objFunciones.PuntosXComas(nRE, False)

        ' Rental columns are added only for rental invoices. Otherwise they are left out of the
        ' INSERT entirely.
        If chkAlquiler.Checked Then
            strCampos = strCampos + ",numDiasAlq"
            strValores = strValores + "," + objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)

            strCampos = strCampos + ",numCoeficiente"
            ' The coefficient is 1 when coefficients are disabled in configuration, or when the
            ' article control says to use a coefficient of one.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strValores = strValores + ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    strValores = strValores + ",1"
                Else
                    ' Calcular el Coeficiente a Aplicar
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then txtDiasAlq.EditValue = DateAndTime.DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    ' Otherwise the coefficient is read from the Coeficientes row whose numDia
                    ' equals the rental days. A 3-day rental, for example, reads the row with
                    ' numDia 3.
                    Dim nCoef As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, NumTipoDato.Numero, NumTipoDato.Numero, "")
                    strValores = strValores + "," + objFunciones.PuntosXComas(nCoef, False)
                End If
            End If

            If IsDate(dtFechaInicio.EditValue) Then
                strCampos = strCampos + ",fecFechaInicio"
                ' Only the first 10 characters of the date's text form are stored. These are the
                ' whole date only when the current culture prints it as 10 characters, such as
                ' dd/MM/yyyy.
                strValores = strValores + ",'" + Strings.Left(dtFechaInicio.EditValue, 10) + "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                strCampos = strCampos + ",fecFechaFin"
                strValores = strValores + ",'" + Strings.Left(dtFechaDevol.EditValue, 10) + "'"
            End If
        End If

        strSQL = "INSERT INTO ConFacClientes (" + strCampos + ") VALUES (" + strValores + ")"
        objFunciones.ExecuteSql(strSQL)

        modifiedCells.Clear()

        ' Every line of this invoice, not just the new one, is selected and passed to
        ' RecalcularPrecios. The rental flag and the general-expenses option are passed along with
        ' them.
        strSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes WHERE strNumFactura='" + Replace(sNumFactura, "'", "''") + "'"
        RecalcularPrecios(strSQL, "strNumFactura", "nIdConFacCliente", sNumFactura, "ConFacClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        ' Renumbering, sorting by OrderFieldName and restoring focus happen only while line moving
        ' is active.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
        End If

        If bMoverLineasActivado = True Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        ' Row handles are positions in the view, so after the reload the saved handle may land on
        ' a different line.
        If bMoverLineasActivado = True Then GridDetallesView.FocusedRowHandle = nFila
    End Sub

    ''' <summary>
    ''' Requires a loaded invoice and a Yes answer. It then hands the invoice number, table, key
    ''' column and customer code to ActualizarPreciosDtosEspeciales.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Factura.", False, False, False, "", "")
            Exit Sub
        End If
        Dim Mens = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True, False, "", "")
        If Mens <> MsgBoxResult.Yes Then Exit Sub
        modCalculos.ActualizarPreciosDtosEspeciales(txtNumeroDoc.Text, "ConFacClientes", "strNumFactura", txtCodigo.EditValue, "Cliente")

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad
        ' A cell holding Nothing also matches here, because Visual Basic treats Nothing as equal
        ' to an empty string.
        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If
        ' Annotation lines (reference ".") have no stock to check, so the availability panel is
        ' kept expanded and nothing opens.
        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
            objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False, False, "", "")
            CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
            Exit Sub
        End If
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Factura para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        Dim frmDisponib As New frmDisponibilidadMultiAlmacen

        ' Availability is checked for the focused line's reference over its rental start and end
        ' dates, with 0 as the last argument.
        frmDisponib.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0F)

        frmDisponib.ShowDialog()
        ' The dialog is disposed explicitly, because a form shown with ShowDialog is not disposed
        ' when it closes.
        frmDisponib.Dispose()

        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True

    End Sub

    ''' <summary>
    ''' Record navigation is disabled for users tied to an assigned customer.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        Dim BlnDatos As Boolean
        ' The call searches FacClientes for the nearest strNumFactura below the current one, in
        ' descending order, quoting the key with "'". The document is reloaded only when it
        ' reports that a record was found.
        BlnDatos = objFunciones.MoverRegistrosBotones("FacClientes", "strNumFactura", "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If BlnDatos Then CargarDocumento()
    End Sub

    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        Dim BlnDatos As Boolean
        ' This mirrors the previous-record search, using ">" with ascending order.
        BlnDatos = objFunciones.MoverRegistrosBotones("FacClientes", "strNumFactura", "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If BlnDatos Then CargarDocumento()
    End Sub

    ''' <summary>
    ''' Clears the green highlight from the three toggle buttons. Under the "Calmness" palette their
    ''' text is set to black, and under "Sharpness" to white; other palettes keep the current text
    ''' colour. aceVinculos only has its text colour set.
    ''' </summary>
    Private Sub BotonesGris()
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
    ''' Detail page 1 holds the VAT summary, and clicking toggles it.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar el Resumen de I.V.A.", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        If NavigationFrameDetalle.SelectedPageIndex = 1 Then
            NavigationFrameDetalle.SelectedPageIndex = 0
            ' On closing the summary, the special prices footer is reopened and highlighted when
            ' chkUtilPREesp is checked.
            If chkUtilPREesp.Checked Then
                BotonesGris()
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        Else
            ' On opening, the footer goes back to page 0 and the article add panel is hidden. The
            ' show button is left visible so the panel can be brought back.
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
    ''' Footer page 1 holds the special prices.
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
            ' Opening special prices sets the detail frame to page 0, which closes the VAT summary
            ' or due dates if either was open.
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The wait form stays up while the linked documents are loaded and is closed before the modal
    ''' dialog appears.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        AbrirFrmEspere()
        Dim frmViculos As New frmDocVinculados
        frmViculos.CtlDocumentosVinculos.chkArchivados.Visible = False
        frmViculos.CtlDocumentosVinculos.pcCli.Visible = False
        frmViculos.CtlDocumentosVinculos.pcPro.Visible = False
        frmViculos.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        frmViculos.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        frmViculos.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frmViculos.CtlDocumentosVinculos.lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "
        ' The filter limits the linked documents to the current invoice, with quotes doubled
        ' inside the literal.
        frmViculos.CtlDocumentosVinculos.sFiltro = " WHERE FacClientes.strNumFactura='" + Replace(txtNumeroDoc.Text, "'", "''") + "'"
        frmViculos.CtlDocumentosVinculos.FacturaV()
        frmViculos.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frmViculos.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = False
        CerrarFrmEspere()
        frmViculos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Detail page 2 holds the due dates. They are loaded through VerVencimientos only when the
    ''' page is opened, not when it is closed.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVencimientos() Handles CtlBarraMtoGestion1.ClickVencimientos
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Vencimientos", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        If NavigationFrameDetalle.SelectedPageIndex = 2 Then
            NavigationFrameDetalle.SelectedPageIndex = 0
        Else
            NavigationFrameDetalle.SelectedPageIndex = 2
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.White
            NavigationFramePie.SelectedPageIndex = 0
            VerVencimientos(False)
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento
        Dim frmSegui As New frmSeguimiento
        frmSegui.Text = "Factura Nº: " + txtNumeroDoc.Text + "            Cliente: " + objFunciones.QuitarNulo(slueNombre.EditValue)
        frmSegui.MostrarSeguimiento(txtNumeroDoc.Text, "Factura Venta")
        frmSegui.ShowDialog()
        ' The bar notifications are refreshed after the follow-up dialog closes, so they reflect
        ' any changes made in it.
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' Attachments are filed under the "Factura Venta" type, keyed by the invoice number. Nothing
    ''' happens when no invoice is loaded.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Factura Venta", txtNumeroDoc.Text, False)
    End Sub

End Class
