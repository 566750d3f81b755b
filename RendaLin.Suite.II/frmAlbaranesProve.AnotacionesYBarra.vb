' Drives the supplier delivery-note form's annotation button and side bar. The annotation button
' adds a placeholder detail line with reference "." to the note. The side bar switches between the
' detail and footer panels (VAT summary, due dates, special prices) and opens dialogs for
' availability, linked documents, tracking and attachments. The annotation path builds an INSERT
' into ConAlbProveedores from the form controls, runs it, then recalculates every line through
' RecalcularPrecios and reloads the grid with MostrarDetalles. The panel handlers share the page
' indexes of NavigationFrameDetalle and NavigationFramePie, and each calls BotonesGris first so
' that only the button of the page just opened stays highlighted. Record navigation walks
' AlbProveedores by strNumAlbaran and reloads through CargarDocumento only when a move succeeds.
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rental days for the note, written at the top of cmdAnotacion_ElementClick and then read back
    ''' for the numDiasAlq column and the coefficient lookup.
    ''' </summary>
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Adds one detail line with reference "." and quantity 1 to the current note. The line carries
    ''' the VAT and surcharge percentages of the selected regime and, on rental notes, the days,
    ''' coefficient and dates. All lines of the note are then recalculated and shown again.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim numCdTipoIva As Integer
        Dim numPorceIva As Single
        Dim numPorceRE As Single
        Dim strNumDoc As String
        Dim strCampos As String
        Dim strDatos As String
        Dim strSQL As String

        Dim snNumLinea As Long = 1
        Dim snFilaSelec As Long

        ' A note with no number yet is keyed by objFunciones.UsuarioNum, so lines added before the
        ' note is numbered are written under that value.
        If txtNumeroDoc.Text <> "" Then
            strNumDoc = txtNumeroDoc.Text
        Else
            strNumDoc = objFunciones.UsuarioNum
        End If

        ' Days are counted inclusively: a start on the 1st and a return on the 3rd gives DateDiff
        ' 2, plus 1, so 3 days. The value is recomputed only when both dates are valid and the
        ' rental box is checked; otherwise txtDiasAlq keeps whatever it held before.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        ' The regime text decides which percentages are looked up. For "Exento" or any unmatched
        ' text, both percentages stay 0.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    'motivos de rendimiento se busca el tipo de I.V.A. del Articulo '.'(punto)
                    numCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                Else
                    ' With chkMonoIva checked, the supplier's single VAT type is used instead of
                    ' the VAT type of the "." article.
                    numCdTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
                End If
                numPorceIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numCdTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            ' Recargo also reads the equivalence surcharge (numTpcRe) from the same TiposIva row.
            ' Under General, numPorceRE stays 0.
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    'motivos de rendimiento se busca el tipo de I.V.A. del Articulo '.'(punto)
                    numCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                Else
                    numCdTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
                End If
                numPorceIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numCdTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
                numPorceRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", numCdTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            Case "Exento"
                numPorceIva = 0
                numPorceRE = 0
        End Select

        'averiguar numero de linea
        snNumLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        ' strCampos and strDatos grow in step: each column name appended must be matched by
        ' exactly one value appended in the same position, or the INSERT pairs columns with the
        ' wrong values. The counter value serves as both the row id and nNumLineaDocumento.
        strCampos = "nIdConAlbProve"
        strDatos = snNumLinea

        strCampos = strCampos & ",strNumAlbaran"
        ' Apostrophes are doubled so a note number containing one stays inside the SQL string
        ' literal.
        strDatos = strDatos & ",'" & Replace(strNumDoc, "'", "''") & "'"

        'Insertamos la linea vacia
        strCampos = strCampos & ",nNumLineaDocumento"
        strDatos = strDatos & "," & snNumLinea

        ' The focused row is captured before the insert and reload so focus can be put back
        ' afterwards when line moving is active.
        snFilaSelec = GridDetallesView.FocusedRowHandle

        strCampos = strCampos & ",strReferencia"
        strDatos = strDatos & ",'.'"

        strCampos = strCampos & ",strLote"
        strDatos = strDatos & ",''"

        strCampos = strCampos & ",numCdAlmacen"
        ' The warehouse value goes into the statement unquoted, so it has to be numeric for the
        ' INSERT to parse.
        strDatos = strDatos & "," & slueAlmacen.EditValue

        strCampos = strCampos & ",numCantidad"
        strDatos = strDatos & ",1"

        strCampos = strCampos & ",strGrupoRef"
        strDatos = strDatos & ",''"

        strCampos = strCampos & ",strSubGrupoRef"
        strDatos = strDatos & ",''"

        strCampos = strCampos & ",numTipoIVA"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(numPorceIva, False)

        strCampos = strCampos & ",numTipoRE"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(numPorceRE, False)

        ' The rental columns are appended only on rental notes. Non-rental inserts leave
        ' numDiasAlq, numCoeficiente and both dates out of the statement entirely.
        If chkAlquiler.Checked = True Then
            strCampos = strCampos & ",numDiasAlq"
            strDatos = strDatos & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            strCampos = strCampos & ",numCoeficiente"
            ' The coefficient is 1 when the general configuration disables coefficients or
            ' struControlArticulo.bCoeficientePorUno is set. Otherwise it comes from the
            ' Coeficientes row whose numDia equals the day count; for example, 3 days reads the
            ' numCoef stored for numDia 3.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strDatos = strDatos & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    strDatos = strDatos & ",1"
                Else
                    ' txtDiasAlq already holds the rental days worked out at the top of this routine.
                    Dim numCoeficiente As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
                    strDatos = strDatos & "," & objFunciones.PuntosXComas(numCoeficiente, False)
                End If
            End If

            ' Each date is written only if it is valid. Strings.Left keeps the first ten
            ' characters of the value's text form, which is the date part without any time that
            ' follows it.
            If IsDate(dtFechaInicio.EditValue) Then
                strCampos = strCampos & ",fecFechaInicio"
                strDatos = strDatos & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                strCampos = strCampos & ",fecFechaFin"
                strDatos = strDatos & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        strSQL = "INSERT INTO ConAlbProveedores (" & strCampos & ") VALUES (" & strDatos & ")"
        objFunciones.ExecuteSql(strSQL)

        ' Pending cell-change tracking is reset before the lines are recalculated and reloaded
        ' from the table.
        modifiedCells.Clear()

        ' The query selects every line of this note, not only the new one, so RecalcularPrecios
        ' revisits them all. It treats numCoste as the price column and takes rental mode from
        ' chkAlquiler.
        strSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq " &
                 "FROM ConAlbProveedores " &
                 "WHERE strNumAlbaran='" & Replace(strNumDoc, "'", "''") & "'"
        ' actualizar las lineas 
        RecalcularPrecios(strSQL, "strNumAlbaran", "nIdConAlbProve", strNumDoc, "ConAlbProveedores", chkAlquiler.EditValue, "numCoste", False)

        ' Reloads the grid from the table so the inserted line becomes visible.
        MostrarDetalles()

        ' With line moving on, the lines are renumbered, the grid is sorted ascending by the order
        ' column, which is made visible, and focus returns to the row handle captured before the
        ' insert.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
        End If

        If bMoverLineasActivado = True Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado = True Then
            GridDetallesView.FocusedRowHandle = snFilaSelec
        End If

    End Sub
    ''' <summary>
    ''' Needs a numbered note and a Yes answer. It then pushes the references on this note's lines
    ''' into the supplier's special price and discount conditions, keyed by the supplier code in
    ''' txtCodigo.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto

        Dim Resp As MsgBoxResult

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Albarán.", False, False, False, "", "")
            Exit Sub
        End If

        Resp = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", False, True, False, "", "")

        If Resp = MsgBoxResult.Yes Then
            ActualizarPreciosDtosEspeciales(txtNumeroDoc.Text, "ConAlbProveedores", "strNumAlbaran", CLng(txtCodigo.EditValue), "Proveedor")

        End If

    End Sub
    ''' <summary>
    ''' The checks run in order: a reference is focused, it is not ".", the note has a number, and
    ''' the line has both dates. Only then is availability analysed for that reference over that
    ''' date range, with 0 as the last argument.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad

        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        ElseIf GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
            objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False, False, "", "")
            If CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True Then
                CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
            End If
            Exit Sub
        End If

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        ElseIf Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")) Or
               Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")) Then
            objMsgBoxVoz.Show("Esta Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        Else
            Dim frmDis As New frmDisponibilidadMultiAlmacen

            frmDis.AnalizarDisponibilidadReferencia(CStr(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia")),
                                                    CDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")),
                                                    CDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")),
                                                    0)
            ' The dialog is shown modally and disposed once it closes, because ShowDialog leaves
            ' disposal to the caller. The availability element is left expanded afterwards.
            frmDis.ShowDialog()
            frmDis.Dispose()

            CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True

        End If

    End Sub

    ''' <summary>
    ''' Users with an assigned client (ClienteAsignado not 0) cannot browse notes. Otherwise the
    ''' move goes to the previous note, using descending strNumAlbaran order with "&lt;". The form
    ''' reloads only when MoverRegistrosBotones reports that it found another record.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs)
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Dim gotNewElement As Boolean
        gotNewElement = objFunciones.MoverRegistrosBotones("AlbProveedores", "strNumAlbaran", "DESC", txtNumeroDoc,
                                                           cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If gotNewElement = True Then
            CargarDocumento()
        End If

    End Sub
    ''' <summary>
    ''' Mirror of the previous-record handler: ascending order with "&gt;" moves to the next note,
    ''' and the same assigned-client block applies.
    ''' </summary>
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs)

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Dim gotNewElement As Boolean
        gotNewElement = objFunciones.MoverRegistrosBotones("AlbProveedores", "strNumAlbaran", "ASC", txtNumeroDoc,
                                                           cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If gotNewElement = True Then
            CargarDocumento()
        End If

    End Sub

#Region "BARRA GESTION"
    ''' <summary>
    ''' Clears the highlight on the side-bar buttons by making their backgrounds transparent.
    ''' Foregrounds are reset to black for the Calmness palette or white for Sharpness; under any
    ''' other palette they keep their current colour. aceVinculos has its foreground reset but not
    ''' its background.
    ''' </summary>
    Private Sub BotonesGris()
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
        CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
        CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
        CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.Transparent

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Blocked for users who may not see prices. If the VAT summary (detail page 1) is showing, the
    ''' detail returns to page 0, and special prices reopen in the footer with their highlight when
    ''' chkUtilPREesp is checked. Otherwise the VAT summary opens highlighted, the footer goes back
    ''' to page 0 and the new-reference panel is hidden.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva
        'MODIFICAR LOS COLORES DE LOS BOTONES
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar el Resumen de I.V.A.", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        If NavigationFrameDetalle.SelectedPageIndex = 1 Then
            NavigationFrameDetalle.SelectedPageIndex = 0

            If chkUtilPREesp.Checked = True Then

                BotonesGris()
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor =
                                System.Drawing.Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor =
                   System.Drawing.Color.White

            End If

        Else
            NavigationFrameDetalle.SelectedPageIndex = 1
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor =
         System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor =
               System.Drawing.Color.White

            NavigationFramePie.SelectedPageIndex = 0
            cmdOcultarPanelAltas.Visible = False
            cmdMostrarPanelAltas.Visible = True
            NavigationAltasRef.Visible = False

        End If

    End Sub
    ''' <summary>
    ''' Toggles footer page 1 (special prices), blocked without price permission. Opening it forces
    ''' the detail back to page 0 so it never shows alongside the VAT summary or due dates.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickPreciosEspeciales() Handles CtlBarraMtoGestion1.ClickPreciosEspeciales


        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        If NavigationFramePie.SelectedPageIndex = 1 Then
            NavigationFramePie.SelectedPageIndex = 0
        Else

            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor =
            System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor =
               System.Drawing.Color.White

            NavigationFrameDetalle.SelectedPageIndex = 0
        End If


    End Sub
    ''' <summary>
    ''' The wait form covers the setup of the linked-documents dialog. The dialog is filtered to
    ''' this note, and its client and archive controls and its include buttons are hidden. The wait
    ''' form is closed before the modal ShowDialog, which blocks until the dialog is closed.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        Dim frm As frmDocVinculados
        '****************** FORMULARIO DE ESPERE *******************
        AbrirFrmEspere()
        frm = New frmDocVinculados

        frm.CtlDocumentosVinculos.chkArchivados.Visible = False
        frm.CtlDocumentosVinculos.pcCli.Visible = False
        frm.CtlDocumentosVinculos.pcPro.Visible = False
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor =
            System.Drawing.Color.LimeGreen
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor =
            System.Drawing.Color.White
        frm.CtlDocumentosVinculos.tnpDocCliente.Visible = False

        frm.CtlDocumentosVinculos.lblInfoDoc.Text =
                    "    DOCUMENTOS VINCULADOS "

        ' The filter is SQL text concatenated into the control's query, so apostrophes in the note
        ' number are doubled here.
        frm.CtlDocumentosVinculos.sFiltro = " WHERE AlbProveedores.strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        frm.CtlDocumentosVinculos.InicializaRejillaAlbaranC()
        frm.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = False

        '****************** FORMULARIO DE ESPERE *******************
        'Cerrar formulario de ESPERE
        CerrarFrmEspere()
        frm.ShowDialog()

    End Sub
    ''' <summary>
    ''' Toggles detail page 2 (due dates), blocked without price permission. Opening it also returns
    ''' the footer to page 0.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVencimientos() Handles CtlBarraMtoGestion1.ClickVencimientos

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Vencimientos", False, False, False, "", "")
            Exit Sub
        End If

        BotonesGris()

        If NavigationFrameDetalle.SelectedPageIndex = 2 Then
            NavigationFrameDetalle.SelectedPageIndex = 0
        Else
            NavigationFrameDetalle.SelectedPageIndex = 2
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor =
         System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor =
               System.Drawing.Color.White

            NavigationFramePie.SelectedPageIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The tracking dialog is titled with the note number and the supplier name. If it reports
    ''' changes on a rental note, pending supplier returns are refreshed and a rental control line
    ''' is logged for the current user and bar mode. The notification bar is refreshed whether or
    ''' not anything changed.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento
        Dim frm As frmSeguimiento

        frm = New frmSeguimiento()
        frm.Text = "Albarán Nº: " & txtNumeroDoc.Text & "            Proveedor: " & objFunciones.QuitarNulo(slueNombre.EditValue)
        frm.MostrarSeguimiento(txtNumeroDoc.Text, "Albarán Compra")

        frm.ShowDialog()

        If frm.bHayCambios = True Then
            If chkAlquiler.Checked = True Then
                objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc.Text, False)

                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Albarán Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            End If
        End If

        NotificacionesBarra()

    End Sub
    ''' <summary>
    ''' Attachments open only for a note that already has a number; otherwise the handler returns
    ''' without doing anything.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos

        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If
        objSuite.AdjuntarFicheros("Albarán Compra", txtNumeroDoc.Text, False)
    End Sub


#End Region

End Class
