' Handles the line-maintenance bar and the record navigation buttons of the document form, working
' on the lines in GridDetallesView and the ConAlbClientes table. Duplicating lines sends each
' selected row through the same entry controls used for manual entry, calls AltasLineasDetalle,
' and then patches the result with an UPDATE. An annotation line is inserted straight into
' ConAlbClientes by SQL, after which RecalcularPrecios and MostrarDetalles refresh the whole
' document. bMoverLineasActivado and _imageHelper are shared state: the ordering-mode handlers set
' them, and the annotation handler reads the flag to decide whether to renumber and re-sort.
' BotonesGris must run before a panel button is highlighted, so that only one button stays
' coloured.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.Images
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each selected row becomes a new line. Its values are loaded into the entry controls,
    ''' AltasLineasDetalle is called, and an UPDATE then writes the dates and text formatting onto
    ''' the line whose id nIdLineaUpdate holds at that moment.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas
        Dim intMsg As MsgBoxResult
        intMsg = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
        ' Only an explicit No cancels; any other answer continues with the duplication.
        If intMsg = Windows.Forms.DialogResult.No Then Exit Sub
        ' Detail page 6 stays shown while the loop runs, and page 0 is selected again once it
        ' finishes, whichever branch is taken.
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        lstProcesos.Items.Add("Iniciando Proceso de Duplicar Referencias...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        ' DoEvents lets the list repaint before the loop blocks the UI thread.
        Application.DoEvents()
        Dim NumeroSelecciones As Long
        Dim Contador As Long
        Dim StrSql As String
        Dim bIndice As Integer
        Dim bDatos As Boolean
        With GridDetallesView
            AbrirFrmEspere()
            ' GetSelectedRows() returns an array of row handles, so each call here indexes into
            ' it. Handles below zero belong to group rows and are skipped.
            For Contador = 0 To .SelectedRowsCount - 1
                NumeroSelecciones = Contador
                If .GetSelectedRows(NumeroSelecciones) >= 0 Then
                    bIndice = .GetSelectedRows(NumeroSelecciones)
                    ' These are the same controls a manual entry fills, so the values of the
                    ' selected row are what AltasLineasDetalle receives.
                    txtReferencia.Text = .GetRowCellValue(bIndice, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(bIndice, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(bIndice, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(bIndice, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(bIndice, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(bIndice, "numDto")
                    txtGrupoRef.Text = .GetRowCellValue(bIndice, "strGrupoRef")
                    txtSubGrupoRef.Text = .GetRowCellValue(bIndice, "strSubGrupoRef")
                    dtInicio.EditValue = .GetRowCellValue(bIndice, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(bIndice, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(bIndice, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(bIndice, "numCoeficiente")
                    ' A row with no coefficient is duplicated with coefficient 1.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1
                    AltasLineasDetalle("", True)
                    ' Flags are converted with CLng and numbers pass through PuntosXComas before
                    ' concatenation. The font name has its single quotes doubled so that it stays
                    ' inside its SQL literal.
                    StrSql = "UPDATE ConAlbClientes SET " &
"fecFechaInicio=" & FechaSql(.GetRowCellValue(bIndice, "fecFechaInicio")) & ", " &
"fecFechaFin=" & FechaSql(.GetRowCellValue(bIndice, "fecFechaFin")) & ", " &
"bolNegrita=" & CLng(.GetRowCellValue(bIndice, "bolNegrita")) & ", " &
"bolItalica=" & CLng(.GetRowCellValue(bIndice, "bolItalica")) & ", " &
"bolTachado=" & CLng(.GetRowCellValue(bIndice, "bolTachado")) & ", " &
"bolSubRayado=" & CLng(.GetRowCellValue(bIndice, "bolSubRayado")) & ", " &
"strFuenteDescri='" & Replace("" & .GetRowCellValue(bIndice, "strFuenteDescri"), "'", "''") & "', " &
"numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(bIndice, "numFuenteSize"), False) & ", " &
"numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(bIndice, "numColorFuente"), False) & ", " &
"numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(bIndice, "numColorFondo"), False) & " " &
"WHERE nIdConAlbCliente=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(StrSql)
                    ' Set once any row was actually duplicated. It decides between refreshing the
                    ' view and warning that nothing was selected.
                    bDatos = True
                End If
            Next
            If bDatos = True Then
                ' Totals, grid and notifications are reloaded only when at least one line was
                ' added.
                MostrarTotales()
                MostrarDetalles()
                NotificacionesBarra()
                CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
            Else
                CerrarFrmEspere()
                objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
            End If
            NavigationFrameDetalle.SelectedPageIndex = 0
            CerrarFrmEspere()
        End With
    End Sub

    ''' <summary>
    ''' Leaves line-ordering mode. It drops the drag image helper, swaps the bar buttons back and
    ''' hides the order column. Clearing bMoverLineasActivado also stops the annotation handler from
    ''' renumbering.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickMultiseleccion() Handles CtlBarraMtoGestion1.ClickMultiseleccion
        _imageHelper = Nothing
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
        CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        bMoverLineasActivado = False
        GridDetallesView.Columns(OrderFieldName).Visible = False
    End Sub

    ''' <summary>
    ''' Ordering mode needs a mode other than "CONSULTAS" and at least two rows. Below that, there
    ''' is nothing to reorder.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
            Exit Sub
        End If

        With GridDetallesView
            If .RowCount > 1 Then
                bMoverLineasActivado = True
                ' Inicialización global del objeto
                _imageHelper = New DragImageHelper(GridDetallesView)
                CtlBarraMtoGestion1.aceMultiseleccion.Visible = True
                CtlBarraMtoGestion1.aceMoverLineas.Visible = False
                ' Haces que aparezca la Columna de Número de Línea
                GridDetallesView.Columns(OrderFieldName).Visible = True
                ' Any other sort is cleared first, so the rows appear only in the order of
                ' OrderFieldName, ascending. Without this, the visible order would not match the
                ' line numbers being edited.
                .ClearSorting()
                GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            Else
                objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Inserts a text-only line, with reference ".", at the end of the current document and then
    ''' recalculates every line of that document. When the header has no number yet,
    ''' objFunciones.UsuarioNum is used as the document key of the line.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim StrSql As String
        Dim StrCampos As String
        Dim StrDatos As String
        Dim numCodAlbaran As String
        If txtNumeroDoc.Text <> "" Then
            numCodAlbaran = txtNumeroDoc.Text
        Else
            numCodAlbaran = objFunciones.UsuarioNum
        End If
        ' Rental days count both ends. For example, a start date of the 1st and a return date of
        ' the 3rd gives DateDiff 2 plus 1, that is 3 days.
        If IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True Then
            If chkAlquiler.Checked = True Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If
        Dim numIndice As Integer
        Dim NumeroLinea As Long
        Dim numImporte As Single
        Dim numImporteRe As Single

        ' The VAT rate depends on the regime text. General and Recargo look up a type code from
        ' the "." article, or from the customer when chkMonoIva is checked, and then read its
        ' percentage from TiposIva. Recargo also reads the surcharge. Exento, or any other text,
        ' leaves both values at 0.
        Select Case cboRegiIva.Text

            Case "General"
                If chkMonoIva.Checked = False Then
                    numIndice = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.CampoCadena, NumTipoDato.CampoNumerico, "")
                Else
                    numIndice = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.CampoNumerico, NumTipoDato.CampoNumerico, "")
                End If
                numImporte = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numIndice, NumTipoDato.CampoNumerico, NumTipoDato.CampoNumerico, "")
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    numIndice = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.CampoCadena, NumTipoDato.CampoNumerico, "")
                Else
                    numIndice = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.CampoCadena, NumTipoDato.CampoNumerico, "")
                End If
                numImporte = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numIndice, NumTipoDato.CampoNumerico, NumTipoDato.CampoNumerico, "")

                numImporteRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", numIndice, NumTipoDato.CampoNumerico, NumTipoDato.CampoNumerico, "")

            Case "Exento"
                numImporte = 0
                numImporteRe = 0
        End Select

        'Guardo los datos desde la Cabecera
        NumeroLinea = objFunciones.Contador("ContadorLineasDocs", "A")
        StrCampos = "nIdConAlbCliente"
        StrDatos = NumeroLinea
        StrCampos = StrCampos & ",strNumAlbaran"
        StrDatos = StrDatos & ",'" & Replace(numCodAlbaran, "'", "''") & "'"
        StrCampos = StrCampos & ",nNumLineaDocumento"
        StrDatos = StrDatos & "," & NumeroLinea
        ' The focused handle is saved before the grid is reloaded, so that ordering mode can put
        ' the focus back on the same position.
        Dim FocusedRowHandle As Long = GridDetallesView.FocusedRowHandle
        StrCampos = StrCampos & ",strReferencia"
        ' The "." reference marks a text line; the availability handler refuses to check lines
        ' carrying it.
        StrDatos = StrDatos & ",'.'"
        StrCampos = StrCampos & ",strLote"
        StrDatos = StrDatos & ",''"
        StrCampos = StrCampos & ",numCdAlmacen"
        ' The warehouse value is concatenated without quotes, so it has to be numeric for the
        ' INSERT to be valid.
        StrDatos = StrDatos & "," & slueAlmacen.EditValue
        StrCampos = StrCampos & ",numCantidad"
        StrDatos = StrDatos & ",1"
        StrCampos = StrCampos & ",strGrupoRef"
        StrDatos = StrDatos & ",''"
        StrCampos = StrCampos & ",strSubGrupoRef"
        StrDatos = StrDatos & ",''"

        StrCampos = StrCampos & ",numTipoIVA"
        StrDatos = StrDatos & "," & objFunciones.PuntosXComas(numImporte, False)
        StrCampos = StrCampos & ",numTipoRE"
        StrDatos = StrDatos & "," & objFunciones.PuntosXComas(numImporteRe, False)

        ' Days, coefficient and dates are stored only for rental documents. Other documents leave
        ' those columns to the table defaults.
        If chkAlquiler.Checked = True Then
            StrCampos = StrCampos & ",numDiasAlq"
            StrDatos = StrDatos & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
            StrCampos = StrCampos & ",numCoeficiente"
            ' The coefficient is 1 when the general configuration disables coefficients or
            ' struControlArticulo.bCoeficientePorUno is set. Otherwise it is read from
            ' Coeficientes by the number of days; for example, 3 rental days uses the row whose
            ' numDia is 3.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                StrDatos = StrDatos & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    StrDatos = StrDatos & ",1"
                Else
                    If IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    Dim numValCoef As Single
                    numValCoef = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, NumTipoDato.CampoNumerico, NumTipoDato.CampoNumerico, "")
                    StrDatos = StrDatos & "," & objFunciones.PuntosXComas(numValCoef, False)
                End If
            End If
            If IsDate(dtFechaInicio.EditValue) = True Then
                StrCampos = StrCampos & ",fecFechaInicio"
                ' Left(..., 10) keeps the first ten characters of the date as text, which is the
                ' date part in the current culture format, without the time.
                StrDatos = StrDatos & ",'" & Replace(Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10), "'", "''") & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) = True Then
                StrCampos = StrCampos & ",fecFechaFin"
                StrDatos = StrDatos & ",'" & Replace(Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10), "'", "''") & "'"
            End If
        End If
        StrSql = "INSERT INTO ConAlbClientes (" & StrCampos & ") VALUES (" & StrDatos & ")"
        objFunciones.ExecuteSql(StrSql)
        ' modifiedCells is emptied before the recalculation, so that no earlier pending cell edit
        ' is carried over into the new state.
        modifiedCells.Clear()
        'Lo primero que hay que hacer es recalcular las cantidades y precios si hay momento para ello.
        StrSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(numCodAlbaran, "'", "''") & "'"
        RecalcularPrecios(StrSql, "strNumAlbaran", "nIdConAlbCliente", numCodAlbaran, "ConAlbClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        ' In ordering mode the lines are renumbered, sorted again by the order column, and the
        ' saved focus is restored. Outside that mode the grid keeps whatever order MostrarDetalles
        ' gives it.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
        End If
        If bMoverLineasActivado = True Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If
        If bMoverLineasActivado = True Then
            GridDetallesView.FocusedRowHandle = FocusedRowHandle
        End If
    End Sub

    ''' <summary>
    ''' Needs a document number. After the user confirms, the prices and discounts of this
    ''' document's lines are written to the customer's special conditions through
    ''' ActualizarPreciosDtosEspeciales.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Albarán.", False, False, False, "", "")
            Exit Sub
        Else
            Dim intMsg As MsgBoxResult
            intMsg = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True, False, "", "")
            If intMsg = Windows.Forms.DialogResult.Yes Then
                ActualizarPreciosDtosEspeciales(txtNumeroDoc.Text, "ConAlbClientes", "strNumAlbaran", txtCodigo.EditValue, "Cliente")
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The focused line must have a reference other than ".", the document must have a number, and
    ''' both line dates must be valid dates. Only then are the reference and the line's date range
    ''' passed to the availability form.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad
        ' A focused row with no reference value also counts as empty here, because Nothing
        ' compares equal to "" in Visual Basic.
        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
            objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False, False, "", "")
            'Si es Una Referencia de Texto se Cierra el Botón
            If CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True Then CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
            Exit Sub
        End If
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If

        If IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")) = False Or IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")) = False Then
            objMsgBoxVoz.Show("La Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
            Exit Sub
        End If
        frmDisponibilidadMultiAlmacen.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)

        ' The form opens modally. The button is left expanded after it closes, while the "." case
        ' above collapses it.
        frmDisponibilidadMultiAlmacen.ShowDialog()
        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
    End Sub

    ''' <summary>
    ''' Navigation is disabled for users tied to a customer (ClienteAsignado not 0). The previous
    ''' document is found with DESC order and "&lt;" on strNumAlbaran, and it is loaded only when
    ''' MoverRegistrosBotones reports success.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Dim bSalida As Boolean = False
        bSalida = objFunciones.MoverRegistrosBotones("AlbClientes", "strNumAlbaran", "DESC", txtNumeroDoc, CType(cmdRegAnterior, Object), CType(cmdRegSiguiente, Object), "<", "'")
        If bSalida = True Then
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the previous-record handler, using ASC order and "&gt;" to reach the next document
    ''' number.
    ''' </summary>
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Dim bSalida As Boolean = False
        bSalida = objFunciones.MoverRegistrosBotones("AlbClientes", "strNumAlbaran", "ASC", txtNumeroDoc, CType(cmdRegAnterior, Object), CType(cmdRegSiguiente, Object), ">", "'")
        If bSalida = True Then
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Clears the highlight background of three buttons. Foreground colours are reset only for the
    ''' Calmness and Sharpness palettes; any other palette keeps its current text colour.
    ''' </summary>
    Private Sub BotonesGris()
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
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
    ''' Toggles the VAT summary on detail page 1. Closing it shows the special prices panel again
    ''' when chkUtilPREesp is checked. Opening it hides the special prices panel and the entry
    ''' panel, so that only one panel is highlighted.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva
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
    ''' Toggles footer page 1 and highlights its button. Opening it also returns the detail frame to
    ''' page 0, closing the VAT summary.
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
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If
    End Sub

End Class
