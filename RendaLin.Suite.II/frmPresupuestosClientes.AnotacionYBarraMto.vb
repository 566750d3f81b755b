' Handles the customer quote form's detail line creation and its maintenance toolbar. The note
' button builds a SQL INSERT that adds a placeholder line to ConPreClientes, then reloads and
' renumbers the grid. The toolbar handlers read the current quote number from txtNumeroDoc and the
' focused grid row to open availability, linked documents, follow-up and attachments, to step
' between quotes, and to push prices into the customer's special conditions. The IVA summary and
' special price buttons toggle pages in NavigationFrameDetalle and NavigationFramePie, and
' BotonesGris resets button colours first so that only the active one stays green.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.LookAndFeel

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Alta en Grid"

    ''' <summary>
    ''' Adds one line with reference "." and quantity 1. Column names and values are gathered in two
    ''' parallel comma lists that must stay in the same order, because the INSERT pairs them by
    ''' position.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim sSQL As String
        Dim sSqlFields As String
        Dim sSqlValues As String
        Dim sNumPedido As String
        Dim nPorcentajeIVA As Single
        Dim nPorcentajeRE As Single
        Dim nTipoIva As Integer
        Dim nIdLineaPedido As Long

        ' When no quote number exists yet, objFunciones.UsuarioNum is stored in strNumPresupuesto
        ' instead.
        If txtNumeroDoc.Text <> "" Then
            sNumPedido = txtNumeroDoc.Text
        Else
            sNumPedido = objFunciones.UsuarioNum
        End If

        If IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True Then
            If chkAlquiler.Checked = True Then
                ' Rental days count both ends: a start on the 1st and a return on the 3rd gives
                ' DateDiff 2, plus 1, so 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        ' The tax regime text decides the percentages. Under "General" the RE percentage stays 0,
        ' and any text other than the three cases leaves both percentages at 0.
        Select Case CStr(cboRegiIva.Text)

            Case "General"
                'Verificar si es Monoreferencia
                If Not chkMonoIva.Checked Then nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", 1, 0, "") ' Por defecto al insertar nueva linea se carga valor '.'
                ' With mono-VAT checked, the tax type comes from the customer's record rather than
                ' from the "." article, so the second assignment overrides the first when both
                ' apply.
                If chkMonoIva.Checked Then nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 0, 0, "")

                ' Turns the tax type code into its percentage. The line stores this percentage,
                ' not the code.
                nPorcentajeIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, 0, 0, "")

            Case "Recargo"
                'Verificar si es Monoreferencia
                If Not chkMonoIva.Checked Then nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", 1, 0, "")
                If chkMonoIva.Checked Then nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 1, 0, "")

                nPorcentajeIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, 0, 0, "")
                ' The surcharge percentage is read from the same TiposIva row as the IVA
                ' percentage.
                nPorcentajeRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, 0, 0, "")

            Case "Exento"
                nPorcentajeIVA = 0
                nPorcentajeRE = 0

        End Select

        ' The new counter value becomes nIdConPreCliente and, for an ordinary line, also
        ' nNumLineaDocumento, so that line acts as its own parent.
        nIdLineaPedido = objFunciones.Contador("ContadorLineasDocs", "A")

        ' Vamos a ver si estamos en el caso de que se da de alta un articulo HIJO o en el caso de que estamos en la llamada desde gridview_Dragdrop
        ' Para ello miramos si existe ya un nNumLineaDocumento padre
        Dim nNumLineaNueva As Long

        sSqlFields = "nIdConPreCliente"
        ' Starts the values list with the counter value, converted implicitly to text.
        sSqlValues = nIdLineaPedido

        ' Si existe ya un numero de Documento de linea y estamos intentando dar de alta referencia de POSICION 
        ' cogemos el Num. de linea del padre

        sSqlFields = sSqlFields & ",strNumPresupuesto"
        ' Single quotes are doubled so the number stays a single SQL literal: O'5 becomes 'O''5'.
        sSqlValues = sSqlValues & ",'" & sNumPedido.Replace("'", "''") & "'"

        sSqlFields = sSqlFields & ",nNumLineaDocumento"
        ' When a position reference is being entered, the line takes the parent's
        ' nNumLineaDocumento instead of its own id.
        If bIntrRefPosicion = True Then
            sSqlValues = sSqlValues & "," & nNumLineaDocumento
        Else
            sSqlValues = sSqlValues & "," & nIdLineaPedido
        End If
        ' Keeps the form-level line number. It is used as the row handle to focus after the
        ' reload.
        nNumLineaNueva = nNumLineaDocumento

        sSqlFields = sSqlFields & ",strReferencia"
        ' "." is the placeholder reference. The availability handler refuses it.
        sSqlValues = sSqlValues & ",'.'"

        sSqlFields = sSqlFields & ",strLote"
        sSqlValues = sSqlValues & ",''"

        sSqlFields = sSqlFields & ",numCdAlmacen"
        ' The warehouse value is concatenated without quotes, so it has to be numeric.
        sSqlValues = sSqlValues & "," & slueAlmacen.EditValue

        sSqlFields = sSqlFields & ",numCantidad"
        sSqlValues = sSqlValues & ",1"

        sSqlFields = sSqlFields & ",strGrupoRef"
        sSqlValues = sSqlValues & ",''"

        sSqlFields = sSqlFields & ",strSubGrupoRef"
        sSqlValues = sSqlValues & ",''"

        sSqlFields = sSqlFields & ",numTipoIVA"
        ' Percentages go through PuntosXComas before being concatenated into the SQL text.
        sSqlValues = sSqlValues & "," & objFunciones.PuntosXComas(nPorcentajeIVA, False)

        sSqlFields = sSqlFields & ",numTipoRE"
        sSqlValues = sSqlValues & "," & objFunciones.PuntosXComas(nPorcentajeRE, False)

        ' Rental columns (days, coefficient, dates) are added only when the quote is a rental.
        If chkAlquiler.Checked = True Then

            sSqlFields = sSqlFields & ",numDiasAlq"
            sSqlValues = sSqlValues & "," & objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)

            sSqlFields = sSqlFields & ",numCoeficiente"
            ' The coefficient is 1 when the configuration disables coefficients or the article
            ' control flag asks for 1. Otherwise it is looked up by the number of days.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sSqlValues = sSqlValues & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    sSqlValues = sSqlValues & ",1"
                Else
                    If IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True Then
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If
                    ' Buscar coeficiente que corresponde a NUM días de Alquiler
                    Dim nCoeficiente As Single
                    ' Looks up the Coeficientes row whose numDia equals the rental days. For
                    ' example, 3 days gives the numCoef stored for numDia 3.
                    nCoeficiente = CSng(objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, 0, 0, ""))
                    sSqlValues = sSqlValues & "," & objFunciones.PuntosXComas(nCoeficiente, False)
                End If
            End If

            If IsDate(dtFechaInicio.EditValue) = True Then
                sSqlFields = sSqlFields & ",fecFechaInicio"
                ' Keeps only the first ten characters of the date's string form, which drops a
                ' trailing time when the short date is ten characters long.
                sSqlValues = sSqlValues & ",'" & Strings.Left(CStr(dtFechaInicio.EditValue), 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) = True Then
                sSqlFields = sSqlFields & ",fecFechaFin"
                sSqlValues = sSqlValues & ",'" & Strings.Left(CStr(dtFechaDevol.EditValue), 10) & "'"
            End If

        End If

        ' PrecioCosto se Añadira al Detalle del pedido Cuando se asigne la Referencia siempre que haya alguno que cumpla, Lote, Almacen, NumOrden ó ninguno

        sSQL = "INSERT INTO ConPreClientes (" & sSqlFields & ") VALUES (" & sSqlValues & ")"

        objFunciones.ExecuteSql(sSQL)

        ' Pending cell edits are discarded before the grid is reloaded from the database.
        modifiedCells.Clear()
        ' The first load picks up the new row, renumbering then runs on it, and the second load
        ' shows the renumbered values.
        MostrarDetalles()
        RenumerarLineas(True)
        MostrarDetalles()

        ' Flags that the quote changed, so a new version is created.
        bCrearVersion = True
        gridDetallesView.FocusedRowHandle = nNumLineaNueva

    End Sub

#End Region


    ''' <summary>
    ''' Needs a loaded quote and a Yes answer before the quote lines are written into the customer's
    ''' special price and discount conditions.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show($"Seleccione un Presupuesto.", False, False, False, "", "")
            Exit Sub
        End If

        Dim vRes As MsgBoxResult = objMsgBoxVoz.Show($"¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True, False, "", "")
        If vRes <> MsgBoxResult.Yes Then Exit Sub
        ' CLng needs txtCodigo to hold a numeric customer code, or the conversion throws.
        ActualizarPreciosDtosEspeciales(txtNumeroDoc.Text, "ConPreClientes", "strNumPresupuesto", CLng(txtCodigo.EditValue), "Cliente")


    End Sub
    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad

        ' Both an empty reference and the "." placeholder stop the check. For "." the availability
        ' element is also collapsed, so it does not look active.
        If gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        If gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
            objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False, False, "", "")
            If CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True Then
                CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
            End If
            Exit Sub
        End If

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        Else
            ' Both line dates are needed, because availability is analysed over the line's
            ' start-to-end period.
            If IsDate(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio")) = False Or IsDate(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin")) = False Then
                objMsgBoxVoz.Show("La Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
                Exit Sub
            End If
            Dim frmPd As New frmDisponibilidadMultiAlmacen
            ' The dialog analyses the focused line's reference between its two dates. It is
            ' disposed after it closes, and the availability element is then shown expanded.
            frmPd.AnalizarDisponibilidadReferencia(CStr(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia")), CDate(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio")), CDate(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin")), 0)
            frmPd.ShowDialog()
            frmPd.Dispose()

            CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
        End If
    End Sub

#Region "Moverse de pedido a pedido"


    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click

        ' Users tied to a single assigned customer cannot step through quotes.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' Moves to the previous quote number (descending order, "<" comparison, quoted text key)
        ' and updates txtNumeroDoc and the arrow buttons. The document is reloaded only when the
        ' move succeeded.
        Dim bOK As Boolean = objFunciones.MoverRegistrosBotones("PreClientes", "strNumPresupuesto", "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bOK = True Then CargarDocumento()
    End Sub
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' Same as the previous-quote button, but in ascending order with ">" to reach the next
        ' quote number.
        Dim bOK As Boolean = objFunciones.MoverRegistrosBotones("PreClientes", "strNumPresupuesto", "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bOK = True Then CargarDocumento()
    End Sub
#End Region

#Region "Color botones"
    ''' <summary>
    ''' Clears the background of three toolbar elements. Text colour is reset for four elements,
    ''' including links, but only for the "Calmness" and "Sharpness" palettes; other palettes keep
    ''' their current text colour.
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
#End Region

    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva

        ' Users who may not see prices get a message instead.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar el Resumen de I.V.A.", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        ' Acts as a toggle. Leaving the IVA page returns to the lines and, when special prices are
        ' in use, reopens the special price footer with its button highlighted.
        If NavigationFrameDetalle.SelectedPageIndex = 1 Then   ' Si estamos en resumen Iva
            ' Volvemos al Detalle de Lineas - Resumen Referencias - Vencimientos y actualizamos el color del botón
            NavigationFrameDetalle.SelectedPageIndex = 0
            If chkUtilPREesp.Checked = True Then
                BotonesGris()
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        Else
            NavigationFrameDetalle.SelectedPageIndex = 1
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.White

            ' Showing the IVA summary hides the special price footer and the quick-add reference
            ' panel, leaving only the button that shows that panel again.
            NavigationFramePie.SelectedPageIndex = 0

            cmdOcultarPanelAltas.Visible = False
            cmdMostrarPanelAltas.Visible = True
            NavigationAltasRef.Visible = False
        End If

    End Sub
    Private Sub CtlBarraMtoGestion1_ClickPreciosEspeciales() Handles CtlBarraMtoGestion1.ClickPreciosEspeciales

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        ' Toggles the special price footer. Opening it also returns the detail area to the lines
        ' page, so the IVA summary is never highlighted at the same time.
        If NavigationFramePie.SelectedPageIndex = 1 Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If
    End Sub


    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        ' The wait form covers the set-up of the linked documents control and is closed before the
        ' modal dialog opens.
        AbrirFrmEspere()
        Dim objForm As New frmDocVinculados

        objForm.CtlDocumentosVinculos.chkArchivados.Visible = False
        objForm.CtlDocumentosVinculos.pcCli.Visible = False
        objForm.CtlDocumentosVinculos.pcPro.Visible = False

        objForm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        objForm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        objForm.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        objForm.CtlDocumentosVinculos.lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "
        ' The linked documents grid is filtered to this quote, with quotes doubled in the number.
        ' The grid is initialised only after the filter is set and is made read-only.
        objForm.CtlDocumentosVinculos.sFiltro = " WHERE PreClientes.strNumPresupuesto='" & txtNumeroDoc.Text.Replace("'", "''") & "'"
        objForm.CtlDocumentosVinculos.InicializaRejillaPresupuestosV()
        objForm.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        objForm.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        objForm.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = False
        CerrarFrmEspere()
        objForm.ShowDialog()
        objForm.Dispose()


    End Sub
    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento

        Dim frmS As New frmSeguimiento
        ' The caption shows the quote number and the customer name, using QuitarNulo so a null
        ' name is handled.
        frmS.Text = "Presupuesto Nº: " & txtNumeroDoc.Text & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
        frmS.MostrarSeguimiento(txtNumeroDoc.Text, "Presupuesto Venta")
        frmS.ShowDialog()

        ' After the follow-up dialog, changes to a rental quote create an alert and a rental
        ' control line, but only when the current user's bIncluirPre setting is on.
        If frmS.bHayCambios = True Then
            ' Solo se usa en el alquiler, si esta el campo alquiler activado
            If chkAlquiler.Checked = True Then
                Dim bCrearAviso As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, 0, 3, "")
                If bCrearAviso = True Then
                    objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, False)
                    InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Presupuesto Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
            End If
        End If

        ' Disposed only after bHayCambios has been read. The notification bar is refreshed
        ' afterwards.
        frmS.Dispose()

        NotificacionesBarra()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos
        ' Attachments need a quote number and are filed under "Presupuesto Venta".
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Presupuesto Venta", txtNumeroDoc.Text, False)
    End Sub
End Class
